// Stand-in for the Dundas Gauge for WinForms control (namespace Dundas.Gauges.WinControl), which no
// registry serves. A gauge renderer is not rebuilt: GaugeContainer is a plain Control that keeps what
// is set on it, looks its labels, indicators and values up by name, and paints plainly the back
// colour, the labels' texts, the indicators' values and, for a circular gauge, a pointer at the
// value of its source. Only the members 003_HD35APS uses are here.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Dundas.Gauges.WinControl
{
    public enum BackFrameShape { Circular, Rectangular }
    public enum BackFrameStyle { None, Simple, Edged }
    public enum FontUnit { Percent, Default }
    public enum GradientType { None }
    public enum NumericIndicatorStyle { Mechanical, Digital7Segment }
    public enum GaugeDashStyle { NotSet, Dash }
    public enum Placement { Inside, Cross, Outside }
    public enum MarkerStyle { None, Trapezoid, Pentagon }
    public enum GlassEffect { None, Simple }
    public enum DurationType { Milliseconds }
    public enum CircularPointerType { Needle, Marker }
    public enum ShowSign { None }

    /// <summary>A position or size in percent of the parent, set member by member by the designer.</summary>
    public class GaugePoint { public float X, Y; }
    public class GaugeSize { public float Width, Height; }

    public class BackFrame
    {
        public Color BackColor { get; set; } = Color.Empty;
        public Color BackGradientEndColor { get; set; }
        public GradientType BackGradientType { get; set; }
        public Color FrameColor { get; set; }
        public Color FrameGradientEndColor { get; set; }
        public GradientType FrameGradientType { get; set; }
        public float FrameWidth { get; set; }
        public int BorderWidth { get; set; }
        public float ShadowOffset { get; set; }
        public BackFrameShape Shape { get; set; }
        public BackFrameStyle Style { get; set; }
        public GlassEffect GlassEffect { get; set; }
    }

    /// <summary>What a container holds: it has a name, and repaints its container when changed.</summary>
    public abstract class NamedElement
    {
        internal Control Owner;
        public string Name { get; set; } = "";
        protected void Changed() => Owner?.Invalidate();
    }

    /// <summary>A collection of named elements, looked up by index or by name.</summary>
    public class NamedCollection<T> : Collection<T> where T : NamedElement
    {
        readonly Control owner;
        public NamedCollection(Control owner) { this.owner = owner; }
        public T this[string name]
        {
            get
            {
                foreach (T item in this)
                    if (string.Equals(item.Name, name, StringComparison.OrdinalIgnoreCase)) return item;
                throw new ArgumentException("No element named '" + name + "' in the collection.");
            }
        }
        protected override void InsertItem(int index, T item)
        {
            item.Owner = owner;
            base.InsertItem(index, item);
            owner?.Invalidate();
        }
    }

    /// <summary>An element placed in percent of the container.</summary>
    public abstract class PlacedElement : NamedElement
    {
        bool visible = true;
        public GaugePoint Location { get; } = new GaugePoint();
        public GaugeSize Size { get; } = new GaugeSize { Width = 100, Height = 100 };
        public string Parent { get; set; } = "";
        public Color BackColor { get; set; } = Color.Empty;
        public Color BackGradientEndColor { get; set; }
        public GradientType BackGradientType { get; set; }
        public Color BorderColor { get; set; }
        public GaugeDashStyle BorderStyle { get; set; }
        public bool Visible { get => visible; set { visible = value; Changed(); } }
        internal RectangleF Bounds(Rectangle area) => new RectangleF(
            area.X + area.Width * Location.X / 100f, area.Y + area.Height * Location.Y / 100f,
            area.Width * Size.Width / 100f, area.Height * Size.Height / 100f);
        internal void PaintBack(Graphics g, RectangleF r)
        {
            if (!BackColor.IsEmpty && BackColor.A > 0)
                using (var b = new SolidBrush(BackColor)) g.FillRectangle(b, r);
        }
    }

    public class GaugeLabel : PlacedElement
    {
        string text = "";
        public string Text { get => text; set { text = value ?? ""; Changed(); } }
        public Color TextColor { get; set; } = Color.Black;
        public Font Font { get; set; } = Control.DefaultFont;
        public FontUnit FontUnit { get; set; }
        public ContentAlignment TextAlignment { get; set; } = ContentAlignment.TopLeft;
        public bool Selected { get; set; }
        internal void Paint(Graphics g, Rectangle area)
        {
            RectangleF r = Bounds(area);
            PaintBack(g, r);
            if (FontUnit != FontUnit.Percent) { TextPainter.Draw(g, Text, Font, TextColor, r, TextAlignment); return; }
            // A size in percent is a share of the container's height.
            using (var f = new Font(Font.FontFamily, Math.Max(4f, area.Height * Font.Size / 100f), Font.Style, GraphicsUnit.Pixel))
                TextPainter.Draw(g, Text, f, TextColor, r, TextAlignment);
        }
    }

    public class NumericIndicator : PlacedElement
    {
        double value;
        int decimals;
        public double Value { get => value; set { this.value = value; Changed(); } }
        public int Decimals { get => decimals; set { decimals = value; Changed(); } }
        public int Digits { get; set; } = 6;
        public string ValueSource { get; set; } = "";
        public double RefreshRate { get; set; }
        public Color DigitColor { get; set; } = Color.Black;
        public Color DecimalColor { get; set; }
        public Color LedDimColor { get; set; }
        public Color SeparatorColor { get; set; }
        public int BorderWidth { get; set; }
        public bool ShowDecimalPoint { get; set; }
        public bool ShowLeadingZeros { get; set; }
        public ShowSign ShowSign { get; set; }
        public NumericIndicatorStyle Style { get; set; }
        internal void Paint(Graphics g, Rectangle area)
        {
            RectangleF r = Bounds(area);
            PaintBack(g, r);
            // The value is printed as plain text. Style, Digits, ShowLeadingZeros, ShowSign, the
            // separator and dim-LED colours and ValueSource are ignored here, whereas Dundas draws
            // the digits in the chosen mechanical or seven-segment style.
            string s = double.IsNaN(Value) ? "" : Value.ToString("F" + Math.Max(0, Decimals));
            using (var f = new Font(FontFamily.GenericMonospace, Math.Max(6f, r.Height * 0.6f), FontStyle.Bold, GraphicsUnit.Pixel))
                TextPainter.Draw(g, s, f, DigitColor, r, ContentAlignment.MiddleRight);
        }
    }

    public class CalculatedValue : NamedElement
    {
        public string BaseValueName { get; set; } = "";
        public double Period { get; set; }
        public DurationType PeriodType { get; set; }
    }
    public class CalculatedValueMax : CalculatedValue { }
    public class CalculatedValueMin : CalculatedValue { }

    public class InputValue : NamedElement
    {
        double value;
        public double Value { get => value; set { this.value = value; Changed(); } }
        /// <summary>
        /// Nothing in this stub computes these calculated values, so a maximum or minimum never
        /// follows its base value over the period as it does in Dundas. This collection also has no
        /// owner, so adding to it repaints nothing.
        /// </summary>
        public NamedCollection<CalculatedValue> CalculatedValues { get; } = new NamedCollection<CalculatedValue>(null);
    }

    public class NamedImage : NamedElement
    {
        public Image Image { get; set; }
    }

    public class TickMark
    {
        public Color BorderColor { get; set; }
        public float BorderWidth { get; set; }
        public bool EnableGradient { get; set; }
        public Color FillColor { get; set; }
        public float Length { get; set; }
        public float Width { get; set; }
        public MarkerStyle Shape { get; set; }
        public bool Visible { get; set; } = true;
    }
    public class LabelStyle
    {
        public bool RotateLabels { get; set; }
        public bool Visible { get; set; } = true;
    }

    public class CustomLabel : NamedElement
    {
        public double Value { get; set; }
        public string Text { get; set; } = "";
        public Color TextColor { get; set; } = Color.Black;
        public Font Font { get; set; } = Control.DefaultFont;
        public float DistanceFromScale { get; set; }
        public Placement Placement { get; set; }
        public TickMark TickMarkStyle { get; } = new TickMark();
    }

    public class CircularScale : NamedElement
    {
        public double Maximum { get; set; } = 100;
        public double Interval { get; set; }
        public float StartAngle { get; set; } = 20;
        public float SweepAngle { get; set; } = 320;
        public bool Reversed { get; set; }
        public float Width { get; set; }
        public Color FillColor { get; set; }
        public GaugeDashStyle BorderStyle { get; set; }
        public LabelStyle LabelStyle { get; } = new LabelStyle();
        public TickMark MajorTickMark { get; } = new TickMark();
        public TickMark MinorTickMark { get; } = new TickMark();
        public NamedCollection<CustomLabel> CustomLabels { get; } = new NamedCollection<CustomLabel>(null);
    }

    public class CircularPointer : NamedElement
    {
        public string ValueSource { get; set; } = "";
        public CircularPointerType Type { get; set; }
        public MarkerStyle MarkerStyle { get; set; }
        public float MarkerLength { get; set; }
        public float Width { get; set; }
        public float ShadowOffset { get; set; }
        public Color FillColor { get; set; } = Color.Black;
        public GradientType FillGradientType { get; set; }
        public Color CapFillGradientEndColor { get; set; }
    }

    public class CircularGauge : PlacedElement
    {
        public BackFrame BackFrame { get; } = new BackFrame();
        public bool ClipContent { get; set; }
        public GaugePoint PivotPoint { get; } = new GaugePoint { X = 50, Y = 50 };
        /// <summary>
        /// Pointers and scales are collections with no owner, so adding one does not repaint the
        /// container, unlike the real control, which redraws the gauge when its parts change.
        /// </summary>
        public NamedCollection<CircularPointer> Pointers { get; } = new NamedCollection<CircularPointer>(null);
        public NamedCollection<CircularScale> Scales { get; } = new NamedCollection<CircularScale>(null);

        /// <summary>A circle, the scale's custom labels around it, and each pointer as a line to its value.</summary>
        internal void Paint(Graphics g, Rectangle area, GaugeContainer owner)
        {
            RectangleF r = Bounds(area);
            float side = Math.Min(r.Width, r.Height);
            var c = new PointF(r.X + r.Width * PivotPoint.X / 100f, r.Y + r.Height * PivotPoint.Y / 100f);
            float rad = side * 0.45f;
            g.DrawEllipse(Pens.Gray, c.X - rad, c.Y - rad, 2 * rad, 2 * rad);
            // Only the first scale is used, and its tick marks, label style, fill and width are
            // ignored, as are the gauge's BackFrame and ClipContent. The real control draws every
            // scale with its ticks and its frame.
            CircularScale scale = Scales.Count > 0 ? Scales[0] : new CircularScale();
            Func<double, PointF> at = (v) =>
            {
                double frac = scale.Maximum == 0 ? 0 : v / scale.Maximum;
                if (scale.Reversed) frac = 1 - frac;
                double a = (90 + scale.StartAngle + frac * scale.SweepAngle) * Math.PI / 180;
                return new PointF(c.X + (float)(rad * Math.Cos(a)), c.Y + (float)(rad * Math.Sin(a)));
            };
            foreach (CustomLabel l in scale.CustomLabels)
            {
                PointF p = at(l.Value);
                TextPainter.Draw(g, l.Text, l.Font, l.TextColor, new RectangleF(p.X - 20, p.Y - 10, 40, 20), ContentAlignment.MiddleCenter);
            }
            foreach (CircularPointer p in Pointers)
            {
                double v = 0;
                // A pointer takes its value only from an input value of the container whose name
                // matches its ValueSource. When several match, the last one wins; when none
                // matches, the pointer stands at 0.
                foreach (InputValue iv in owner.Values) if (string.Equals(iv.Name, p.ValueSource, StringComparison.OrdinalIgnoreCase)) v = iv.Value;
                using (var pen = new Pen(p.FillColor, 3)) g.DrawLine(pen, c, at(v));
            }
        }
    }

    public class GaugeContainer : Control, ISupportInitialize
    {
        public GaugeContainer()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
            Labels = new NamedCollection<GaugeLabel>(this);
            NumericIndicators = new NamedCollection<NumericIndicator>(this);
            Values = new NamedCollection<InputValue>(this);
            CircularGauges = new NamedCollection<CircularGauge>(this);
            NamedImages = new NamedCollection<NamedImage>(this);
        }
        public BackFrame BackFrame { get; } = new BackFrame();
        public NamedCollection<GaugeLabel> Labels { get; }
        public NamedCollection<NumericIndicator> NumericIndicators { get; }
        public NamedCollection<InputValue> Values { get; }
        public NamedCollection<CircularGauge> CircularGauges { get; }
        public NamedCollection<NamedImage> NamedImages { get; }
        /// <summary>
        /// RefreshRate is kept but never acted on, here or on the indicators, so the container
        /// repaints only when a value or label changes or the control is invalidated.
        /// </summary>
        public double RefreshRate { get; set; }
        public bool AutoLayout { get; set; } = true;
        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Graphics g = e.Graphics;
            Rectangle area = ClientRectangle;
            if (!BackFrame.BackColor.IsEmpty)
                using (var b = new SolidBrush(BackFrame.BackColor)) g.FillRectangle(b, area);
            foreach (CircularGauge cg in CircularGauges) if (cg.Visible) cg.Paint(g, area, this);
            foreach (GaugeLabel l in Labels) if (l.Visible) l.Paint(g, area);
            foreach (NumericIndicator n in NumericIndicators) if (n.Visible) n.Paint(g, area);
        }
    }

    static class TextPainter
    {
        internal static void Draw(Graphics g, string text, Font font, Color color, RectangleF r, ContentAlignment align)
        {
            if (string.IsNullOrEmpty(text) || r.Width <= 0 || r.Height <= 0) return;
            var sf = new StringFormat();
            int a = (int)align;
            sf.Alignment = (a & 0x444) != 0 ? StringAlignment.Far : (a & 0x222) != 0 ? StringAlignment.Center : StringAlignment.Near;
            sf.LineAlignment = a >= 0x100 ? StringAlignment.Far : a >= 0x10 ? StringAlignment.Center : StringAlignment.Near;
            using (var b = new SolidBrush(color.IsEmpty ? Color.Black : color)) g.DrawString(text, font ?? Control.DefaultFont, b, r, sf);
        }
    }
}
