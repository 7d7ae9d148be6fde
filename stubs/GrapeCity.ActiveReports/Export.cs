// Stand-in for GrapeCity ActiveReports' Pdf, Excel and Html exports, which no registry serves.
// There is no renderer: each export writes the document's pages and their texts as plain text to
// the chosen file. Only the members the project calls.
using System.IO;
using GrapeCity.ActiveReports.Document;

namespace GrapeCity.ActiveReports.Export
{
    static class TextExport
    {
        internal static void Write(SectionDocument document, string filePath)
        {
            File.WriteAllLines(filePath, document.TextLines());
        }
    }
}

namespace GrapeCity.ActiveReports.Export.Pdf.Section
{
    public enum PdfVersion { Pdf13, Pdf14, Pdf15, Pdf16, Pdf17 }

    public class PdfExport
    {
        public PdfVersion Version { get; set; }

        public void Export(SectionDocument document, string filePath) { TextExport.Write(document, filePath); }
    }
}

namespace GrapeCity.ActiveReports.Export.Excel.Section
{
    public class XlsExport
    {
        public void Export(SectionDocument document, string filePath) { TextExport.Write(document, filePath); }
    }
}

namespace GrapeCity.ActiveReports.Export.Html.Section
{
    public class HtmlExport
    {
        public void Export(SectionDocument document, string filePath) { TextExport.Write(document, filePath); }
    }
}
