// Stand-in for the RMChart ActiveX control, which cannot be had, and Mono has no COM: a plain managed chart that implements the interop's interfaces and draws with System.Drawing.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Linq;

namespace RMChart.StandIn
{
    /// <summary>
    /// The chart. Regions, series, axes and data points are numbered from 1. Draw renders into
    /// Image, which a host shows in place of the control's window.
    /// </summary>
    public class Chart : RMChartX
    {
        int width = 400, height = 300;
        string font = "Tahoma";
        readonly List<Region> regions = new List<Region>();

        public Bitmap Image { get; private set; }

        public void Reset() { regions.Clear(); }

        /// <summary>
        /// nBackColor, nStyle and sBgImage are ignored in this stub, so every render clears to
        /// white with no frame style or background picture, whereas the control applies the colour,
        /// style and image it is given.
        /// </summary>
        public void SetProperties(int nWidth, int nHeight, RMC_Colors nBackColor, CtrlStyle nStyle, string sBgImage, string sFont)
        {
            if (nWidth > 0) width = nWidth;
            if (nHeight > 0) height = nHeight;
            font = sFont;
        }

        public void AddRegion() { regions.Add(new Region(this)); }

        public clRegion get_Region(int nIndex) { return regions[nIndex - 1]; }

        /// <summary>
        /// nCreateControl is ignored in this stub; no window is created, and the drawing only
        /// replaces Image.
        /// </summary>
        public RMCError Draw(bool nCreateControl)
        {
            Image = Render(width, height);
            return 0;
        }

        /// <summary>Writes a PNG; a width or height of 0 takes the chart's own.</summary>
        public RMCError Draw2File(string sFileName, int nWidth, int nHeight)
        {
            try
            {
                using (var bmp = Render(nWidth > 0 ? nWidth : width, nHeight > 0 ? nHeight : height))
                    bmp.Save(sFileName, ImageFormat.Png);
                return 0;
            }
            catch (Exception) { return RMCError.RMC_ERROR_FILECREATE; }
        }

        Bitmap Render(int w, int h)
        {
            var bmp = new Bitmap(w, h);
            using (var g = Graphics.FromImage(bmp))
            using (var f = new Font(font, 8f))
            {
                g.Clear(Color.White);
                g.ScaleTransform(w / (float)width, h / (float)height);
                foreach (var r in regions) r.Draw(g, f);
            }
            return bmp;
        }

        internal Size Size { get { return new Size(width, height); } }

        public int RMCGetInfoXY(int nX, int nY, ref tRMC_INFO tINFO) { throw new NotSupportedException(); }
        /// <summary>
        /// Draw2Clipboard throws here instead of placing the chart on the clipboard as the control
        /// does.
        /// </summary>
        public object Draw2Clipboard(RMCFileType nFileType) { throw new NotSupportedException(); }
        /// <summary>
        /// Draw2Printer prints nothing in this stub and always returns RMC_ERROR_PRINT, whereas the
        /// control sends the chart to the given printer.
        /// </summary>
        public RMCError Draw2Printer(int nPrinterDC, int nLeft, int nTop, int nWidth, int nHeight, RMCFileType nFileType) { return RMCError.RMC_ERROR_PRINT; }
        public void GetRandomData(ref Array aData, int nCount, ref double nMinValue, ref double nMaxValue) { throw new NotSupportedException(); }
        public RMCError ReadDataFromFile(ref Array aData, string sFileName, string sLines, string sFields, string sFieldDelimiter) { throw new NotSupportedException(); }
        public RMCError ReadStringFromFile(ref Array aText, string sFileName, string sLines, string sFields, string sFieldDelimiter) { throw new NotSupportedException(); }
        public int WriteRMCFile(ref string sTarget) { throw new NotSupportedException(); }
    }

    /// <summary>
    /// A region: a box of the chart with its series. Bars and lines share one value scale over
    /// slots 1..n; XY series use the first X and Y axis, or their own data where an axis gives no
    /// range. Caption and legend have no getter in the interop, so nothing of theirs is drawn.
    /// </summary>
    public class Region : clRegion
    {
        static readonly Color[] Palette = { Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple };
        readonly Chart chart;
        int left, top, width, height;
        string footer = "";
        bool border, grid, dataAxis, labelAxis;
        readonly List<BarSeries> bars = new List<BarSeries>();
        readonly List<LineSeries> lines = new List<LineSeries>();
        readonly List<XYSeries> xys = new List<XYSeries>();
        readonly List<Axis> xAxes = new List<Axis>(), yAxes = new List<Axis>();

