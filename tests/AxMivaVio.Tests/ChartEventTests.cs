/*
 * Checks that chart events raised through AxVtChartEventMulticaster reach handlers attached to an
 * AxVtChart, with that chart as sender. It also checks that changes a handler makes to the event
 * object are copied back into the ref arguments the caller passed. Raise runs one case per event
 * name and returns text of what the handler saw and what the caller holds afterwards, and the
 * theory compares that text with the expected value. A second test drives
 * _DVtChartEvents_SinkHelper through its interface to show that only the assigned delegate runs.
 */
namespace AxMivaVio.Tests
{
    using System;
    using MivaVio;
    using Xunit;
    
    
    public class ChartEventTests
    {
        
        /// <summary>
        /// Raises one event through the multicaster as the chart would, with a handler attached to
        /// the AxVtChart that records what it received and changes the event object. Returns what
        /// the handler saw and the arguments as the chart reads them afterwards.
        /// </summary>
        private static string Raise(string name, AxVtChart chart)
        {
            AxVtChartEventMulticaster multicaster = new AxVtChartEventMulticaster(chart);
            string seen = "none";
            switch (name)
            {
                case "PointSelected":
                    // The handler sets cancel to 1 and series to 9. The expected "-> 9 7 4 1"
                    // shows both values written back, while point and mouseFlags stay at 7 and 4.
                    chart.PointSelected += (s, e) => { seen = Sender(s, chart) + $"{e.series} {e.dataPoint} {e.mouseFlags} {e.cancel}"; e.cancel = 1; e.series = 9; };
                    short series = 2, point = 7, mouseFlags = 4, cancel = 0;
                    multicaster.PointSelected(ref series, ref point, ref mouseFlags, ref cancel);
                    return seen + $" -> {series} {point} {mouseFlags} {cancel}";
                case "DataUpdated":
                    chart.DataUpdated += (s, e) => { seen = Sender(s, chart) + $"{e.row} {e.column} {e.labelRow} {e.labelColumn} {e.labelSetIndex} {e.updateFlags}"; e.updateFlags = 8; e.labelRow = 0; };
                    short row = 1, column = 2, labelRow = 3, labelColumn = 4, labelSetIndex = 5, updateFlags = 6;
                    multicaster.DataUpdated(ref row, ref column, ref labelRow, ref labelColumn, ref labelSetIndex, ref updateFlags);
                    return seen + $" -> {row} {column} {labelRow} {labelColumn} {labelSetIndex} {updateFlags}";
                case "KeyDown":
                    chart.KeyDownEvent += (s, e) => { seen = Sender(s, chart) + $"{e.keyCode} {e.shift}"; e.keyCode = 13; e.shift = 0; };
                    short keyCode = 65, shift = 1;
                    // shift is passed by value, so the handler's e.shift = 0 cannot reach the
                    // caller. Only keyCode is read back, and it turns from 65 into 13.
                    multicaster.KeyDown(ref keyCode, shift);
                    return seen + $" -> {keyCode}";
                case "MouseDown":
                    chart.MouseDownEvent += (s, e) => { seen = Sender(s, chart) + $"{e.button} {e.shift} {e.x} {e.y}"; };
                    multicaster.MouseDown(1, 2, 300, 400);
                    return seen;
                case "Click":
                    // Click carries no data, so the handler is expected to receive a plain
                    // EventArgs rather than a derived type.
                    chart.ClickEvent += (s, e) => { seen = Sender(s, chart) + (e.GetType() == typeof(EventArgs) ? "EventArgs" : e.GetType().Name); };
                    multicaster.Click();
                    return seen;
                default:
                    // No handler attached: the chart's arguments come back unchanged.
                    short noSeries = 2, noPoint = 7, noFlags = 4, noCancel = 0;
                    multicaster.PointSelected(ref noSeries, ref noPoint, ref noFlags, ref noCancel);
                    return seen + $" -> {noSeries} {noPoint} {noFlags} {noCancel}";
            }
        }
        
        private static string Sender(object sender, AxVtChart chart)
        {
            // This is a reference comparison: the sender must be the very chart the multicaster
            // was built with.
            return sender == chart ? "chart: " : "other sender: ";
        }
        
        [Theory]
        [InlineData("PointSelected", "chart: 2 7 4 0 -> 9 7 4 1")]
        [InlineData("DataUpdated", "chart: 1 2 3 4 5 6 -> 1 2 0 4 5 8")]
        [InlineData("KeyDown", "chart: 65 1 -> 13")]
        [InlineData("MouseDown", "chart: 1 2 300 400")]
        [InlineData("Click", "chart: EventArgs")]
        [InlineData("no handler", "none -> 2 7 4 0")]
        public void EventReachesTheChartHandlerAndItsChangesComeBack(string name, string expected)
        {
            using (AxVtChart chart = new AxVtChart())
            {
                Assert.Equal(expected, Raise(name, chart));
            }
        }
        
        [Fact]
        public void SinkHelperCallsTheDelegateThatIsSetAndDropsTheOthers()
        {
            _DVtChartEvents_SinkHelper sink = new _DVtChartEvents_SinkHelper();
            int calls = 0;
            // With series 2 and point 7, the delegate writes cancel = 9, which the first
            // assertions check.
            sink.m_PointSelectedDelegate = (ref short series, ref short point, ref short mouseFlags, ref short cancel) => { calls++; cancel = (short)(series + point); };
            _DVtChartEvents events = sink;
            
            short s = 2, p = 7, f = 0, c = 0;
            events.PointSelected(ref s, ref p, ref f, ref c);
            Assert.Equal(1, calls);
            Assert.Equal(9, c);
            
            c = 0;
            // These events have no delegate set, so the calls must do nothing. c stays 0 and calls
            // stays 1, which shows they neither throw nor run the PointSelected delegate.
            events.PointActivated(ref s, ref p, ref f, ref c);
            events.Click();
            events.MouseDown(1, 0, 10, 20);
            Assert.Equal(1, calls);
            Assert.Equal(0, c);
        }
    }
}
