// Stand-in for GrapeCity ActiveReports' SectionReport, a report renderer that no registry serves.
// A plain stand-in with no drawing engine: Run() goes over the data source, raises the report and
// section events, binds each control's DataField to the current record, and keeps every page's
// controls with their texts in Document.Pages. Only the members the project calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Reflection;
using System.Text.RegularExpressions;
using System.Xml;
using GrapeCity.ActiveReports.Data;
using GrapeCity.ActiveReports.Document;
using GrapeCity.ActiveReports.Document.Section;
using GrapeCity.ActiveReports.SectionReportModel;

namespace GrapeCity.ActiveReports
{
    public enum BorderLineStyle
    {
        None, Solid, Dash, Dot, DashDot, DashDotDot, Double,
        ThickSolid, ThickDash, ThickDot, ThickDashDot, ThickDashDotDot, ThickDouble
    }

    public class SectionReport : Component, ISupportInitialize
    {
        public class FetchEventArgs : EventArgs
        {
            public bool EOF { get; set; }
        }

        public delegate void FetchEventHandler(object sender, FetchEventArgs eArgs);

        public event EventHandler ReportStart;
        public event EventHandler ReportEnd;
        public event EventHandler DataInitialize;
        public event FetchEventHandler FetchData;

        public SectionReport()
        {
            Sections = new SectionCollection();
            PageSettings = new PageSettings();
            Document = new SectionDocument();
            Fields = new FieldCollection();
            StyleSheet = new DDCssLib.StyleSheet();
        }

        public SectionCollection Sections { get; private set; }
        public PageSettings PageSettings { get; private set; }
        public SectionDocument Document { get; private set; }
        public FieldCollection Fields { get; private set; }
        public DDCssLib.StyleSheet StyleSheet { get; private set; }
        public object DataSource { get; set; }
        public bool MasterReport { get; set; }
        /// <summary>
        /// Stored only: the layout here never reads PrintWidth, unlike the real report, whose print
        /// width bounds the sections' printable area.
        /// </summary>
        public float PrintWidth { get; set; }
        /// <summary>
        /// Stored only; no report script is run in this stub.
        /// </summary>
        public string ScriptLanguage { get; set; }
        /// <summary>
        /// Stored only; no watermark is drawn on any page.
        /// </summary>
        public System.Drawing.Image Watermark { get; set; }
        public SizeModes WatermarkSizeMode { get; set; }
        /// <summary>The most pages a run lays out (0: no limit).</summary>
        public int MaxPages { get; set; }
        /// <summary>The page being laid out while the report runs.</summary>
        public Page CurrentPage { get; private set; }
        /// <summary>The number of the page being laid out.</summary>
        public int PageNumber { get { return CurrentPage != null ? CurrentPage.Number : 0; } }

        public void BeginInit() { }
        public void EndInit() { }

        public void Run() { Run(false); }

        /// <summary>
        /// Nothing is measured or drawn: controls keep their set positions and each section takes
        /// its fixed Height, so no section grows or shrinks with its content as it can in the real
        /// engine, and the syncDocument argument is ignored.
        /// </summary>
        public void Run(bool syncDocument)
        {
            Document.Pages.Clear();
            var engine = new Engine(this, false);
            engine.Execute();
        }

        /// <summary>Runs the report inside a parent section: no pages, only its items and their height.</summary>
        internal List<PageItem> RunAsSubReport(out float height)
        {
            var engine = new Engine(this, true);
            engine.Execute();
            height = engine.Y;
            return engine.SubItems;
        }

        // ---------------------------------------------------------------- the engine

        sealed class Engine
        {
            readonly SectionReport r;
            readonly bool sub;
            readonly DateTime runTime = DateTime.Now;
            internal readonly List<PageItem> SubItems = new List<PageItem>();
            internal float Y;
            float usable, footerHeight, pageStartY;
            bool breakPending, stopped;

            internal Engine(SectionReport report, bool asSubReport) { r = report; sub = asSubReport; }

