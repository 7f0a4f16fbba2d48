using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using RMChart.StandIn;
using Xunit;

namespace RMChart.Tests
{
    public class ChartTests
    {
        readonly Chart control = new Chart();
        readonly RMChartX chart;

        /// <summary>
        /// xUnit makes a new instance for each test, so each test starts from an empty chart.
        /// </summary>
        public ChartTests()
        {
            chart = control;
            chart.SetProperties(300, 200);
        }

        /// <summary>
        /// Region 1 exists only because the chart starts with no regions. The non-empty footer
        /// shortens the plot by 16 pixels.
        /// </summary>
        clRegion NewRegion()
        {
            chart.AddRegion();
            var region = chart.get_Region(1);
            region.SetProperties(0, 0, 300, 200, "footer", true);
            return region;
        }

        // Series are drawn in colour; grid, frames and text in grey.
        static List<Point> ColouredPixels(Bitmap bmp)
        {
            var found = new List<Point>();
            for (int x = 0; x < bmp.Width; x++)
                for (int y = 0; y < bmp.Height; y++)
                {
                    var c = bmp.GetPixel(x, y);
                    // A pixel counts when its channels spread by more than 60. For example,
                    // SteelBlue (70, 130, 180) spreads by 110, while LightGray (211, 211, 211)
                    // spreads by 0.
                    if (Math.Max(c.R, Math.Max(c.G, c.B)) - Math.Min(c.R, Math.Min(c.G, c.B)) > 60) found.Add(new Point(x, y));
                }
            return found;
        }

        [Fact]
        public void BarSeriesIsDrawnWithHeightsInProportionToItsValues()
        {
            var region = NewRegion();
            region.AddGrid();
            region.AddDataAxis();
            region.AddLabelAxis();
            region.AddBarSeries();
            var bars = region.get_BarSeries(1);
            bars.SetProperties(BarSeriesType.RMC_BARSINGLE, BarSeriesStyle.RMC_BAR_FLAT);
            bars.SetDataValue(1, 40);
            bars.SetDataValue(2, 80);

            Assert.Equal((RMCError)0, chart.Draw(true));
            Assert.Equal(new Size(300, 200), control.Image.Size);
            // Bars are flat, so the count of pixels in each column is the bar's height. The
            // leftmost column belongs to the bar for value 40 and the rightmost to the bar for 80.
            var columns = ColouredPixels(control.Image).GroupBy(p => p.X).OrderBy(c => c.Key).ToList();
            int first = columns.First().Count(), last = columns.Last().Count();
            // With two slots over a plot from x 45 to 285, each slot is 120 wide, so the first bar
            // starts near 63 and the second near 183.
            Assert.True(columns.First().Key < 150 && columns.Last().Key > 150);
            // The value scale for data 0..80 comes to 0..80 in steps of 20, so the second bar
            // should be twice the first. The ±2 allows for pixel rounding.
            Assert.InRange(last, 2 * first - 2, 2 * first + 2);
        }

        [Fact]
        public void LineSeriesFollowsItsValues()
        {
            var region = NewRegion();
            region.AddLineSeries();
            var line = region.get_LineSeries(1);
            line.SetProperties(LineSeriesType.RMC_LINE, LineSeriesStyle.RMC_LINE_FLAT, SeriesLineStyles.RMC_LSTYLE_LINE);
            line.SetDataValue(1, 20);
            line.SetDataValue(2, 80);

            chart.Draw(true);
            var pixels = ColouredPixels(control.Image).OrderBy(p => p.X).ToList();
            // Without axes the plot runs from y 10 to 174. Value 20 maps to about y 133 and value
            // 80 to y 10.
            Assert.True(pixels.First().Y > pixels.Last().Y + 50, "a rising line");
        }

        [Fact]
        public void XYSeriesPointsAreDrawnOnTheAxesRanges()
        {
            var region = NewRegion();
            region.AddGrid();
            region.AddXAxis();
            region.AddYAxis();
            region.get_XAxis(1).SetProperties(XAxisAlignment.RMC_XAXISBOTTOM, 0, 20);
            region.get_YAxis(1).SetProperties(YAxisAlignment.RMC_YAXISLEFT, 0, 10);
            region.AddXYSeries();
            var xy = region.get_XYSeries(1);
            xy.SetProperties(nStyle: XYSeriesStyle.RMC_XY_SYMBOL);
            xy.SetDataXValue(1, 2);
            xy.SetDataYValue(1, 8);
            xy.SetDataXValue(2, 8);
            xy.SetDataYValue(2, 2);

            chart.Draw(true);
            var points = ColouredPixels(control.Image);
            // The X axis gives 0..20 over a plot from 45 to 285, so x = 8 maps to 141, and its
            // 8-pixel mark reaches only to 145.
            Assert.True(points.Max(p => p.X) < 150, "x = 8 of 0..20 lies left of the middle");
            // Pixels within 8 of the leftmost one belong to the mark at (2, 8), which maps to y ≈
            // 41.
            Assert.True(points.Where(p => p.X < points.Min(q => q.X) + 8).All(p => p.Y < 100), "the first point is high");
            // A symbol style leaves the points unjoined, so no pixels lie between the two marks.
            Assert.DoesNotContain(points, p => p.X > points.Min(q => q.X) + 12 && p.X < points.Max(q => q.X) - 12);
        }

        [Fact]
        public void Draw2FileWritesAPngOfTheSizeAsked()
        {
            var region = NewRegion();
            region.AddBarSeries();
            region.get_BarSeries(1).SetDataValue(1, 5);
            string path = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".png");
            try
            {
                // At 150 by 120 the 300 by 200 layout is scaled down, not re-laid out.
                Assert.Equal((RMCError)0, chart.Draw2File(path, 150, 120));
                using (var bmp = new Bitmap(path))
                {
                    Assert.Equal(ImageFormat.Png.Guid, bmp.RawFormat.Guid);
                    Assert.Equal(new Size(150, 120), bmp.Size);
                    Assert.NotEmpty(ColouredPixels(bmp));
                }
            }
            finally { File.Delete(path); }
        }

        [Fact]
        public void ResetRemovesTheRegions()
        {
            NewRegion().AddBarSeries();
            chart.get_Region(1).get_BarSeries(1).SetDataValue(1, 5);
            chart.Reset();

            // Indexing the emptied region list throws ArgumentOutOfRangeException, which ThrowsAny
            // accepts as an ArgumentException.
            Assert.ThrowsAny<ArgumentException>(() => chart.get_Region(1));
            chart.Draw(true);
            Assert.Empty(ColouredPixels(control.Image));
        }
    }
}
