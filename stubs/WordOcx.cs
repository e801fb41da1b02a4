// Stand-in for the Word ActiveX control and Word behind it (neither can be had here): the
// members the program calls. The document is kept as RTF and written to export.rtf next to the
// program as it grows; pictures go in line, at the size asked for.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;

namespace OcxStandIns
{
    [Guid("819E0DDB-B271-47A1-ADC6-912F7CDCEF96")]
    public class WordOcx
    {
        public static readonly string File = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "export.rtf");
        private readonly List<string> fonts = new List<string>();
        private readonly List<int> colors = new List<int>();
        private StringBuilder body = new StringBuilder();
        private string written;

        /// <summary>Word's version; "9.0" takes the layout with pictures in line.</summary>
        public string IsWordAvailable()
        {
            return "9.0";
        }

        public short OpenDocument()
        {
            body = new StringBuilder();
            return Save();
        }

        public short SetPageTopMargin(float points)
        {
            return Append(@"\margt" + (int)(points * 20));
        }

        public short SetPageBottomMargin(float points)
        {
            return Append(@"\margb" + (int)(points * 20));
        }

        public short SetPageLeftMargin(float points)
        {
            return Append(@"\margl" + (int)(points * 20));
        }

        public short SetPageRightMargin(float points)
        {
            return Append(@"\margr" + (int)(points * 20));
        }

        /// <summary>Writes the text as a paragraph of its own; colours are BGR, negative is automatic.</summary>
        public short TextToWord(string text, bool bold, string font, short size, short spaceAfter, int align, int color, bool italic, bool underline)
        {
            if (!fonts.Contains(font))
                fonts.Add(font);
            if (color >= 0 && !colors.Contains(color))
                colors.Add(color);
            StringBuilder rtf = new StringBuilder();
            rtf.AppendFormat(@"\pard\q{0}\sa{1}\f{2}\fs{3}\cf{4}\b{5}\i{6}\ul{7} ", "lcr"[align], spaceAfter * 20, fonts.IndexOf(font),
                size * 2, color < 0 ? 0 : colors.IndexOf(color) + 1, bold ? "" : "0", italic ? "" : "0", underline ? "" : "0");
            foreach (char c in text ?? "")
                rtf.Append(c == '\\' || c == '{' || c == '}' ? "\\" + c : c == '\n' ? @"\line " : c == '\r' ? "" : c > 127 ? @"\u" + (short)c + "?" : c.ToString());
            return Append(rtf + @"\par");
        }

        public short InsertPicture(string file, float left, float top, float width, float height)
        {
            using (Image image = Image.FromFile(file))
            using (MemoryStream png = new MemoryStream())
            {
                image.Save(png, ImageFormat.Png);
                return Append(string.Format(@"{{\pict\pngblip\picw{0}\pich{1}\picwgoal{2}\pichgoal{3} {4}}}", image.Width, image.Height,
                    (int)(width * 20), (int)(height * 20), BitConverter.ToString(png.ToArray()).Replace("-", "")));
            }
        }

        public short InsertPageBreak()
        {
            return Append(@"\page");
        }

        /// <summary>While the font and colour tables stay as written, the file only grows at its end.</summary>
        private short Append(string rtf)
        {
            body.Append(rtf).Append("\n");
            if (Head() != written)
                return Save();
            using (FileStream file = new FileStream(File, FileMode.Open))
            {
                byte[] bytes = Encoding.ASCII.GetBytes(rtf + "\n}");
                file.Seek(-1, SeekOrigin.End);
                file.Write(bytes, 0, bytes.Length);
            }
            return 0;
        }

        private short Save()
        {
            written = Head();
            System.IO.File.WriteAllText(File, written + body + "}");
            return 0;
        }

        private string Head()
        {
            return @"{\rtf1\ansi\deff0{\fonttbl" + string.Concat(fonts.Select((f, i) => @"{\f" + i + " " + f + ";}"))
                + @"}{\colortbl;" + string.Concat(colors.Select(c => @"\red" + (c & 255) + @"\green" + (c >> 8 & 255) + @"\blue" + (c >> 16 & 255) + ";")) + "}\n";
        }
    }
}
