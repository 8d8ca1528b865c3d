// Stand-in for iText 7's layout (namespaces iText.Layout.*), which no registry serves: only the
// members 003_HD35APS (TableHeader.vb) calls. Elements keep what is set on them; when a document,
// canvas or renderer needs them they become the served iTextSharp.LGPLv2.Core's paragraphs, images
// and tables (font size, bold and italic inherited from table to cell to paragraph to text), and it
// lays them out and writes them.
using System;
using System.Collections.Generic;
using System.Linq;
using iText.IO.Image;
using iText.Kernel.Geom;
using iText.Kernel.Pdf;
using iText.Layout.Element;
using iText.Layout.Layout;
using iText.Layout.Properties;
using iText.Layout.Renderer;
using Sharp = iTextSharp.text;
using SharpPdf = iTextSharp.text.pdf;

namespace iText.Layout.Properties
{
    public enum TextAlignment { LEFT, CENTER, RIGHT, JUSTIFIED }
    public enum VerticalAlignment { TOP, MIDDLE, BOTTOM }
}

namespace iText.Layout
{
    /// <summary>The properties an element keeps; those not set are taken from its parent.</summary>
    public abstract class ElementPropertyContainer<T> where T : ElementPropertyContainer<T>
    {
        internal float? FontSize;
        internal bool? Bold, Italic;
        internal TextAlignment? Alignment;
        internal double? RotationAngle;

        public T SetFontSize(float size) { FontSize = size; return (T)this; }
        public T SetBold() { Bold = true; return (T)this; }
        public T SetItalic() { Italic = true; return (T)this; }
        public T SetTextAlignment(TextAlignment alignment) { Alignment = alignment; return (T)this; }
        /// <summary>
        /// The angle is stored, but Over does not pass it on, so a rotated paragraph or text is
        /// written unturned. iText 7 rotates the element. Only Cell reads its own angle.
        /// </summary>
        public T SetRotationAngle(double radians) { RotationAngle = radians; return (T)this; }
        public T AddStyle(Style style)
        {
            FontSize = FontSize ?? style.FontSize; Bold = Bold ?? style.Bold; Italic = Italic ?? style.Italic;
            Alignment = Alignment ?? style.Alignment; RotationAngle = RotationAngle ?? style.RotationAngle;
            return (T)this;
        }
        internal Inherited Over(Inherited parent) => new Inherited
        {
            FontSize = FontSize ?? parent.FontSize, Bold = Bold ?? parent.Bold, Italic = Italic ?? parent.Italic,
            Alignment = Alignment ?? parent.Alignment
        };
    }

    /// <summary>The properties in force at an element, after inheritance (iText's defaults: Helvetica 12, left).</summary>
    internal struct Inherited
    {
        internal float? FontSize;
        internal bool? Bold, Italic;
        internal TextAlignment? Alignment;
        internal Sharp.Font Font()
        {
            int style = (Bold == true ? Sharp.Font.BOLD : 0) | (Italic == true ? Sharp.Font.ITALIC : 0);
            return Sharp.FontFactory.GetFont(Sharp.FontFactory.HELVETICA, FontSize ?? 12, style);
        }
        internal int SharpAlignment() =>
            Alignment == TextAlignment.CENTER ? Sharp.Element.ALIGN_CENTER :
            Alignment == TextAlignment.RIGHT ? Sharp.Element.ALIGN_RIGHT :
            Alignment == TextAlignment.JUSTIFIED ? Sharp.Element.ALIGN_JUSTIFIED : Sharp.Element.ALIGN_LEFT;
    }

    public class Style : ElementPropertyContainer<Style> { }

    /// <summary>A page of the PDF laid out from the top margin down; Add writes each element in turn.</summary>
    public class Document : IDisposable
    {
        readonly PdfDocument pdf;
        float top = 36, right = 36, bottom = 36, left = 36;
        Sharp.Document sharp;
        bool closed;

