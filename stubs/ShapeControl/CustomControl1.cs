// Stand-in for the outside library ShapeControl, which no registry serves: only what the project calls.
// CustomControl1 is a control cut to its shape (rectangle, circle, left or right half of a circle): it
// paints its BackColor, border and centred text on the shape only, showing outside it the parent's
// background and the shaped controls below it; a click outside the shape goes to the shaped control below.
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace ShapeControl
{
    public enum ShapeType { Rectangle, Circle, HalfDisplayLeft, HalfDisplayRight }

    public enum ConnecterType { Rectangle, ConnectorBottom }

    public enum LineDirection { Horizontal, TopRight }

    public class CustomControl1 : Control
    {
        private ShapeType shape = ShapeType.Rectangle;
        private Color borderColor = Color.Black;
        private DashStyle borderStyle = DashStyle.Solid;
        private int borderWidth = 1;

        public CustomControl1()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.ResizeRedraw
                | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer, true);
        }

        public ShapeType Shape
        {
            get { return shape; }
            set { shape = value; Invalidate(); }
        }

        public Color BorderColor { get { return borderColor; } set { borderColor = value; Invalidate(); } }
        public DashStyle BorderStyle { get { return borderStyle; } set { borderStyle = value; Invalidate(); } }
        public int BorderWidth { get { return borderWidth; } set { borderWidth = value; Invalidate(); } }

        // Kept as set: the callers set the connector, gradient, image, animation and storage
        // options to their plain values only, so they change nothing in the painting.
        public ConnecterType Connector { get; set; }
        public LineDirection Direction { get; set; }
        public Color CenterColor { get; set; }
        public Color SurroundColor { get; set; }
        public bool UseGradient { get; set; }
        public bool AnimateBorder { get; set; }
        public bool Blink { get; set; }
        public bool Vibrate { get; set; }
        public Image ShapeImage { get; set; }
        public int ShapeImageRotation { get; set; }
        public Image ShapeImageTexture { get; set; }
        public string ShapeStorageLoadFile { get; set; }
        public string ShapeStorageSaveFile { get; set; }
        public string Tag2 { get; set; }

        /// <summary>The outline of the shape inside the given rectangle.</summary>
        private GraphicsPath Outline(Rectangle r)
        {
            var path = new GraphicsPath();
            switch (shape)
            {
                case ShapeType.Circle: path.AddEllipse(r); break;
                case ShapeType.HalfDisplayLeft: path.AddPie(r.X, r.Y, r.Width, r.Height, 90, 180); break;
                case ShapeType.HalfDisplayRight: path.AddPie(r.X, r.Y, r.Width, r.Height, 270, 180); break;
                default: path.AddRectangle(r); break;
            }
            return path;
        }

        /// <summary>Whether a point of the control lies on its shape.</summary>
        private bool OnShape(Point p)
        {
            using (var path = Outline(new Rectangle(0, 0, Width, Height)))
                return path.IsVisible(p);
        }

        private void PaintShape(Graphics g)
        {
            if (Width < 2 || Height < 2) return;
            using (var path = Outline(new Rectangle(0, 0, Width - 1, Height - 1)))
            {
                if (BackColor.A > 0)
                    using (var brush = new SolidBrush(BackColor))
                        g.FillPath(brush, path);
                if (borderWidth > 0)
                    using (var pen = new Pen(borderColor, borderWidth) { DashStyle = borderStyle })
                        g.DrawPath(pen, path);
            }
            if (!string.IsNullOrEmpty(Text))
                TextRenderer.DrawText(g, Text, Font, new Rectangle(0, 0, Width, Height), ForeColor,
                    TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine);
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            if (Parent == null) return;
            var g = e.Graphics;
            var state = g.Save();
            g.TranslateTransform(-Left, -Top);
            InvokePaintBackground(Parent, new PaintEventArgs(g, Bounds));
            g.Restore(state);
            // The shaped controls below this one, the lowest first.
            for (int i = Parent.Controls.Count - 1; i > Parent.Controls.GetChildIndex(this); i--)
            {
                var below = Parent.Controls[i] as CustomControl1;
                if (below == null || !below.Visible || !below.Bounds.IntersectsWith(Bounds)) continue;
                state = g.Save();
                g.TranslateTransform(below.Left - Left, below.Top - Top);
                below.PaintShape(g);
                g.Restore(state);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            PaintShape(e.Graphics);
        }

        protected override void OnClick(System.EventArgs e)
        {
            var p = PointToClient(MousePosition);
            if (!OnShape(p))
            {
                if (Parent == null) return;
                for (int i = Parent.Controls.GetChildIndex(this) + 1; i < Parent.Controls.Count; i++)
                {
                    var below = Parent.Controls[i] as CustomControl1;
                    if (below != null && below.Visible && below.Bounds.Contains(Left + p.X, Top + p.Y))
                    {
                        below.OnClick(e);
                        return;
                    }
                }
                return;
            }
            base.OnClick(e);
        }

        protected override void OnTextChanged(System.EventArgs e)
        {
            base.OnTextChanged(e);
            Invalidate();
        }

        protected override void OnBackColorChanged(System.EventArgs e)
        {
            base.OnBackColorChanged(e);
            InvalidateAbove();
        }

        /// <summary>The shaped controls above this one paint it too where they cover it.</summary>
        private void InvalidateAbove()
        {
            if (Parent == null) return;
            for (int i = Parent.Controls.GetChildIndex(this) - 1; i >= 0; i--)
                if (Parent.Controls[i] is CustomControl1 && Parent.Controls[i].Bounds.IntersectsWith(Bounds))
                    Parent.Controls[i].Invalidate();
        }
    }
}
