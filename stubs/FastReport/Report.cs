// Stand-in for FastReport (not served by NuGet): only the members this project calls.
// Load reads a .frx template (XML): the TableDataSource elements of its Dictionary, and per
// ReportPage (PaperWidth/PaperHeight in mm) its TextObjects (Left, Top, Width, Height in
// 1/96 inch, Text), directly on the page or in bands (Top, Height). The TextObjects of a band
// whose DataSource names a table repeat once per row of that table, pushing later bands down;
// elsewhere [Table.Column] takes the table's first row. The page grows to hold what it prints.
// Prepare fills the texts from the registered, enabled tables; Export writes each page as a PNG
// at the export's resolution, the filled texts kept in the PNG's iTXt "Comment" chunk.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml.Linq;
using FastReport.Export;

namespace FastReport
{
    public class DataSourceBase
    {
        public string Name { get; set; }
        public bool Enabled { get; set; }
        internal DataTable Table;
    }

    internal class PreparedText
    {
        public RectangleF Bounds;
        public string Text;
    }

    internal class PreparedPage
    {
        public float WidthMm, HeightMm;
        public List<PreparedText> Texts = new List<PreparedText>();
    }

    public class Report : IDisposable
    {
        private XDocument template;
        private readonly Dictionary<string, DataSourceBase> dataSources = new Dictionary<string, DataSourceBase>(StringComparer.OrdinalIgnoreCase);
        internal readonly List<PreparedPage> PreparedPages = new List<PreparedPage>();

        public void Load(string fileName)
        {
            template = XDocument.Load(fileName);
            foreach (XElement ds in template.Descendants("TableDataSource"))
            {
                DataSourceBase source = Find((string)ds.Attribute("Name"));
                source.Enabled = (string)ds.Attribute("Enabled") == "true";
            }
        }

        public void RegisterData(DataSet data)
        {
            foreach (DataTable table in data.Tables)
                Find(table.TableName).Table = table;
        }

        public DataSourceBase GetDataSource(string alias)
        {
            DataSourceBase source;
            return dataSources.TryGetValue(alias, out source) ? source : null;
        }

        private DataSourceBase Find(string name)
        {
            DataSourceBase source = GetDataSource(name);
            if (source == null)
            {
                source = new DataSourceBase { Name = name };
                dataSources.Add(name, source);
            }
            return source;
        }

        private DataTable EnabledTable(string name)
        {
            DataSourceBase source = name == null ? null : GetDataSource(name);
            return source != null && source.Enabled ? source.Table : null;
        }

        private string Fill(string text, string rowSource, DataRow row)
        {
            // In FastReport, bracketed text is an expression that the report engine compiles and
            // evaluates. This stub only replaces [Table.Column]. A table that is not registered or
            // not enabled, or a column it lacks, gives an empty string, and any other bracketed
            // text is left as written.
            return Regex.Replace(text ?? "", @"\[([^\[\].]+)\.([^\[\]]+)\]", m =>
            {
                string name = m.Groups[1].Value, column = m.Groups[2].Value;
                DataRow r = string.Equals(name, rowSource, StringComparison.OrdinalIgnoreCase) ? row : null;
                if (r == null)
                {
                    DataTable table = EnabledTable(name);
                    r = table != null && table.Rows.Count > 0 ? table.Rows[0] : null;
                }
                return r != null && r.Table.Columns.Contains(column) ? Convert.ToString(r[column], CultureInfo.InvariantCulture) : "";
            });
        }

        private static float Number(XElement e, string name, float fallback)
        {
            string value = (string)e.Attribute(name);
            return value == null ? fallback : float.Parse(value, CultureInfo.InvariantCulture);
        }