        internal Region(Chart chart) { this.chart = chart; }

        /// <summary>A width or height of 0 or less reaches to the chart's edge.</summary>
        public void SetProperties(int nLeft, int nTop, int nWidth, int nHeight, string sFooter, bool nShowBorder)
        {
            left = nLeft; top = nTop; width = nWidth; height = nHeight; footer = sFooter ?? ""; border = nShowBorder;
        }

        public void AddGrid() { grid = true; }
        public void AddCaption() { }
        public void AddLegend() { }
        public void AddLabelAxis() { labelAxis = true; }
        public void AddDataAxis() { dataAxis = true; }
        public void AddXAxis() { xAxes.Add(new Axis()); }
        public void AddYAxis() { yAxes.Add(new Axis()); }
        public void AddBarSeries() { bars.Add(new BarSeries()); }
        public void AddLineSeries() { lines.Add(new LineSeries()); }
        public void AddXYSeries() { xys.Add(new XYSeries()); }
        public clXAxis get_XAxis(int nIndex) { return xAxes[nIndex - 1]; }
        public clYAxis get_YAxis(int nIndex) { return yAxes[nIndex - 1]; }
        public clBarChart get_BarSeries(int nIndex) { return bars[nIndex - 1]; }
        public clLineChart get_LineSeries(int nIndex) { return lines[nIndex - 1]; }
        public clXYChart get_XYSeries(int nIndex) { return xys[nIndex - 1]; }
        public void AddGridlessSeries() { throw new NotSupportedException(); }
        public void AddHighLowSeries() { throw new NotSupportedException(); }
        public void AddVolumeBarSeries() { throw new NotSupportedException(); }

        internal void Draw(Graphics g, Font font)
        {
            var size = chart.Size;
            var box = new Rectangle(left, top, width > 0 ? width : size.Width - left, height > 0 ? height : size.Height - top);
            bool yLabels = dataAxis || yAxes.Count > 0, xLabels = labelAxis || xAxes.Count > 0;
            var plot = Rectangle.FromLTRB(box.Left + (yLabels ? 45 : 10), box.Top + 10, box.Right - 15,
                box.Bottom - (xLabels ? 20 : 10) - (footer != "" ? 16 : 0));
            if (border) g.DrawRectangle(Pens.Gray, box.X, box.Y, box.Width - 1, box.Height - 1);
            if (footer != "") g.DrawString(footer, font, Brushes.Black, box.Left + 5, box.Bottom - 18);

            bool xy = xys.Count > 0;
            var series = bars.Cast<Series>().Concat(lines).ToList();
            int n = series.Count == 0 ? 1 : Math.Max(1, series.Max(s => s.Values.Count));
            double y0, y1, ys, x0 = 0, x1 = n, xs = 1;
            Axis.Range(yAxes.FirstOrDefault(), xy ? xys.SelectMany(s => s.Y) : series.SelectMany(s => s.Values), !xy, out y0, out y1, out ys);
            if (xy) Axis.Range(xAxes.FirstOrDefault(), xys.SelectMany(s => s.X), false, out x0, out x1, out xs);
            Func<double, float> X = v => plot.Left + (float)((v - x0) / (x1 - x0) * plot.Width);
            Func<double, float> Y = v => plot.Bottom - (float)((v - y0) / (y1 - y0) * plot.Height);

            var right = new StringFormat { Alignment = StringAlignment.Far, LineAlignment = StringAlignment.Center };
            var centre = new StringFormat { Alignment = StringAlignment.Center };
            if (grid) g.FillRectangle(Brushes.WhiteSmoke, plot);
            for (double v = y0; v <= y1 + ys / 2; v += ys)
            {
                if (grid) g.DrawLine(Pens.LightGray, plot.Left, Y(v), plot.Right, Y(v));
                if (yLabels) g.DrawString(Axis.Label(yAxes.FirstOrDefault(), v), font, Brushes.Black, new RectangleF(box.Left, Y(v) - 8, plot.Left - box.Left - 4, 16), right);
            }
            for (double v = x0; v <= x1 + xs / 2; v += xs)
            {
                if (grid) g.DrawLine(Pens.LightGray, X(v), plot.Top, X(v), plot.Bottom);
                if (xy && xAxes.Count > 0) g.DrawString(Axis.Label(xAxes[0], v), font, Brushes.Black, X(v), plot.Bottom + 3, centre);
                else if (labelAxis && v < x1) g.DrawString(((int)v + 1).ToString(), font, Brushes.Black, X(v + 0.5), plot.Bottom + 3, centre);
            }

            int c = 0;
            float slot = plot.Width / (float)n, barWidth = slot * 0.7f / Math.Max(1, bars.Count);
            foreach (var b in bars)
            {
                using (var brush = new SolidBrush(Color.FromArgb(b.Lucent ? 150 : 255, Palette[c % Palette.Length])))
                    for (int i = 0; i < b.Values.Count; i++)
                    {
                        float top = Y(Math.Max(b.Values[i], 0)), bottom = Y(Math.Min(b.Values[i], 0));
                        g.FillRectangle(brush, X(i) + slot * 0.15f + c * barWidth, top, barWidth, bottom - top);
                    }
                c++;
            }
            g.SmoothingMode = SmoothingMode.AntiAlias;
            foreach (var l in lines)
                Plot(g, Palette[c++ % Palette.Length], l.Values.Select((v, i) => new PointF(X(i + 0.5), Y(v))).ToArray(), true, l.Marks);
            foreach (var s in xys)
                Plot(g, Palette[c++ % Palette.Length], s.X.Zip(s.Y, (x, y) => new PointF(X(x), Y(y))).ToArray(), s.Joined, s.Marks);
            g.SmoothingMode = SmoothingMode.Default;
            if (yLabels || xLabels) g.DrawRectangle(Pens.DimGray, plot);
        }

