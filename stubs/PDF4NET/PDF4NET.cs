/*
 * Stand-in for the PDF4NET library (namespace O2S.Components.PDF4NET), which can't be had.
 * It holds only what TALDERA calls to archive the declaration as a PDF (fDAP.printToPDF):
 * a document that takes A4 pages, a page canvas that draws an image stretched over a
 * rectangle, Save and Dispose. The work is handed on to PDFsharp, so the file is really
 * written. Sizes are in PDF points (1/72 inch). No text is drawn, so no font resolver is set.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Pdf;

namespace O2S.Components.PDF4NET
{
    /// <summary>
    /// Page sizes, in points.
    /// </summary>
    public enum PDFPageSize
    {
        A4
    }

    /// <summary>
    /// A PDF document: pages are added with AddPage, then the whole is written by Save.
    /// </summary>
    public class PDFDocument : IDisposable
    {
        private PdfDocument _document = new PdfDocument();
        private List<PDFPage> _pages = new List<PDFPage>();

        /// <summary>
        /// The licence number of the library the caller was built against; kept, not checked.
        /// </summary>
        public string SerialNumber { get; set; }

        public PDFPage AddPage()
        {
            PDFPage page = new PDFPage(_document.AddPage());
            _pages.Add(page);
            return page;
        }

        public void Save(string fileName)
        {
            foreach (PDFPage page in _pages)
                page.Close();
            _document.Save(fileName);
        }

        public void Dispose()
        {
            foreach (PDFPage page in _pages)
                page.Close();
            if (_document != null)
                _document.Dispose();
            _document = null;
        }
    }

    /// <summary>
    /// One page of a PDFDocument, A4 portrait unless told otherwise.
    /// </summary>
    public class PDFPage
    {
        private readonly PdfPage _page;
        private PDFCanvas _canvas;

        internal PDFPage(PdfPage page)
        {
            _page = page;
            Size = PDFPageSize.A4;
        }

        public PDFPageSize Size
        {
            get { return PDFPageSize.A4; }
            set { _page.Size = PdfSharp.PageSize.A4; }
        }

        public double Width
        {
            get { return _page.Width.Point; }
        }

        public double Height
        {
            get { return _page.Height.Point; }
        }

        /// <summary>
        /// The drawing surface of the page, made on first use.
        /// </summary>
        public PDFCanvas Canvas
        {
            get
            {
                if (_canvas == null)
                    _canvas = new PDFCanvas(XGraphics.FromPdfPage(_page));
                return _canvas;
            }
        }

        internal void Close()
        {
            if (_canvas != null)
                _canvas.Close();
            _canvas = null;
        }
    }

    /// <summary>
    /// Draws on a page, in points from the top left corner.
    /// </summary>
    public class PDFCanvas
    {
        private XGraphics _graphics;

        internal PDFCanvas(XGraphics graphics)
        {
            _graphics = graphics;
        }

        /// <summary>
        /// Draws the image stretched over the rectangle. The image is copied, so the caller may
        /// dispose it (and delete its file) as soon as this returns.
        /// </summary>
        public void DrawImage(Image image, double x, double y, double width, double height)
        {
            MemoryStream stream = new MemoryStream();
            image.Save(stream, ImageFormat.Png);
            stream.Position = 0;
            using (XImage ximage = XImage.FromStream(stream))
            {
                _graphics.DrawImage(ximage, x, y, width, height);
            }
        }

        internal void Close()
        {
            if (_graphics != null)
                _graphics.Dispose();
            _graphics = null;
        }
    }
}