        public Document(PdfDocument pdfDoc) : this(pdfDoc, pdfDoc.GetDefaultPageSize()) { }
        public Document(PdfDocument pdfDoc, PageSize pageSize)
        {
            pdf = pdfDoc;
            pdf.DefaultPageSize = pageSize;
        }

        public void SetMargins(float topMargin, float rightMargin, float bottomMargin, float leftMargin)
        {
            top = topMargin; right = rightMargin; bottom = bottomMargin; left = leftMargin;
            sharp?.SetMargins(left, right, top, bottom);
        }
        public float GetLeftMargin() => left;
        public float GetTopMargin() => top;
        /// <summary>
        /// Each call gives a new renderer that holds nothing, whereas iText 7 gives the document's
        /// own renderer, which knows the current area and the document's properties.
        /// </summary>
        public DocumentRenderer GetRenderer() => new DocumentRenderer(this);

        /// <summary>The served writer's document, opened on the first element added.</summary>
        Sharp.Document Open()
        {
            if (sharp != null) return sharp;
            PageSize size = pdf.GetDefaultPageSize();
            sharp = new Sharp.Document(new Sharp.Rectangle(size.GetWidth(), size.GetHeight()), left, right, top, bottom);
            pdf.SharpWriter = SharpPdf.PdfWriter.GetInstance(sharp, pdf.Writer.Output);
            pdf.SharpWriter.PageEvent = new PdfDocument.PageEvents(pdf);
            sharp.Open();
            return sharp;
        }

        public Document Add(IBlockElement element)
        {
            Sharp.Document d = Open();
            d.Add(SharpElements.ToSharp(element, new Inherited(), d.PageSize.Width - left - right));
            // The page is made as soon as an element is laid out on it, even one that draws nothing (a
            // table of header cells only, as a report of no rows gives).
            pdf.SharpWriter.PageEmpty = false;
            return this;
        }

        public Document Add(AreaBreak areaBreak)
        {
            Open().NewPage();
            return this;
        }

        /// <summary>Writes the paragraph at x, y of the given page, aligned to that point.</summary>
        public Document ShowTextAligned(Paragraph p, float x, float y, int pageNumber, TextAlignment textAlign, VerticalAlignment vertAlign, float radAngle)
        {
            // With a document still being written, the text goes onto the current page's direct
            // content and pageNumber is ignored. iText 7 writes it on the page it is given.
            SharpPdf.PdfContentByte canvas = pdf.Stamper != null ? pdf.Stamper.GetOverContent(pageNumber) : Open() != null ? pdf.SharpWriter.DirectContent : null;
            Inherited props = p.Over(new Inherited());
            var phrase = (Sharp.Phrase)SharpElements.ToSharp(p, new Inherited(), 0);
            float size = props.FontSize ?? 12;
            // The vertical shift is an estimate from the font size, a third of it for MIDDLE and
            // all of it for TOP. For size 12, MIDDLE lowers y by 4 points. iText 7 places the text
            // by its laid-out height instead.
            if (vertAlign == VerticalAlignment.MIDDLE) y -= size / 3;
            else if (vertAlign == VerticalAlignment.TOP) y -= size;
            props.Alignment = textAlign;
            SharpPdf.ColumnText.ShowTextAligned(canvas, props.SharpAlignment(), phrase, x, y, (float)(radAngle * 180 / Math.PI));
            return this;
        }

        /// <summary>Finishes the PDF and lets go of its file, also when that fails; a second call does nothing.</summary>
        public void Close()
        {
            if (closed) return;
            closed = true;
            try
            {
                if (pdf.Stamper != null) pdf.Stamper.Close();
                else Open().Close();
            }
            finally { pdf.Writer.Output.Dispose(); }
        }

        public void Dispose() => Close();
    }

    /// <summary>Draws elements into a rectangle of a page (a header or footer band).</summary>
    public class Canvas
    {
        readonly SharpPdf.PdfContentByte content;
        readonly Rectangle area;
        public Canvas(iText.Kernel.Pdf.Canvas.PdfCanvas pdfCanvas, PdfDocument pdfDocument, Rectangle rootArea)
        {
            content = pdfCanvas.Content; area = rootArea;
        }