        static void Plot(Graphics g, Color colour, PointF[] points, bool joined, bool marks)
        {
            using (var pen = new Pen(colour, 2f))
            using (var brush = new SolidBrush(colour))
            {
                if (joined && points.Length > 1) g.DrawLines(pen, points);
                if (marks) foreach (var p in points) g.FillEllipse(brush, p.X - 4, p.Y - 4, 8, 8);
            }
        }
    }

    /// <summary>An X or Y axis: its range, tick count, decimals and unit.</summary>
    public class Axis : clXAxis, clYAxis
    {
        double min, max;
        int ticks, decimals = -1;
        string unit = "";

        /// <summary>
        /// Only the range, tick count, decimals and unit are kept in this stub; alignment, font
        /// size, colours, line style, axis text and labels are ignored, unlike the control, which
        /// draws them.
        /// </summary>
        public void SetProperties(XAxisAlignment nAlignment, double nMinValue, double nMaxValue, int nTickCount, int nFontSize, RMC_Colors nTextColor, RMC_Colors nLineColor, AxisLineStyle nLineStyle, int nDecimalDigits, string sAxisUnit, string sAxisText, string sAxisLabels, TextAlignment nLabelTextAlignment)
        {
            Set(nMinValue, nMaxValue, nTickCount, nDecimalDigits, sAxisUnit);
        }

        public void SetProperties(YAxisAlignment nAlignment, double nMinValue, double nMaxValue, int nTickCount, int nFontSize, RMC_Colors nTextColor, RMC_Colors nLineColor, AxisLineStyle nLineStyle, int nDecimalDigits, string sAxisUnit, string sAxisText, string sAxisLabels, TextAlignment nLabelTextAlignment)
        {
            Set(nMinValue, nMaxValue, nTickCount, nDecimalDigits, sAxisUnit);
        }

        void Set(double lo, double hi, int tickCount, int digits, string axisUnit)
        {
            min = lo; max = hi; ticks = tickCount; decimals = digits; unit = axisUnit ?? "";
        }

        internal static string Label(Axis a, double v)
        {
            return a == null || a.decimals < 0 ? v.ToString("0.##") : v.ToString("F" + a.decimals) + a.unit;
        }

