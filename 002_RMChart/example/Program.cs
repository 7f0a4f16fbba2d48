using System;
using System.IO;
using System.Windows.Forms;
using RMChart;

namespace RMChartExample
{
    /// <summary>
    /// The host's part: creates the chart, builds one region with a bar and a line series through
    /// the interop's interfaces, shows the drawn chart in a form and writes it to a PNG (the path
    /// given on the command line, else RMChartExample.png beside the program).
    /// </summary>
    static class Program
    {
        [STAThread]
        static void Main(string[] args)
        {
            var control = new RMChart.StandIn.Chart();
            RMChartX chart = control;
            chart.SetProperties(600, 400, RMC_Colors.Default, CtrlStyle.RMC_CTRLSTYLEFLAT, "", "Tahoma");
            chart.AddRegion();
            clRegion region = chart.get_Region(1);
            region.SetProperties(5, 5, 590, 390, "Heat loss (bars) and gain (line), kWh", true);
            region.AddGrid();
            region.AddDataAxis();
            region.AddLabelAxis();
            region.AddBarSeries();
            region.AddLineSeries();
            clBarChart bars = region.get_BarSeries(1);
            bars.SetProperties(BarSeriesType.RMC_BARSINGLE, BarSeriesStyle.RMC_BAR_FLAT);
            clLineChart line = region.get_LineSeries(1);
            line.SetProperties(LineSeriesType.RMC_LINE, LineSeriesStyle.RMC_LINE_FLAT, SeriesLineStyles.RMC_LSTYLE_LINE, nSeriesSymbol: SeriesSymbolStyles.RMC_SYMBOL_BULLET);
            double[] loss = { 820, 640, 510, 300, 120, 40 }, gain = { 210, 300, 420, 520, 610, 650 };
            for (int i = 0; i < loss.Length; i++)
            {
                bars.SetDataValue(i + 1, loss[i]);
                line.SetDataValue(i + 1, gain[i]);
            }
            chart.Draw(true);
            string png = args.Length > 0 ? args[0] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RMChartExample.png");
            Console.WriteLine("Draw2File " + png + " -> " + chart.Draw2File(png));
            var form = new Form { Text = "RMChart example", ClientSize = control.Image.Size };
            form.Controls.Add(new PictureBox { Dock = DockStyle.Fill, Image = control.Image });
            Application.Run(form);
        }
    }
}
