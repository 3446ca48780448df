// Stand-in for the charting library (System.Windows.Forms.DataVisualization.Charting): Mono ships
// an unimplemented one. The chart's parts, with only the members the program uses: chart areas and
// their axes (range, zoom view, grid), series and their points, legends and titles.
using System.Collections.ObjectModel;
using System.Drawing;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public enum AxisEnabled { Auto, True }
    public enum ChartDashStyle { NotSet, Dash, DashDot, Solid }
    public enum ChartValueType { Auto, DateTime }
    public enum DateTimeIntervalType { Auto, Number }
    public enum Docking { Left }
    /// <summary>
    /// A new Series here has ChartType Line, because the enum has only that member, while the
    /// charting library's Series defaults to Column.
    /// </summary>
    public enum SeriesChartType { Line }
    [Flags] public enum LabelAutoFitStyles { None = 0, IncreaseFont = 1, DecreaseFont = 2, WordWrap = 4 }

    /// <summary>A named part of a chart; a change repaints the chart it was added to.</summary>
    public abstract class ChartNamedElement
    {
        internal Chart Chart;
        public string Name { get; set; } = "";
        internal void Changed() { if (Chart != null) Chart.Invalidate(); }
    }

    /// <summary>Chart parts, reached by index or by name.</summary>
    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartNamedElement
    {
        private readonly Chart _chart;
        internal ChartNamedElementCollection(Chart chart) { _chart = chart; }

        public T this[string name]
        {
            get
            {
                foreach (T item in this) if (item.Name == name) return item;
                throw new ArgumentException("No chart element named '" + name + "'.");
            }
        }

        internal T Find(string name)
        {
            foreach (T item in this) if (item.Name == name) return item;
            return Count > 0 && string.IsNullOrEmpty(name) ? this[0] : null;
        }

        /// <summary>
        /// This stub accepts an element whose Name is already in the collection, and the name
        /// indexer then returns the first match, while the charting library throws
        /// ArgumentException on the duplicate.
        /// </summary>
        protected override void InsertItem(int index, T item)
        {
            item.Chart = _chart;
            base.InsertItem(index, item);
            _chart.Invalidate();
        }
    }

    public class ElementPosition
    {
        public bool Auto { get; set; } = true;
        public float X { get; set; }
        public float Width { get; set; }
        public float Height { get; set; }
    }

    public class Cursor { public bool AutoScroll { get; set; } }

    public class Grid
    {
        public bool Enabled { get; set; }
        public double Interval { get; set; }
        public double IntervalOffset { get; set; }
        public Color LineColor { get; set; } = Color.Black;
        public ChartDashStyle LineDashStyle { get; set; } = ChartDashStyle.Solid;
    }

    public class TickMark
    {
        public double Interval { get; set; }
        public ChartDashStyle LineDashStyle { get; set; } = ChartDashStyle.Solid;
    }

    public class LabelStyle
    {
        public double Interval { get; set; }
        public string Format { get; set; } = "";
    }

    public class AxisScaleBreakStyle { public bool Enabled { get; set; } }

    public class ChartArea : ChartNamedElement
    {
        internal RectangleF AreaRect, PlotRect;
        private bool _visible = true;

        public ChartArea()
        {
            AxisX = new Axis(this, true);
            AxisY = new Axis(this, false);
        }

        public string AlignWithChartArea { get; set; }
        public Axis AxisX { get; private set; }
        public Axis AxisY { get; private set; }
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; } = Color.Black;
        public ChartDashStyle BorderDashStyle { get; set; }
        public Cursor CursorX { get; } = new Cursor();
        public Cursor CursorY { get; } = new Cursor();
        public ElementPosition InnerPlotPosition { get; } = new ElementPosition();
        public bool Visible { get { return _visible; } set { _visible = value; Changed(); } }
    }

    /// <summary>
    /// One axis of a chart area. Minimum/Maximum are fixed ends, NaN means from the data; the scale
    /// view, when zoomed, narrows what is drawn.
    /// </summary>
    public class Axis
    {
        internal readonly ChartArea Area;
        internal readonly bool IsX;
        private double _minimum = double.NaN, _maximum = double.NaN;

        internal Axis(ChartArea area, bool isX)
        {
            Area = area;
            IsX = isX;
            ScaleView = new AxisScaleView(this);
            MajorGrid = new Grid { Enabled = true };
        }

        public AxisEnabled Enabled { get; set; }
        public DateTimeIntervalType IntervalType { get; set; }
        public bool IsLabelAutoFit { get; set; } = true;
        public bool IsStartedFromZero { get; set; } = true;
        /// <summary>
        /// LabelAutoFitMaxFontSize and LabelAutoFitMinFontSize start at 0 here and
        /// LabelAutoFitStyle at None, while the charting library defaults them to 10, 6 and a
        /// combination of several fit styles.
        /// </summary>
        public int LabelAutoFitMaxFontSize { get; set; }
        public int LabelAutoFitMinFontSize { get; set; }
        public LabelAutoFitStyles LabelAutoFitStyle { get; set; }
        public LabelStyle LabelStyle { get; } = new LabelStyle();
        public Grid MajorGrid { get; private set; }
        public Grid MinorGrid { get; } = new Grid();
        public TickMark MajorTickMark { get; } = new TickMark();
        /// <summary>
        /// This stub starts MaximumAutoSize at 0, while the charting library defaults it to 75.
        /// </summary>
        public float MaximumAutoSize { get; set; }
        public AxisScaleBreakStyle ScaleBreakStyle { get; } = new AxisScaleBreakStyle();
        public AxisScaleView ScaleView { get; private set; }
        public string ToolTip { get; set; }
        public double Minimum { get { return _minimum; } set { _minimum = value; Area.Changed(); } }
        public double Maximum { get { return _maximum; } set { _maximum = value; Area.Changed(); } }

        /// <summary>The value at a pixel of the chart, on the range now drawn.</summary>
        public double PixelPositionToValue(double position)
        {
            if (Area.Chart != null) Area.Chart.Arrange();
            RectangleF r = Area.PlotRect;
            double lo = ScaleView.ViewMinimum, hi = ScaleView.ViewMaximum;
            if (IsX) return lo + (position - r.Left) * (hi - lo) / r.Width;
            return hi - (position - r.Top) * (hi - lo) / r.Height;
        }

        /// <summary>True when the X values of this area's series are dates.</summary>
        internal bool IsDate
        {
            get
            {
                if (!IsX || Area.Chart == null) return false;
                foreach (Series s in Area.Chart.Series)
                    if (s.Area == Area && s.XValueType == ChartValueType.DateTime) return true;
                return false;
            }
        }

        /// <summary>The whole range: the fixed ends, else the data of the enabled series in the area.</summary>
        internal void FullRange(out double lo, out double hi)
        {
            lo = double.MaxValue; hi = double.MinValue;
            if (Area.Chart != null)
                foreach (Series s in Area.Chart.Series)
                    if (s.Enabled && s.Area == Area)
                        foreach (DataPoint p in s.Points)
                        {
                            double v = IsX ? p.XValue : p.YValue;
                            lo = Math.Min(lo, v); hi = Math.Max(hi, v);
                        }
            if (lo > hi) { lo = 0; hi = 1; }
            if (!IsX)
            {
                if (IsStartedFromZero) { lo = Math.Min(lo, 0); hi = Math.Max(hi, 0); }
                double pad = (hi - lo) * 0.05;
                lo -= pad; hi += pad;
            }
            if (hi <= lo) { double d = IsDate ? 1.0 / 86400 : 1; lo -= d; hi += d; }
            if (!double.IsNaN(_minimum)) lo = _minimum;
            if (!double.IsNaN(_maximum)) hi = _maximum;
        }
    }

    /// <summary>The part of an axis shown: all of it, or the range of the last zoom.</summary>
    public class AxisScaleView
    {
        private readonly Axis _axis;
        private readonly Collections.Generic.Stack<double[]> _views = new Collections.Generic.Stack<double[]>();
        internal AxisScaleView(Axis axis) { _axis = axis; }

        public double ViewMinimum { get { return View(0); } }
        public double ViewMaximum { get { return View(1); } }

        private double View(int end)
        {
            if (_views.Count > 0) return _views.Peek()[end];
            double lo, hi;
            _axis.FullRange(out lo, out hi);
            return end == 0 ? lo : hi;
        }

        public void Zoom(double viewStart, double viewEnd)
        {
            _views.Push(new[] { viewStart, viewEnd });
            _axis.Area.Changed();
        }

        /// <summary>Goes back the given number of zooms; 0 goes back to the whole axis.</summary>
        public void ZoomReset(int numberOfViews)
        {
            for (int i = 0; _views.Count > 0 && (numberOfViews == 0 || i < numberOfViews); i++) _views.Pop();
            _axis.Area.Changed();
        }
    }

    public class DataPoint
    {
        public double XValue { get; set; }
        internal double YValue;
    }

    /// <summary>The points of a series; adding or removing one repaints the chart.</summary>
    public class DataPointCollection : Collection<DataPoint>
    {
        private readonly Series _series;
        internal DataPointCollection(Series series) { _series = series; }

        /// <summary>Adds a point; a Date X value is kept as its OLE automation date.</summary>
        public int AddXY(object xValue, double yValue)
        {
            double x = xValue is DateTime ? ((DateTime)xValue).ToOADate() : Convert.ToDouble(xValue);
            Add(new DataPoint { XValue = x, YValue = yValue });
            return Count - 1;
        }

        protected override void InsertItem(int index, DataPoint item) { base.InsertItem(index, item); _series.Changed(); }
        protected override void RemoveItem(int index) { base.RemoveItem(index); _series.Changed(); }
        protected override void ClearItems() { base.ClearItems(); _series.Changed(); }
    }

    public class Series : ChartNamedElement
    {
        private bool _enabled = true;
        public Series() { Points = new DataPointCollection(this); }

        public string ChartArea { get; set; } = "";
        public SeriesChartType ChartType { get; set; }
        public Color Color { get; set; }
        public bool Enabled { get { return _enabled; } set { _enabled = value; Changed(); } }
        public string Legend { get; set; } = "";
        public DataPointCollection Points { get; private set; }
        public string ToolTip { get; set; }
        public ChartValueType XValueType { get; set; }

        internal ChartArea Area { get { return Chart == null ? null : Chart.ChartAreas.Find(ChartArea); } }
    }

    public class Legend : ChartNamedElement
    {
        /// <summary>
        /// DockedToChartArea is empty by default here, while the charting library's Legend and
        /// Title use NotSet as their default.
        /// </summary>
        public string DockedToChartArea { get; set; } = "";
        public bool IsDockedInsideChartArea { get; set; }
    }

    public class Title : ChartNamedElement
    {
        public string DockedToChartArea { get; set; } = "";
        /// <summary>
        /// A new Title docks Left here, because that is the only Docking member, while the charting
        /// library's default is Top.
        /// </summary>
        public Docking Docking { get; set; }
        public bool IsDockedInsideChartArea { get; set; }
        public string Text { get; set; } = "";
    }

    public class HitTestResult
    {
        public ChartArea ChartArea { get; internal set; }
    }
}
