// Stand-in for GrapeCity ActiveReports' section report model (sections and controls), which no
// registry serves. The controls hold what the reports set on them; nothing is drawn. Only the
// members the project calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using GrapeCity.ActiveReports.Controls;
using GrapeCity.ActiveReports.Document.Section;

namespace GrapeCity.ActiveReports.SectionReportModel
{
    /// <summary>
    /// Holds report sections and controls as plain property bags, and nothing is laid out or drawn.
    /// Each control turns its bound field value into printed text through BindValue and
    /// GetPrintText.
    /// </summary>
    public enum SizeModes { Clip, Stretch, Zoom }
    public enum NewPage { None, Before, After, BeforeAfter }
    public enum LineStyle { Solid, Dash, Dot, DashDot, DashDotDot, Transparent }
    public enum ColumnDirection { DownAcross, AcrossDown }
    public enum PictureAlignment { TopLeft, TopRight, Center, BottomLeft, BottomRight }

    public class Border
    {
        public BorderLineStyle BottomStyle { get; set; }
        public BorderLineStyle LeftStyle { get; set; }
        public BorderLineStyle RightStyle { get; set; }
        public BorderLineStyle TopStyle { get; set; }
    }

    /// <summary>Base of every report control; sizes and positions are in inches.</summary>
    public abstract class ARControl : Component, ISupportInitialize
    {
        protected ARControl()
        {
            Visible = true;
            Border = new Border();
        }

        public string Name { get; set; }
        public float Left { get; set; }
        public float Top { get; set; }
        public float Width { get; set; }
        public float Height { get; set; }
        public bool Visible { get; set; }
        public string DataField { get; set; }
        public Border Border { get; private set; }
        public Color BackColor { get; set; }

        public PointF Location
        {
            get { return new PointF(Left, Top); }
            set { Left = value.X; Top = value.Y; }
        }

        public SizeF Size
        {
            get { return new SizeF(Width, Height); }
            set { Width = value.Width; Height = value.Height; }
        }

        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>Takes the value of the bound field for the current record.</summary>
        internal virtual void BindValue(object value) { }

        /// <summary>What the control shows on a page (null for a control without text).</summary>
        internal virtual string GetPrintText(Func<string, string> info) { return null; }
    }

    /// <summary>The text-carrying controls: their text, style string and font.</summary>
    public abstract class TextControlBase : ARControl
    {
        Font font;

        protected TextControlBase()
        {
            Text = "";
            Style = "";
            ForeColor = Color.Black;
        }

        public string Text { get; set; }
        public string Style { get; set; }
        public bool MultiLine { get; set; }
        public Color ForeColor { get; set; }
        public TextAlignment Alignment { get; set; }
        public VerticalTextAlignment VerticalAlignment { get; set; }

        /// <summary>The font set on the control, else the one its Style names (Arial 10pt by default).</summary>
        public Font Font
        {
            get { return font ?? StyleFont(Style); }
            set { font = value; }
        }

        internal override void BindValue(object value)
        {
            // Null or DBNull gives an empty Text, and any other value is formatted with the
            // current culture, so 1.5 prints as "1,5" under a German culture.
            Text = value == null || value is DBNull ? "" : Convert.ToString(value, CultureInfo.CurrentCulture);
        }

        internal override string GetPrintText(Func<string, string> info) { return Text; }

        /// <summary>
        /// Only the four font keys are read from Style, and other keys such as color or text-align
        /// are skipped. For example, "font-family: Tahoma; font-size: 8pt; font-weight: bold" gives
        /// Tahoma 8pt Bold, and a size that does not parse keeps 10.
        /// </summary>
        internal static Font StyleFont(string style)
        {
            string family = "Arial";
            float size = 10;
            var fs = FontStyle.Regular;
            foreach (var part in (style ?? "").Split(';'))
            {
                int colon = part.IndexOf(':');
                if (colon < 0) continue;
                string key = part.Substring(0, colon).Trim().ToLowerInvariant();
                string val = part.Substring(colon + 1).Trim();
                float pt;
                if (key == "font-family" && val.Length > 0) family = val;
                else if (key == "font-size" && float.TryParse(val.Replace("pt", ""), NumberStyles.Float, CultureInfo.InvariantCulture, out pt)) size = pt;
                else if (key == "font-weight" && val.ToLowerInvariant() == "bold") fs |= FontStyle.Bold;
                else if (key == "font-style" && val.ToLowerInvariant() == "italic") fs |= FontStyle.Italic;
            }
            return new Font(family, size, fs);
        }
    }

