// Stand-in for GrapeCity ActiveReports' Windows Forms viewer, which no registry serves. It draws no
// pages: it lists the shown document's pages and the texts printed on them, as they are once the
// work that made them ends (a document is often shown before its report runs). Only the members
// the project calls.
using System;
using System.Windows.Forms;
using GrapeCity.ActiveReports.Document;

namespace GrapeCity.ActiveReports.Viewer.Win
{
    public class Viewer : UserControl
    {
        readonly ListBox list = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };
        SectionDocument document;
        bool listed = true;

        public Viewer()
        {
            Sidebar = new ViewerSidebar();
            Controls.Add(list);
        }

        public ViewerSidebar Sidebar { get; private set; }
        public int CurrentPage { get; set; }
        public int PreviewPages { get; set; }

        /// <summary>The document shown: its pages are listed with their texts.</summary>
        public SectionDocument Document
        {
            get { return document; }
            set
            {
                if (document != null) document.Pages.Changed -= PagesChanged;
                document = value;
                if (document != null) document.Pages.Changed += PagesChanged;
                PagesChanged();
            }
        }

        /// <summary>The pages changed: they are listed again when the window next takes its messages.</summary>
        void PagesChanged()
        {
            if (!listed) return;
            listed = false;
            if (IsHandleCreated) BeginInvoke((Action)ListPages);
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (!listed) ListPages();
        }

        void ListPages()
        {
            listed = true;
            list.BeginUpdate();
            list.Items.Clear();
            if (document != null)
                foreach (var line in document.TextLines()) list.Items.Add(line);
            list.EndUpdate();
        }

        public void LoadDocument(SectionDocument doc) { Document = doc; }
    }

    public class ViewerSidebar
    {
        public ViewerSidebar()
        {
            ParametersPanel = new SidebarPanel();
            SearchPanel = new SidebarPanel();
            ThumbnailsPanel = new SidebarPanel();
            TocPanel = new SidebarPanel();
        }

        public SidebarPanel ParametersPanel { get; private set; }
        public SidebarPanel SearchPanel { get; private set; }
        public SidebarPanel ThumbnailsPanel { get; private set; }
        public SidebarPanel TocPanel { get; private set; }
        public int Width { get; set; }
    }

    public class SidebarPanel
    {
        public ContextMenu ContextMenu { get; set; }
        public int Width { get; set; }
        public double Zoom { get; set; }
        public bool Expanded { get; set; }
        public string Text { get; set; }
    }
}
