namespace AxMivaVioExample
{
    using System;
    using AxMivaVio;
    
    
    /// <summary>
    /// Attaches a PointSelected handler to an AxVtChart and raises the event the way the chart
    /// control does: through the AxVtChartEventMulticaster, reading the ref arguments afterwards.
    /// </summary>
    internal static class Program
    {
        
        [STAThread]
        private static void Main()
        {
            AxVtChart chart = new AxVtChart();
            chart.PointSelected += delegate(object sender, _DVtChartEvents_PointSelectedEvent e)
            {
                Console.WriteLine("PointSelected: series {0}, point {1}", e.series, e.dataPoint);
                e.cancel = 1;
            };
            
            // On Windows the ActiveX chart calls the multicaster through its connection point.
            // No ActiveX host runs here, so the example makes that call itself.
            AxVtChartEventMulticaster multicaster = new AxVtChartEventMulticaster(chart);
            short series = 2, point = 7, mouseFlags = 0, cancel = 0;
            multicaster.PointSelected(ref series, ref point, ref mouseFlags, ref cancel);
            Console.WriteLine("cancel returned to the chart: {0}", cancel);
        }
    }
}