            internal void Execute()
            {
                r.ReportStart?.Invoke(r, EventArgs.Empty);
                r.DataInitialize?.Invoke(r, EventArgs.Empty);
                var records = OpenRecords(r.DataSource);

                var settings = r.PageSettings;
                float pageHeight = settings.Orientation == PageOrientation.Landscape ? settings.PaperWidth : settings.PaperHeight;
                usable = pageHeight - settings.Margins.Top - settings.Margins.Bottom;
                var pageFooter = r.Sections.OfType<PageFooter>().FirstOrDefault();
                footerHeight = pageFooter != null && pageFooter.Visible ? pageFooter.Height : 0;

                // The first record is read before the first page opens, so the headers' bound controls show it.
                var first = records?.FirstOrDefault();
                if (first != null) foreach (var col in first.Names) r.Fields[col].Value = first.Get(col);
                if (!sub) StartPage(true);
                else foreach (var s in r.Sections.OfType<ReportHeader>()) Print(s);
                foreach (var s in r.Sections.OfType<GroupHeader>()) Print(s);

                var details = r.Sections.OfType<Detail>().ToList();
                if (records != null)
                {
                    foreach (var record in records)
                    {
                        foreach (var col in record.Names) r.Fields[col].Value = record.Get(col);
                        var fe = new FetchEventArgs { EOF = false };
                        r.FetchData?.Invoke(r, fe);
                        if (fe.EOF || stopped) break;
                        foreach (var d in details) Print(d);
                    }
                }
                else if (r.FetchData != null)
                {
                    while (true)
                    {
                        var fe = new FetchEventArgs { EOF = true };
                        r.FetchData(r, fe);
                        if (fe.EOF || stopped) break;
                        foreach (var d in details) Print(d);
                    }
                }
                else
                {
                    foreach (var d in details) Print(d);
                }

                foreach (var s in r.Sections.OfType<GroupFooter>().Reverse()) Print(s);
                foreach (var s in r.Sections.OfType<ReportFooter>()) Print(s);
                if (!sub)
                {
                    if (!stopped) EndPage();
                    int count = r.Document.Pages.Count;
                    foreach (var page in r.Document.Pages)
                        foreach (var item in page.Items)
                            if (item.Text != null) item.Text = item.Text.Replace("{PageCount}", count.ToString());
                }
                r.CurrentPage = null;
                r.ReportEnd?.Invoke(r, EventArgs.Empty);
            }

            /// <summary>Opens a page; the first one begins with the report header, above the page header.</summary>
            void StartPage(bool first = false)
            {
                var page = new Page { Number = r.Document.Pages.Count + 1 };
                r.Document.Pages.Add(page);
                r.CurrentPage = page;
                Y = 0;
                if (first) foreach (var s in r.Sections.OfType<ReportHeader>()) Print(s, true);
                foreach (var s in r.Sections.OfType<PageHeader>()) Print(s);
                pageStartY = Y;
                breakPending = false;
            }

            void EndPage()
            {
                Y = Math.Max(Y, usable - footerHeight);
                foreach (var s in r.Sections.OfType<PageFooter>()) Print(s);
            }

            void NewPage()
            {
                EndPage();
                if (r.MaxPages > 0 && r.Document.Pages.Count >= r.MaxPages) stopped = true;
                else StartPage();
            }

            void Print(Section section, bool pageBand = false)
            {
                pageBand |= section is PageHeader || section is PageFooter;
                if (stopped || (sub && pageBand)) return;
                // After a break, the next record's page (and its header) opens before its detail is formatted.
                if (!sub && breakPending && section is Detail) NewPage();
                if (stopped) return;
                Bind(section);
                section.RaiseFormat(r);
                if (!section.Visible) return;
                if (!sub && !pageBand)
                {
                    bool onPage = Y > pageStartY;
                    // A section that does not fit moves whole to a new page; this stub never
                    // splits a section across two pages, as the real engine can.
                    if (breakPending || (onPage && section.NewPage != SectionReportModel.NewPage.None && section.NewPage != SectionReportModel.NewPage.After)
                        || (onPage && Y + section.Height > usable - footerHeight))
                        NewPage();
                    if (stopped) return;
                }
                section.RaiseBeforePrint(r);
                float height = section.Height;
                var items = sub ? SubItems : r.CurrentPage.Items;
                foreach (ARControl c in section.Controls)
                {
                    if (!c.Visible) continue;
                    // Each visible control becomes one item at its set size, however long its text
                    // is; no wrapping or overflow is worked out.
                    items.Add(new PageItem(section.Name, c.Name, c.GetType().Name, c.GetPrintText(this.Info), c.Left, Y + c.Top, c.Width, c.Height));
                    var sr = c as SubReport;
                    if (sr != null && sr.Report != null)
                    {
                        float subHeight;
                        foreach (var it in sr.Report.RunAsSubReport(out subHeight))
                        {
                            it.Left += c.Left;
                            it.Top += Y + c.Top;
                            items.Add(it);
                        }
                        height = Math.Max(height, c.Top + subHeight);
                    }
                }
                Y += height;
                if (!sub && !pageBand && (section.NewPage == SectionReportModel.NewPage.After || section.NewPage == SectionReportModel.NewPage.BeforeAfter))
                    breakPending = true;
            }

            string Info(string format)
            {
                return Regex.Replace(format, @"\{(\w+)(?::([^}]*))?\}", m =>
                {
                    switch (m.Groups[1].Value)
                    {
                        case "RunDateTime": return m.Groups[2].Success ? runTime.ToString(m.Groups[2].Value) : runTime.ToString();
                        case "PageNumber": return r.CurrentPage != null ? r.CurrentPage.Number.ToString() : "1";
                        case "PageCount": return sub ? "1" : m.Value;
                        default: return m.Value;
                    }
                });
            }

            void Bind(Section section)
            {
                foreach (ARControl c in section.Controls)
                {
                    if (string.IsNullOrEmpty(c.DataField) || !r.Fields.Contains(c.DataField)) continue;
                    c.BindValue(r.Fields[c.DataField].Value);
                }
            }
        }

