// Stand-in for GrapeCity ActiveReports' section document (the pages a report run leaves), which no
// registry serves. A page keeps the controls printed on it with their texts and places; nothing is
// drawn. Only the members the project calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.Linq;
using GrapeCity.ActiveReports.Document.Section;

namespace GrapeCity.ActiveReports.Document
{
    public class SectionDocument : IDisposable
    {
        public SectionDocument()
        {
            Pages = new PagesCollection();
            Printer = new Printer();
        }

        public PagesCollection Pages { get; private set; }
        public Printer Printer { get; private set; }
        public void Dispose() { }

        /// <summary>The document as text: each page, then each printed control with its text.</summary>
        internal IEnumerable<string> TextLines()
        {
            for (int n = 0; n < Pages.Count; n++)
            {
                var page = Pages[n];
                yield return "--- Page " + (n + 1) + " ---";
                foreach (var item in page.Items.OrderBy(i => i.Top).ThenBy(i => i.Left))
                    if (!string.IsNullOrEmpty(item.Text))
                        yield return item.Text;
            }
        }
    }

    public class Printer
    {
        public string PrinterName { get; set; }
    }
}

namespace GrapeCity.ActiveReports.Document.Section
{
    public enum PageOrientation { Default, Portrait, Landscape }
    public enum TextAlignment { Left, Center, Right, Justify }
    public enum VerticalTextAlignment { Top, Middle, Bottom }

    public class Margins
    {
        public Margins() { Top = Bottom = Left = Right = 1; }

        public float Top { get; set; }
        public float Bottom { get; set; }
        public float Left { get; set; }
        public float Right { get; set; }
    }

    /// <summary>Paper and margins, in inches.</summary>
    public class PageSettings
    {
        public PageSettings()
        {
            Margins = new Margins();
            PaperWidth = 8.5f;
            PaperHeight = 11f;
            DefaultPaperSize = true;
        }

        public Margins Margins { get; private set; }
        public PageOrientation Orientation { get; set; }
        public float PaperWidth { get; set; }
        public float PaperHeight { get; set; }
        public PaperKind PaperKind { get; set; }
        public string PaperName { get; set; }
        public bool DefaultPaperSize { get; set; }
        public bool MirrorMargins { get; set; }
    }

    /// <summary>One printed control: its section, name, kind, text and place on the page (inches).</summary>
    internal sealed class PageItem
    {
        internal PageItem(string section, string name, string kind, string text, float left, float top, float width, float height)
        {
            Section = section; Name = name; Kind = kind; Text = text;
            Left = left; Top = top; Width = width; Height = height;
        }

        internal string Section, Name, Kind, Text;
        internal float Left, Top, Width, Height;
    }

    public class Page
    {
        internal readonly List<PageItem> Items = new List<PageItem>();

        public Page()
        {
            ForeColor = Color.Black;
            Font = new Font("Arial", 10);
        }

        internal int Number { get; set; }
        public Color ForeColor { get; set; }
        public Font Font { get; set; }
        public float TextAngle { get; set; }

        /// <summary>Writes text on the page in the given box (inches).</summary>
        public void DrawText(string text, float x, float y, float width, float height)
        {
            Items.Add(new PageItem("", "", "Text", text, x, y, width, height));
        }
    }

    public class PagesCollection : IEnumerable<Page>
    {
        readonly List<Page> list = new List<Page>();

        /// <summary>Raised when a page is added or the pages cleared (a viewer lists them again).</summary>
        internal event Action Changed;

        /// <summary>Appends a page (also one taken from another report's document).</summary>
        public void Add(Page page)
        {
            list.Add(page);
            if (Changed != null) Changed();
        }

        public void Clear()
        {
            list.Clear();
            if (Changed != null) Changed();
        }
        public int Count { get { return list.Count; } }
        public Page this[int index] { get { return list[index]; } }

        public IEnumerator<Page> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }
}
