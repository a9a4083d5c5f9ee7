// Stand-in for Microsoft.Office.Interop.Excel (Excel's COM interop), which needs Excel itself and
// cannot be had here. It opens a real .xlsx workbook and reads and writes its cells by handing
// the work to the NuGet package EPPlus (4.5.3.3, LGPL); no Excel process is started. Only the
// members that FENLEREN.Windows calls (Components/ExcelFile.vb, ImportarArticulos.vb), plus
// Workbook.Save so that written cells reach the file. Old .xls (BIFF) files cannot be opened.
using System;
using System.Collections.Generic;
using System.IO;
using OfficeOpenXml;

namespace Microsoft.Office.Interop.Excel
{
    /// <summary>The spreadsheet application: its open workbooks and the active workbook's sheets.</summary>
    public class Application
    {
        public Application()
        {
            Workbooks = new Workbooks(this);
        }

        public Workbooks Workbooks { get; }

        /// <summary>The workbook opened last that is still open.</summary>
        public Workbook ActiveWorkbook => Workbooks.Last;

        /// <summary>The sheets of the active workbook.</summary>
        public Sheets Sheets
        {
            get
            {
                var book = ActiveWorkbook ?? throw new InvalidOperationException("No hay ningún libro abierto.");
                return book.Sheets;
            }
        }

        /// <summary>Closes every workbook without saving.</summary>
        public void Quit()
        {
            Workbooks.Close();
        }
    }

    public class Workbooks
    {
        private readonly Application application;
        private readonly List<Workbook> books = new List<Workbook>();

        internal Workbooks(Application application)
        {
            this.application = application;
        }

        public int Count => books.Count;

        internal Workbook Last => books.Count == 0 ? null : books[books.Count - 1];

        /// <summary>Opens an .xlsx workbook.</summary>
        public Workbook Open(string Filename)
        {
            if (!File.Exists(Filename)) throw new FileNotFoundException("No se encuentra el archivo.", Filename);
            var package = new ExcelPackage(new FileInfo(Filename));
            // Reading the workbook here makes a file that is not a workbook fail now, not at the first cell.
            if (package.Workbook.Worksheets.Count == 0)
            {
                package.Dispose();
                throw new InvalidDataException("El archivo no contiene ninguna hoja de cálculo: " + Filename);
            }
            var book = new Workbook(this, package);
            books.Add(book);
            return book;
        }

        /// <summary>Closes every workbook without saving.</summary>
        public void Close()
        {
            foreach (var book in books.ToArray()) book.Close();
        }

        internal void Remove(Workbook book) => books.Remove(book);
    }

    public class Workbook
    {
        private readonly Workbooks owner;
        private ExcelPackage package;

        internal Workbook(Workbooks owner, ExcelPackage package)
        {
            this.owner = owner;
            this.package = package;
            Sheets = new Sheets(this);
        }

        public Sheets Sheets { get; }

        internal ExcelPackage Package => package ?? throw new InvalidOperationException("El libro está cerrado.");

        /// <summary>Writes the workbook, with the cells set, back to its file.</summary>
        public void Save()
        {
            Package.Save();
        }

        /// <summary>Closes the workbook; changes not saved are lost.</summary>
        public void Close()
        {
            if (package == null) return;
            package.Dispose();
            package = null;
            owner.Remove(this);
        }
    }

    /// <summary>The worksheets of a workbook, from 1.</summary>
    public class Sheets
    {
        private readonly Workbook book;

        internal Sheets(Workbook book)
        {
            this.book = book;
        }

        public int Count => book.Package.Workbook.Worksheets.Count;

        /// <summary>The sheet at a position (from 1) or with a name.</summary>
        public object this[object Index]
        {
            get
            {
                var sheets = book.Package.Workbook.Worksheets;
                ExcelWorksheet sheet = Index is string name ? sheets[name] : sheets[Convert.ToInt32(Index)];
                if (sheet == null) throw new ArgumentOutOfRangeException(nameof(Index), "No existe la hoja " + Index);
                return new Worksheet(sheet);
            }
        }
    }

    public class Worksheet
    {
        private readonly ExcelWorksheet sheet;

        internal Worksheet(ExcelWorksheet sheet)
        {
            this.sheet = sheet;
        }

        public string Name => sheet.Name;

        /// <summary>The cell at an A1-style address, e.g. "B7".</summary>
        public Range this[string Cell1] => new Range(sheet.Cells[Cell1]);
    }

    /// <summary>A cell.</summary>
    public class Range
    {
        private readonly ExcelRange cell;

        internal Range(ExcelRange cell)
        {
            this.cell = cell;
        }

        /// <summary>
        /// The cell's value as Excel gives it: Nothing when empty, a Double for a number, a Date
        /// for a number shown with a date format, a String or a Boolean.
        /// </summary>
        public object Value
        {
            get
            {
                object v = cell.Value;
                if (v == null) return null;
                if (v is string || v is bool || v is DateTime) return v;
                if (v is ExcelErrorValue) return v.ToString();
                double d;
                try { d = Convert.ToDouble(v); }
                catch (Exception) { return v; }
                return IsDateFormat() ? (object)DateTime.FromOADate(d) : d;
            }
            set
            {
                cell.Value = value;
                if (value is DateTime && !IsDateFormat()) cell.Style.Numberformat.Format = "dd/mm/yyyy";
            }
        }

        private bool IsDateFormat()
        {
            int id = cell.Style.Numberformat.NumFmtID;
            if ((id >= 14 && id <= 22) || (id >= 45 && id <= 47)) return true;
            string format = (cell.Style.Numberformat.Format ?? string.Empty).ToLowerInvariant();
            if (format.Length == 0 || format == "general") return false;
            // Text in quotes or brackets is not part of the pattern (e.g. "[Red]", "\"kg\"").
            var sb = new System.Text.StringBuilder();
            bool quoted = false, bracket = false;
            foreach (char ch in format)
            {
                if (ch == '"') quoted = !quoted;
                else if (ch == '[') bracket = true;
                else if (ch == ']') bracket = false;
                else if (!quoted && !bracket) sb.Append(ch);
            }
            string pattern = sb.ToString();
            return pattern.Contains("yy") || pattern.Contains("d") || (pattern.Contains("m") && pattern.Contains("h"));
        }
    }
}