        // ---------------------------------------------------------------- data sources

        internal sealed class Record
        {
            internal IEnumerable<string> Names;
            internal Func<string, object> Get;
        }

        static IEnumerable<Record> OpenRecords(object source)
        {
            if (source == null) return null;
            var table = source as DataTable;
            if (table != null) source = table.Rows.Cast<DataRow>().Where(row => row.RowState != DataRowState.Deleted).ToList();
            var xml = source as XMLDataSource;
            if (xml != null) return XmlRecords(xml);
            var enumerable = source as IEnumerable;
            if (enumerable == null) return Enumerable.Empty<Record>();
            return enumerable.Cast<object>().Select(ToRecord).ToList();
        }

        static Record ToRecord(object item)
        {
            var view = item as DataRowView;
            if (view != null) item = view.Row;
            var row = item as DataRow;
            if (row != null)
            {
                var cols = row.Table.Columns.Cast<DataColumn>().Select(c => c.ColumnName).ToList();
                return new Record { Names = cols, Get = n => row[n] };
            }
            var props = item.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance).Where(p => p.GetIndexParameters().Length == 0).ToList();
            return new Record { Names = props.Select(p => p.Name).ToList(), Get = n => props.First(p => p.Name == n).GetValue(item, null) };
        }

        static IEnumerable<Record> XmlRecords(XMLDataSource xml)
        {
            var doc = xml.Load();
            if (doc == null || string.IsNullOrEmpty(xml.RecordsetPattern)) return Enumerable.Empty<Record>();
            var list = new List<Record>();
            foreach (XmlNode node in doc.SelectNodes(xml.RecordsetPattern))
            {
                var values = new Dictionary<string, object>();
                if (node.Attributes != null)
                    foreach (XmlAttribute a in node.Attributes) values[a.Name] = a.Value;
                foreach (XmlNode child in node.ChildNodes)
                    if (child.NodeType == XmlNodeType.Element) values[child.Name] = child.InnerText;
                list.Add(new Record { Names = values.Keys.ToList(), Get = n => values[n] });
            }
            return list;
        }
    }

    /// <summary>Carries the data a report asked for (Data: a DataTable, a DataView or a list of objects).</summary>
    public class LocateDataSourceEventArgs : EventArgs
    {
        public object Data { get; set; }
    }

    /// <summary>The report's fields: filled from each record, or set by a FetchData handler when unbound.</summary>
    public class FieldCollection
    {
        readonly Dictionary<string, Field> fields = new Dictionary<string, Field>(StringComparer.OrdinalIgnoreCase);

        public void Add(string name)
        {
            if (!fields.ContainsKey(name)) fields[name] = new Field { Name = name };
        }

        public Field this[string name]
        {
            get { Add(name); return fields[name]; }
        }
        internal bool Contains(string name) { return fields.ContainsKey(name); }
    }

    public class Field
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }
}

namespace GrapeCity.ActiveReports.Controls
{
    public struct CornersRadius
    {
        public CornersRadius(float? defaultRadius) : this(defaultRadius ?? 0, null, null, null, null) { }

        public CornersRadius(float defaultRadius, float? topLeft, float? topRight, float? bottomLeft, float? bottomRight)
        {
            Default = defaultRadius;
            TopLeft = topLeft ?? defaultRadius;
            TopRight = topRight ?? defaultRadius;
            BottomLeft = bottomLeft ?? defaultRadius;
            BottomRight = bottomRight ?? defaultRadius;
        }

        public float Default { get; set; }
        public float TopLeft { get; set; }
        public float TopRight { get; set; }
        public float BottomLeft { get; set; }
        public float BottomRight { get; set; }
    }
}

namespace GrapeCity.ActiveReports.Data
{
    /// <summary>An XML file as data source: each node that RecordsetPattern selects is a record.</summary>
    public class XMLDataSource
    {
        public string FileURL { get; set; }
        public string RecordsetPattern { get; set; }

        internal XmlDocument Load()
        {
            // Only an existing local file is read; an empty or missing path, or a web URL, gives
            // no records here, where the real data source can also load from a URL.
            if (string.IsNullOrEmpty(FileURL) || !System.IO.File.Exists(FileURL)) return null;
            var doc = new XmlDocument();
            doc.Load(FileURL);
            return doc;
        }
    }
}

namespace DDCssLib
{
    /// <summary>A named style rule ("font-size: 10pt; ..."), optionally based on a parent rule.</summary>
    public class StyleSheetRule
    {
        public StyleSheetRule(string cssText, string name) : this(cssText, name, null) { }

        public StyleSheetRule(string cssText, string name, string parentName)
        {
            CssText = cssText;
            Name = name;
            ParentName = parentName;
        }

        public string CssText { get; set; }
        public string Name { get; set; }
        public string ParentName { get; set; }
    }

    /// <summary>
    /// The rules are kept as set but never applied to any control's font or text in this stub.
    /// </summary>
    public class StyleSheet : System.Collections.ObjectModel.Collection<StyleSheetRule> { }
}