        /// <summary>
        /// Returns nothing in this stub, unlike FastReport, whose Prepare returns whether the
        /// report was prepared. Only TextObjects are laid out here, and FastReport's other report
        /// objects are ignored.
        /// </summary>
        public void Prepare()
        {
            PreparedPages.Clear();
            foreach (XElement page in template.Descendants("ReportPage"))
            {
                PreparedPage prepared = new PreparedPage { WidthMm = Number(page, "PaperWidth", 210), HeightMm = Number(page, "PaperHeight", 297) };
                float shift = 0;
                foreach (XElement band in page.Elements())
                {
                    bool isText = band.Name.LocalName == "TextObject";
                    string bandSource = isText ? null : (string)band.Attribute("DataSource");
                    DataTable table = EnabledTable(bandSource);
                    int count = table != null ? table.Rows.Count : 1;
                    float bandTop = isText ? 0 : Number(band, "Top", 0) + shift, height = Number(band, "Height", 0);
                    for (int i = 0; i < count; i++)
                        foreach (XElement text in isText ? new[] { band } : band.Elements("TextObject"))
                        {
                            RectangleF bounds = new RectangleF(Number(text, "Left", 0), bandTop + i * height + Number(text, "Top", 0), Number(text, "Width", 100), Number(text, "Height", 19));
                            prepared.HeightMm = Math.Max(prepared.HeightMm, bounds.Bottom / 96f * 25.4f);
                            prepared.Texts.Add(new PreparedText { Bounds = bounds, Text = Fill((string)text.Attribute("Text"), bandSource, table != null ? table.Rows[i] : null) });
                        }
                    if (!isText) shift += (count - 1) * height;
                }
                PreparedPages.Add(prepared);
            }
        }

        public void Export(ExportBase export, string fileName)
        {
            export.Export(this, fileName);
        }

        public void Dispose()
        {
            template = null;
            PreparedPages.Clear();
        }
    }
}

namespace FastReport.Export
{
    public abstract class ExportBase
    {
        internal abstract void Export(Report report, string fileName);
    }
}

namespace FastReport.Export.Image
{
    public class ImageExport : ExportBase
    {
        public int Resolution { get; set; } = 96;

        internal override void Export(Report report, string fileName)
        {
            for (int p = 0; p < report.PreparedPages.Count; p++)
            {
                PreparedPage page = report.PreparedPages[p];
                float scale = Resolution / 96f;
                string comment = "";
                using (Bitmap bitmap = new Bitmap((int)(page.WidthMm / 25.4f * Resolution), (int)(page.HeightMm / 25.4f * Resolution)))
                using (Graphics g = Graphics.FromImage(bitmap))
                using (Font font = new Font(FontFamily.GenericSansSerif, 10f * scale, GraphicsUnit.Pixel))
                using (MemoryStream png = new MemoryStream())
                {
                    bitmap.SetResolution(Resolution, Resolution);
                    g.Clear(Color.White);
                    foreach (PreparedText text in page.Texts)
                    {
                        RectangleF r = text.Bounds;
                        // Every text is drawn in one fixed sans-serif font in black, unlike
                        // FastReport, which draws each TextObject with its own font, color,
                        // alignment and border.
                        g.DrawString(text.Text, font, Brushes.Black, new RectangleF(r.X * scale, r.Y * scale, r.Width * scale, r.Height * scale));
                        comment += text.Text + "\n";
                    }
                    bitmap.Save(png, ImageFormat.Png);
                    string name = p == 0 ? fileName : Path.ChangeExtension(fileName, null) + "." + (p + 1) + Path.GetExtension(fileName);
                    File.WriteAllBytes(name, WithComment(png.ToArray(), comment));
                }
            }
        }

        // Inserts an iTXt chunk (keyword "Comment", UTF-8 text) before the PNG's IEND chunk.
        private static byte[] WithComment(byte[] png, string comment)
        {
            byte[] head = Encoding.ASCII.GetBytes("iTXtComment\0\0\0\0\0");
            byte[] body = Encoding.UTF8.GetBytes(comment);
            byte[] chunk = new byte[head.Length + body.Length];
            head.CopyTo(chunk, 0);
            body.CopyTo(chunk, head.Length);
            int length = chunk.Length - 4, iend = png.Length - 12;
            MemoryStream result = new MemoryStream();
            result.Write(png, 0, iend);
            result.Write(BigEndian((uint)length), 0, 4);
            result.Write(chunk, 0, chunk.Length);
            result.Write(BigEndian(Crc32(chunk)), 0, 4);
            result.Write(png, iend, 12);
            return result.ToArray();
        }

        private static byte[] BigEndian(uint value)
        {
            return new[] { (byte)(value >> 24), (byte)(value >> 16), (byte)(value >> 8), (byte)value };
        }

        private static uint Crc32(byte[] data)
        {
            uint crc = 0xFFFFFFFF;
            foreach (byte b in data)
            {
                crc ^= b;
                for (int k = 0; k < 8; k++) crc = (crc & 1) != 0 ? (crc >> 1) ^ 0xEDB88320 : crc >> 1;
            }
            return ~crc;
        }
    }
}