    public class Label : TextControlBase
    {
        public string HyperLink { get; set; }
    }

    public class TextBox : TextControlBase
    {
    }

    public class CheckBox : TextControlBase
    {
        bool Checked;
        public ContentAlignment CheckAlignment { get; set; }

        internal override void BindValue(object value)
        {
            Checked = value != null && !(value is DBNull) && Convert.ToBoolean(value, CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// A check box is printed as text rather than drawn, with "[x] " or "[ ] " before its
        /// caption.
        /// </summary>
        internal override string GetPrintText(Func<string, string> info) { return (Checked ? "[x] " : "[ ] ") + Text; }
    }

    /// <summary>Shows run facts through FormatString: {RunDateTime:format}, {PageNumber}, {PageCount}.</summary>
    public class ReportInfo : TextControlBase
    {
        public string FormatString { get; set; }

        internal override string GetPrintText(Func<string, string> info) { return info(FormatString ?? ""); }
    }

    public class Picture : ARControl
    {
        public Image Image { get; set; }
        public System.IO.Stream ImageData { get; set; }
        public SizeModes SizeMode { get; set; }
        public PictureAlignment PictureAlignment { get; set; }
        public string HyperLink { get; set; }
        internal override void BindValue(object value)
        {
            var bytes = value as byte[];
            if (bytes != null) Image = Image.FromStream(new System.IO.MemoryStream(bytes));
        }

        internal override string GetPrintText(Func<string, string> info)
        {
            return Image != null || ImageData != null ? "[image]" : null;
        }
    }

    public class Shape : ARControl
    {
        public Shape() { LineColor = Color.Black; LineWeight = 1; }

        public CornersRadius RoundingRadius { get; set; }
        public Color LineColor { get; set; }
        public LineStyle LineStyle { get; set; }
        public float LineWeight { get; set; }
    }

    public class Line : ARControl
    {
        public Line() { LineColor = Color.Black; LineWeight = 1; }

        public float X1 { get; set; }
        public float X2 { get; set; }
        public float Y1 { get; set; }
        public float Y2 { get; set; }
        public Color LineColor { get; set; }
        public LineStyle LineStyle { get; set; }
        public float LineWeight { get; set; }
    }

    /// <summary>Runs another report inside its section; that report's items join the page.</summary>
    public class SubReport : ARControl
    {
        public SectionReport Report { get; set; }
        public string ReportName { get; set; }
        public bool CloseBorder { get; set; }
    }

    public class ControlCollection : IEnumerable<ARControl>
    {
        readonly List<ARControl> list = new List<ARControl>();

        public void Add(ARControl control) { list.Add(control); }
        public void AddRange(ARControl[] controls) { list.AddRange(controls); }
        public int Count { get { return list.Count; } }

        public ARControl this[int index] { get { return list[index]; } }

        /// <summary>The control of that name, or Nothing.</summary>
        public ARControl this[string name] { get { return list.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase)); } }

        public IEnumerator<ARControl> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    public abstract class Section : Component
    {
        protected Section()
        {
            Controls = new ControlCollection();
            Visible = true;
        }

        public event EventHandler Format;
        public event EventHandler BeforePrint;

        public ControlCollection Controls { get; private set; }
        public string Name { get; set; }
        public float Height { get; set; }
        public bool Visible { get; set; }
        public NewPage NewPage { get; set; }
        public Color BackColor { get; set; }

        /// <summary>
        /// The report argument is ignored, so handlers get the section as sender and empty event
        /// args.
        /// </summary>
        internal void RaiseFormat(object report) { Format?.Invoke(this, EventArgs.Empty); }
        internal void RaiseBeforePrint(object report) { BeforePrint?.Invoke(this, EventArgs.Empty); }
    }

    public class Detail : Section
    {
        public int ColumnCount { get; set; }
        public ColumnDirection ColumnDirection { get; set; }
        public float ColumnSpacing { get; set; }
    }

    public class PageHeader : Section { }
    public class PageFooter : Section { }
    public class ReportHeader : Section { }
    public class ReportFooter : Section { }

    public class GroupHeader : Section { }

    public class GroupFooter : Section { }

    public class SectionCollection : IEnumerable<Section>
    {
        readonly List<Section> list = new List<Section>();

        public void Add(Section section) { list.Add(section); }
        public int Count { get { return list.Count; } }

        public Section this[int index] { get { return list[index]; } }

        /// <summary>The section of that name, or Nothing.</summary>
        public Section this[string name] { get { return list.FirstOrDefault(s => string.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase)); } }

        public IEnumerator<Section> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }
}
