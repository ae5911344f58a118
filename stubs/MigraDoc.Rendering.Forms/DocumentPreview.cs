// Stand-in for MigraDoc's WinForms preview (MigraDoc.Rendering.Forms.DocumentPreview, only in PDFsharp's Windows GDI build): pages through the document and shows each page's place plainly.
using System;
using System.Drawing;
using System.Windows.Forms;
using Document = MigraDoc.DocumentObjectModel.Document;

namespace MigraDoc.Rendering.Forms
{
    public enum Zoom
    {
        OriginalSize,
        FullPage,
        BestFit,
        Percent25,
        Percent50,
        Percent75,
        Percent100,
        Percent150,
        Percent200,
        Percent400
    }

    /// <summary>Lays the document out into pages (MigraDoc's DocumentRenderer) and shows the current
    /// page as a blank sheet of PageSize at the zoom chosen, with its number; the page content itself
    /// is not drawn.</summary>
    public class DocumentPreview : UserControl
    {
        private Document document;
        private int page;
        private Zoom zoom = Zoom.BestFit;

        public event EventHandler PageChanged;
        public event EventHandler ZoomChanged;

        public DocumentPreview()
        {
            DoubleBuffered = true;
        }

        public string Ddl { get; set; }
        public Color DesktopColor { get => BackColor; set => BackColor = value; }
        public Color PageColor { get; set; } = Color.White;
        public Size PageSize { get; set; } = new Size(595, 842);
        public int ZoomPercent { get; set; } = 100;
        public int PageCount { get; private set; }

        public Document Document
        {
            get => document;
            set
            {
                document = value;
                PageCount = 0;
                if (value != null)
                {
                    var renderer = new DocumentRenderer(value);
                    renderer.PrepareDocument();
                    PageCount = renderer.FormattedDocument.PageCount;
                }
                Page = PageCount > 0 ? 1 : 0;
                Invalidate();
            }
        }

        public int Page
        {
            get => page;
            set
            {
                if (page == value)
                    return;
                page = value;
                PageChanged?.Invoke(this, EventArgs.Empty);
                Invalidate();
            }
        }

        public Zoom Zoom
        {
            get => zoom;
            set
            {
                zoom = value;
                ZoomChanged?.Invoke(this, EventArgs.Empty);
                Invalidate();
            }
        }

        public void NextPage()
        {
            if (page < PageCount)
                Page = page + 1;
        }

        public void PrevPage()
        {
            if (page > 1)
                Page = page - 1;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (PageCount == 0)
                return;
            float scale;
            if (zoom == Zoom.BestFit)
                scale = (ClientSize.Width - 20f) / PageSize.Width;
            else if (zoom == Zoom.FullPage)
                scale = Math.Min((ClientSize.Width - 20f) / PageSize.Width, (ClientSize.Height - 20f) / PageSize.Height);
            else if (zoom == Zoom.OriginalSize)
                scale = 1f;
            else
                scale = int.Parse(zoom.ToString().Substring("Percent".Length)) / 100f;
            var sheet = new RectangleF(10, 10, PageSize.Width * scale, PageSize.Height * scale);
            using (var brush = new SolidBrush(PageColor))
                e.Graphics.FillRectangle(brush, sheet);
            e.Graphics.DrawRectangle(Pens.Gray, sheet.X, sheet.Y, sheet.Width, sheet.Height);
            TextRenderer.DrawText(e.Graphics, $"Page {page} of {PageCount}", Font, Point.Round(new PointF(sheet.X + 10, sheet.Y + 10)), ForeColor);
        }
    }
}
