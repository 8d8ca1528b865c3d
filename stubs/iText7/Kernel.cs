// Stand-in for iText 7's kernel and IO (namespaces iText.Kernel.*, iText.IO.*), which no registry
// serves: only the members 003_HD35APS (TableHeader.vb) calls. The PDF itself is written by the served
// iTextSharp.LGPLv2.Core: a new document through its PdfWriter, a finished one re-opened through its
// PdfReader and PdfStamper; END_PAGE handlers run from its page events.
using System;
using System.Collections.Generic;
using System.IO;
using iText.Kernel.Events;
using iText.Kernel.Geom;
using Sharp = iTextSharp.text;
using SharpPdf = iTextSharp.text.pdf;

namespace iText.IO.Source
{
    /// <summary>An in-memory output, used for the throwaway documents that only measure.</summary>
    public class ByteBufferOutputStream : MemoryStream { }
}

namespace iText.IO.Util
{
    /// <summary>Splits a string at any of the delimiter characters, skipping empty tokens.</summary>
    public class StringTokenizer
    {
        readonly string[] tokens;
        int next;
        public StringTokenizer(string text, string delimiters)
        {
            tokens = (text ?? "").Split(delimiters.ToCharArray(), StringSplitOptions.RemoveEmptyEntries);
        }
        public bool HasMoreTokens() => next < tokens.Length;
        public string NextToken()
        {
            if (next >= tokens.Length) throw new InvalidOperationException("No more tokens.");
            return tokens[next++];
        }
    }
}

namespace iText.IO.Image
{
    public class ImageData
    {
        internal readonly byte[] Bytes;
        internal ImageData(byte[] bytes) { Bytes = bytes; }
    }

    public static class ImageDataFactory
    {
        /// <summary>Reads the image file; an unreadable format fails here, as it would when the image is made.</summary>
        public static ImageData Create(string filename)
        {
            var data = new ImageData(File.ReadAllBytes(filename));
            Sharp.Image.GetInstance(data.Bytes);
            return data;
        }
    }
}

namespace iText.Kernel.Geom
{
    /// <summary>A rectangle in points: x, y of the lower left corner, width and height.</summary>
    public class Rectangle
    {
        protected float x, y, width, height;
        public Rectangle(float x, float y, float width, float height) { this.x = x; this.y = y; this.width = width; this.height = height; }
        public float GetX() => x;
        public float GetY() => y;
        public float GetWidth() => width;
        public float GetHeight() => height;
        public float GetTop() => y + height;
    }

    public class PageSize : Rectangle
    {
        public static readonly PageSize A4 = new PageSize(595, 842);
        public PageSize(float width, float height) : base(0, 0, width, height) { }
    }
}

namespace iText.Kernel.Events
{
    public class Event
    {
        readonly string type;
        protected Event(string type) { this.type = type; }
        public string GetEventType() => type;
    }

    public interface IEventHandler
    {
        void HandleEvent(Event currentEvent);
    }

    public class PdfDocumentEvent : Event
    {
        public const string END_PAGE = "EndPdfPage";
        readonly iText.Kernel.Pdf.PdfDocument document;
        readonly iText.Kernel.Pdf.PdfPage page;
        public PdfDocumentEvent(string type, iText.Kernel.Pdf.PdfDocument document, iText.Kernel.Pdf.PdfPage page) : base(type)
        {
            this.document = document; this.page = page;
        }
        public iText.Kernel.Pdf.PdfDocument GetDocument() => document;
        public iText.Kernel.Pdf.PdfPage GetPage() => page;
    }
}

namespace iText.Kernel.Pdf
{
    public class PdfWriter
    {
        internal readonly Stream Output;
        public PdfWriter(string filename) { Output = new FileStream(filename, FileMode.Create, FileAccess.Write); }
        public PdfWriter(Stream output) { Output = output; }
    }

    public class PdfReader
    {
        internal readonly SharpPdf.PdfReader Reader;
        public PdfReader(string filename) { Reader = new SharpPdf.PdfReader(filename); }
    }

    /// <summary>A content stream of a page: here the layer under or over the page's content.</summary>
    public class PdfStream
    {
        internal readonly SharpPdf.PdfContentByte Content;
        internal PdfStream(SharpPdf.PdfContentByte content) { Content = content; }
    }

    public class PdfResources { }

    public class PdfPage
    {
        readonly SharpPdf.PdfContentByte under;
        readonly Rectangle size;
        internal PdfPage(SharpPdf.PdfContentByte under, Rectangle size) { this.under = under; this.size = size; }
        public PdfStream NewContentStreamBefore() => new PdfStream(under);
        public PdfResources GetResources() => new PdfResources();
        public Rectangle GetPageSize() => size;
    }

    /// <summary>A PDF being written (PdfWriter), or a finished one being changed (PdfReader and PdfWriter).</summary>
    public class PdfDocument
    {
        readonly Dictionary<string, List<IEventHandler>> handlers = new Dictionary<string, List<IEventHandler>>();
        internal readonly PdfWriter Writer;
        internal readonly SharpPdf.PdfStamper Stamper;
        internal SharpPdf.PdfWriter SharpWriter;
        internal PageSize DefaultPageSize = PageSize.A4;

        public PdfDocument(PdfWriter writer) { Writer = writer; }
        public PdfDocument(PdfReader reader, PdfWriter writer)
        {
            Writer = writer;
            Stamper = new SharpPdf.PdfStamper(reader.Reader, writer.Output);
        }

        public void AddEventHandler(string type, IEventHandler handler)
        {
            if (!handlers.TryGetValue(type, out var list)) handlers[type] = list = new List<IEventHandler>();
            list.Add(handler);
        }

        public int GetNumberOfPages() => Stamper != null ? Stamper.Reader.NumberOfPages : SharpWriter?.PageNumber ?? 0;
        public PageSize GetDefaultPageSize() => DefaultPageSize;

        internal void Fire(string type, PdfPage page)
        {
            if (handlers.TryGetValue(type, out var list))
                foreach (IEventHandler h in list) h.HandleEvent(new PdfDocumentEvent(type, this, page));
        }

        /// <summary>Hands the served writer's end of page on to the END_PAGE handlers.</summary>
        internal class PageEvents : SharpPdf.PdfPageEventHelper
        {
            readonly PdfDocument pdf;
            internal PageEvents(PdfDocument pdf) { this.pdf = pdf; }
            public override void OnEndPage(SharpPdf.PdfWriter writer, Sharp.Document document)
            {
                pdf.Fire(PdfDocumentEvent.END_PAGE, new PdfPage(writer.DirectContentUnder,
                    new Rectangle(0, 0, document.PageSize.Width, document.PageSize.Height)));
            }
        }
    }
}

namespace iText.Kernel.Pdf.Canvas
{
    public class PdfCanvas
    {
        internal readonly SharpPdf.PdfContentByte Content;
        public PdfCanvas(iText.Kernel.Pdf.PdfStream stream, iText.Kernel.Pdf.PdfResources resources, iText.Kernel.Pdf.PdfDocument document)
        {
            Content = stream.Content;
        }
    }
}
