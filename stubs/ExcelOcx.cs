// Stand-in for the Excel ActiveX control and Excel behind it (neither can be had here): the
// members the program calls. The workbook's sheet is written to export.csv next to the program
// after each call that changes it.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;

namespace OcxStandIns
{
    [Guid("b183f32c-2d90-4ca1-bf82-553e65178d81")]
    public class ExcelOcx
    {
        public static readonly string File = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "export.csv");
        private List<List<string>> rows = new List<List<string>>();

        public string IsExcelAvailable()
        {
            return "True";
        }

        public short OpenWorkbook()
        {
            rows = new List<List<string>>();
            return Save();
        }

        /// <summary>The sheet is the file; there is no window to show.</summary>
        public short UnhideExcel()
        {
            return 0;
        }

        public short SingleLineTextToExcel(string text, int row, int col)
        {
            while (rows.Count < row)
                rows.Add(new List<string>());
            while (rows[row - 1].Count < col)
                rows[row - 1].Add("");
            rows[row - 1][col - 1] = text ?? "";
            return Save();
        }

        /// <summary>A CSV file keeps no column widths.</summary>
        public short AdjustColumnWidths(string range)
        {
            return 0;
        }

        private short Save()
        {
            System.IO.File.WriteAllLines(File, rows.Select(r => string.Join(",", r.Select(s =>
                s.IndexOfAny(new[] { ',', '"', '\n', '\r' }) < 0 ? s : "\"" + s.Replace("\"", "\"\"") + "\""))));
            return 0;
        }
    }
}