        public Canvas Add(IBlockElement element)
        {
            if (element is Table t)
            {
                SharpPdf.PdfPTable table = SharpElements.Table(t, new Inherited(), area.GetWidth());
                table.WriteSelectedRows(0, -1, area.GetX(), area.GetTop(), content);
            }
            else
            {
                var column = new SharpPdf.ColumnText(content);
                column.SetSimpleColumn(area.GetX(), area.GetY(), area.GetX() + area.GetWidth(), area.GetTop());
                column.AddElement(SharpElements.ToSharp(element, new Inherited(), area.GetWidth()));
                column.Go();
            }
            return this;
        }
    }

    /// <summary>Makes the served library's elements from the stand-in's.</summary>
    internal static class SharpElements
    {
        internal static Sharp.IElement ToSharp(object element, Inherited parent, float width)
        {
            switch (element)
            {
                case Paragraph p:
                    Inherited props = p.Over(parent);
                    var paragraph = new Sharp.Paragraph { Alignment = props.SharpAlignment() };
                    paragraph.Font = props.Font();
                    foreach (object part in p.Parts)
                        paragraph.Add(part is Text t ? new Sharp.Chunk(t.Content, t.Over(props).Font()) : new Sharp.Chunk((string)part, props.Font()));
                    return paragraph;
                case Image i:
                    Sharp.Image image = Sharp.Image.GetInstance(i.Data.Bytes);
                    if (i.AutoScaleWidth && width > 0) image.ScaleToFit(width, float.MaxValue);
                    return image;
                case Table t:
                    return Table(t, parent, width);
                default:
                    throw new NotSupportedException(element?.GetType().Name + " cannot be written.");
            }
        }

        internal static SharpPdf.PdfPTable Table(Table t, Inherited parent, float width)
        {
            Inherited props = t.Over(parent);
            var table = new SharpPdf.PdfPTable(t.Widths);
            if (t.Width.HasValue) { table.TotalWidth = t.Width.Value; table.LockedWidth = true; }
            else
            {
                table.WidthPercentage = t.WidthPercent ?? 100;
                if (width > 0) table.TotalWidth = width * table.WidthPercentage / 100;
            }
            float columnWidth = (t.Width ?? table.TotalWidth) / t.Widths.Length;
            int headerSpan = t.HeaderCells.Sum(c => c.Colspan);
            table.HeaderRows = (headerSpan + t.Widths.Length - 1) / t.Widths.Length;
            foreach (Cell c in t.HeaderCells.Concat(t.BodyCells)) table.AddCell(Cell(c, props, columnWidth * c.Colspan));
            table.CompleteRow();
            return table;
        }

        static SharpPdf.PdfPCell Cell(Cell c, Inherited parent, float width)
        {
            Inherited props = c.Over(parent);
            var cell = new SharpPdf.PdfPCell { Rowspan = c.Rowspan, Colspan = c.Colspan, HorizontalAlignment = props.SharpAlignment() };
            // The served library loses the whole table when a turned cell holds only blank text; turned
            // or not, blank text shows the same, so such a cell is left as it is.
            bool blank = c.Content.All(e => e is Paragraph p && p.Parts.All(x => string.IsNullOrWhiteSpace(x is Text t ? t.Content : (string)x)));
            if (c.RotationAngle.HasValue && !blank) cell.Rotation = (int)Math.Round(c.RotationAngle.Value / 90) * 90;
            foreach (IElement e in c.Content) cell.AddElement(ToSharp(e, props, width - 4));
            return cell;
        }
    }
}

namespace iText.Layout.Element
{
    public interface IElement { }
    public interface IBlockElement : IElement { }

    public class Text : ElementPropertyContainer<Text>, IElement
    {
        internal readonly string Content;
        public Text(string text) { Content = text ?? ""; }
    }

