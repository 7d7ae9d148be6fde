// Stand-in for Excel's automation object ("Excel.Application"), which this machine does not have: only
// what the project calls late-bound. Mono's VB runtime makes it for CreateObject("Excel.Application")
// from the ProgId below (it looks in the program's folder). It keeps the values the code puts in the
// cells and SaveAs writes them to the file as text, one line a row, cells separated by tabs. Its
// namespace is the one GestioneClassifiche.RankingCopyToDataSet.vb imports as the alias Excel.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;

namespace Microsoft.Office.Interop.Excel
{
    [ProgId("Excel.Application")]
    public class Application
    {
        public Application()
        {
            SheetsInNewWorkbook = 1;
            Workbooks = new Workbooks(this);
        }

        public int SheetsInNewWorkbook { get; set; }
        public Workbooks Workbooks { get; private set; }
        public Workbook ActiveWorkbook { get; internal set; }
        public Worksheet ActiveSheet { get; internal set; }

        public Sheets Worksheets
        {
            get { return ActiveWorkbook.Worksheets; }
        }

        public Range ActiveCell
        {
            get { return ActiveSheet.Cells(1, 1); }
        }

        public Range Cells(int row, int column)
        {
            return ActiveSheet.Cells(row, column);
        }
    }

    public class Workbooks
    {
        private readonly Application application;

        internal Workbooks(Application application)
        {
            this.application = application;
        }

        public Workbook Add()
        {
            var book = new Workbook(application);
            application.ActiveWorkbook = book;
            application.ActiveSheet = book.Worksheets[1];
            return book;
        }
    }

    public class Workbook
    {
        internal Workbook(Application application)
        {
            Worksheets = new Sheets(application, Math.Max(application.SheetsInNewWorkbook, 1));
        }

        public Sheets Worksheets { get; private set; }
    }

    public class Sheets
    {
        private readonly List<Worksheet> sheets = new List<Worksheet>();

        internal Sheets(Application application, int count)
        {
            for (int i = 0; i < count; i++) sheets.Add(new Worksheet(application));
        }

        /// <summary>Sheets count from 1.</summary>
        public Worksheet this[int index]
        {
            get { return sheets[index - 1]; }
        }
    }

    public class Worksheet
    {
        private readonly Application application;
        internal readonly Dictionary<Tuple<int, int>, object> Values = new Dictionary<Tuple<int, int>, object>();

        internal Worksheet(Application application)
        {
            this.application = application;
        }

        public void Select()
        {
            application.ActiveSheet = this;
        }

        public Range Cells(int row, int column)
        {
            return new Range(this, row, column);
        }

        public void SaveAs(string fileName)
        {
            int rows = Values.Keys.Select(k => k.Item1).DefaultIfEmpty(0).Max();
            int columns = Values.Keys.Select(k => k.Item2).DefaultIfEmpty(0).Max();
            using (var writer = new StreamWriter(fileName))
                for (int r = 1; r <= rows; r++)
                {
                    var line = new string[columns];
                    for (int c = 1; c <= columns; c++)
                    {
                        object value;
                        Values.TryGetValue(Tuple.Create(r, c), out value);
                        line[c - 1] = Convert.ToString(value).Replace('\t', ' ').Replace('\r', ' ').Replace('\n', ' ');
                    }
                    writer.WriteLine(string.Join("\t", line));
                }
        }
    }

    public class Range
    {
        private readonly int row, column;

        internal Range(Worksheet worksheet, int row, int column)
        {
            Worksheet = worksheet;
            this.row = row;
            this.column = column;
            Font = new Font();
        }

        public Worksheet Worksheet { get; private set; }

        /// <summary>Kept as set: the text file has no fonts.</summary>
        public Font Font { get; private set; }

        public Range EntireRow
        {
            get { return new Range(Worksheet, row, 0); }
        }

        public object Value
        {
            set { Worksheet.Values[Tuple.Create(row, column)] = value is DBNull ? null : value; }
        }
    }

    public class Font
    {
        public bool Bold { get; set; }
    }
}