        /// <summary>
        /// The axis's range where it gives one (min below max), else the data's widened to round
        /// steps, from zero when withZero is set; lo..hi is cut into ticks steps (5 when 0).
        /// </summary>
        internal static void Range(Axis a, IEnumerable<double> data, bool withZero, out double lo, out double hi, out double step)
        {
            int n = a != null && a.ticks > 0 ? a.ticks : 5;
            if (a != null && a.min < a.max) { lo = a.min; hi = a.max; step = (hi - lo) / n; return; }
            var d = data.DefaultIfEmpty(0).ToList();
            lo = withZero ? Math.Min(0, d.Min()) : d.Min();
            hi = withZero ? Math.Max(0, d.Max()) : d.Max();
            double raw = hi > lo ? (hi - lo) / n : 1, mag = Math.Pow(10, Math.Floor(Math.Log10(raw))), f = raw / mag;
            step = mag * (f <= 1 ? 1 : f <= 2 ? 2 : f <= 5 ? 5 : 10);
            lo = Math.Floor(lo / step) * step;
            hi = Math.Max(Math.Ceiling(hi / step) * step, lo + step);
        }
    }

    public abstract class Series
    {
        internal readonly List<double> Values = new List<double>();

        internal static void Put(List<double> list, int index, double value)
        {
            while (list.Count < index) list.Add(0);
            list[index - 1] = value;
        }

        public void SetDataValue(int nIndex, double nData) { Put(Values, nIndex, nData); }
        public int SetDataFile(string sFileName, string sLines2Read, string sFields2Read, string sFieldDelimiter, bool nReverse) { throw new NotSupportedException(); }
    }

    public class BarSeries : Series, clBarChart
    {
        internal bool Lucent;

        /// <summary>
        /// Only nIsLucent is kept in this stub, so type, style, colour, orientation, data axis,
        /// value labels and hatching have no effect, and bars are always vertical and coloured from
        /// the palette, unlike the control, which honours these settings.
        /// </summary>
        public void SetProperties(BarSeriesType nType, BarSeriesStyle nStyle, bool nIsLucent, RMC_Colors nColor, bool nIsHorizontal, int nWhichDataAxis, ValueLabels nValueLabelOn, int nPointsPerColumn, Hatchmodes nHatchMode)
        {
            Lucent = nIsLucent;
        }

        public void SetColorValue(int nIndex, RMC_Colors nColorNew) { throw new NotSupportedException(); }
    }

    public class LineSeries : Series, clLineChart
    {
        internal bool Marks;

        /// <summary>
        /// Only the symbol style is kept in this stub, as whether to mark points; type, line style,
        /// colour, data axis, value labels and hatching are ignored, unlike the control, which
        /// honours them.
        /// </summary>
        public void SetProperties(LineSeriesType nType, LineSeriesStyle nStyle, SeriesLineStyles nLineStyle, bool nIsLucent, RMC_Colors nColor, SeriesSymbolStyles nSeriesSymbol, int nWhichDataAxis, ValueLabels nValueLabelOn, Hatchmodes nHatchMode)
        {
            Marks = nSeriesSymbol != SeriesSymbolStyles.RMC_SYMBOL_NONE;
        }
    }

    /// <summary>Points are the pairs of X and Y values of the same index.</summary>
    public class XYSeries : clXYChart
    {
        internal readonly List<double> X = new List<double>(), Y = new List<double>();
        internal bool Joined = true, Marks;

        /// <summary>
        /// Colour, line style, axis choice and value labels are ignored in this stub; every XY
        /// series uses the first X and Y axis and a palette colour, whereas the control follows
        /// these arguments.
        /// </summary>
        public void SetProperties(RMC_Colors nColor, XYSeriesStyle nStyle, SeriesLineStyles nLineStyle, SeriesSymbolStyles nSymbolStyle, XAxisAlignment nWhichXAxis, YAxisAlignment nWhichYAxis, ValueLabels nValueLabelOn)
        {
            Joined = nStyle != XYSeriesStyle.RMC_XY_SYMBOL;
            Marks = !Joined || nSymbolStyle != SeriesSymbolStyles.RMC_SYMBOL_NONE;
        }

        public void SetDataXValue(int nIndex, double nData) { Series.Put(X, nIndex, nData); }
        public void SetDataYValue(int nIndex, double nData) { Series.Put(Y, nIndex, nData); }
        public int SetDataXFile(string sFileName, string sLines2Read, string sFields2Read, string sFieldDelimiter, bool nReverse) { throw new NotSupportedException(); }
        public int SetDataYFile(string sFileName, string sLines2Read, string sFields2Read, string sFieldDelimiter, bool nReverse) { throw new NotSupportedException(); }
    }
}