    public class Paragraph : ElementPropertyContainer<Paragraph>, IBlockElement
    {
        internal readonly List<object> Parts = new List<object>();
        public Paragraph() { }
        public Paragraph(string text) { Parts.Add(text ?? ""); }
        public Paragraph Add(string text) { Parts.Add(text ?? ""); return this; }
        public Paragraph Add(Text text) { Parts.Add(text); return this; }
    }

    public class Image : ElementPropertyContainer<Image>, IBlockElement
    {
        internal readonly ImageData Data;
        internal bool AutoScaleWidth;
        public Image(ImageData data) { Data = data; }
        public Image SetAutoScaleWidth(bool autoScale) { AutoScaleWidth = autoScale; return this; }
    }

    public class AreaBreak { }

    public class Cell : ElementPropertyContainer<Cell>
    {
        internal readonly int Rowspan, Colspan;
        internal readonly List<IElement> Content = new List<IElement>();
        public Cell() : this(1, 1) { }
        public Cell(int rowspan, int colspan) { Rowspan = rowspan; Colspan = colspan; }
        public Cell Add(IBlockElement element) { Content.Add(element); return this; }
        public Cell Add(Image image) { Content.Add(image); return this; }
        public Cell Add(string text) { Content.Add(new Paragraph(text)); return this; }
    }

    public class Table : ElementPropertyContainer<Table>, IBlockElement
    {
        internal readonly float[] Widths;
        internal float? WidthPercent, Width;
        internal readonly List<Cell> HeaderCells = new List<Cell>(), BodyCells = new List<Cell>();
        public Table(float[] columnWidths) { Widths = columnWidths; }
        public Table(int numColumns) { Widths = Enumerable.Repeat(1f, numColumns).ToArray(); }
        public Table SetWidthPercent(float percent) { WidthPercent = percent; return this; }
        public Table SetWidth(float width) { Width = width; return this; }
        public Table AddCell(Cell cell) { BodyCells.Add(cell); return this; }
        public Table AddCell(string content) => AddCell(new Cell().Add(content));
        public Table AddHeaderCell(Cell cell) { HeaderCells.Add(cell); return this; }
        public IRenderer CreateRendererSubTree() => new TableRenderer(this);
    }
}

namespace iText.Layout.Layout
{
    public class LayoutArea
    {
        readonly Rectangle bBox;
        public LayoutArea(int pageNumber, Rectangle bBox) { this.bBox = bBox; }
        public Rectangle GetBBox() => bBox;
    }

    public class LayoutContext
    {
        internal readonly LayoutArea Area;
        public LayoutContext(LayoutArea area) { Area = area; }
    }

    public class LayoutResult
    {
        readonly LayoutArea occupied;
        internal LayoutResult(LayoutArea occupied) { this.occupied = occupied; }
        public LayoutArea GetOccupiedArea() => occupied;
    }
}

namespace iText.Layout.Renderer
{
    public interface IRenderer { }

    public class DocumentRenderer : IRenderer
    {
        internal DocumentRenderer(Document document) { }
    }

    /// <summary>Measures a table: the height the served library gives it in the area's width.</summary>
    public class TableRenderer : IRenderer
    {
        readonly Table table;
        IRenderer parent;
        public TableRenderer(Table table) { this.table = table; }
        public IRenderer SetParent(IRenderer parent) { this.parent = parent; return this; }
        /// <summary>
        /// The parent is never read, so the table is measured with iText defaults rather than the
        /// properties of the document it will go in. The full height is always returned, even past
        /// the area's bottom, where iText 7 would report a partial or failed layout.
        /// </summary>
        public LayoutResult Layout(LayoutContext layoutContext)
        {
            Rectangle box = layoutContext.Area.GetBBox();
            float height = SharpElements.Table(table, new Inherited(), box.GetWidth()).TotalHeight;
            // The occupied area is placed at the box's top and runs down by the measured height.
            // For a top of 800 and a height of 50, it starts at y 750.
            return new LayoutResult(new LayoutArea(0, new Rectangle(box.GetX(), box.GetTop() - height, table.Width ?? box.GetWidth(), height)));
        }
    }
}
