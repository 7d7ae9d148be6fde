// Stand-in for the outside library Microsoft.VisualBasic.PowerPacks (the line and rectangle shapes),
// which no registry serves: only what the project calls. A ShapeContainer is a control docked in its
// parent that paints its shapes on the parent's background; it keeps itself behind the parent's other
// controls, so they stay visible and take the clicks.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public enum BackStyle { Transparent, Opaque }

    /// <summary>
    /// Shapes in this stub only paint and raise no click or mouse events, whereas PowerPacks shapes
    /// take clicks themselves.
    /// </summary>
    public abstract class Shape
    {
        private bool visible = true;
        private Color borderColor = SystemColors.WindowText;
        private int borderWidth = 1;

        public string Name { get; set; }
        public ShapeContainer Parent { get; internal set; }

        public bool Visible
        {
            get { return visible; }
            set { visible = value; Changed(); }
        }

        public Color BorderColor
        {
            get { return borderColor; }
            set { borderColor = value; Changed(); }
        }

        public int BorderWidth
        {
            get { return borderWidth; }
            set { borderWidth = value; Changed(); }
        }

        protected void Changed()
        {
            if (Parent != null) Parent.Invalidate();
        }

        internal abstract void Paint(Graphics g);
    }

    public class LineShape : Shape
    {
        private int x1, y1, x2, y2;

        public int X1 { get { return x1; } set { x1 = value; Changed(); } }
        public int Y1 { get { return y1; } set { y1 = value; Changed(); } }
        public int X2 { get { return x2; } set { x2 = value; Changed(); } }
        public int Y2 { get { return y2; } set { y2 = value; Changed(); } }

        internal override void Paint(Graphics g)
        {
            using (var pen = new Pen(BorderColor, BorderWidth))
                g.DrawLine(pen, x1, y1, x2, y2);
        }
    }

    public abstract class SimpleShape : Shape
    {
        private Point location;
        private Size size;
        private Color backColor = SystemColors.Control;
        private BackStyle backStyle = BackStyle.Transparent;

        public Point Location { get { return location; } set { location = value; Changed(); } }
        public Size Size { get { return size; } set { size = value; Changed(); } }
        public Color BackColor { get { return backColor; } set { backColor = value; Changed(); } }
        public BackStyle BackStyle { get { return backStyle; } set { backStyle = value; Changed(); } }
        /// <summary>Kept as set; the fill pattern that would use it is never chosen by the callers.</summary>
        public Color FillColor { get; set; }
        /// <summary>
        /// This is kept as set and never read. The stub has no BackgroundImage, which is what this
        /// setting lays out in PowerPacks.
        /// </summary>
        public ImageLayout BackgroundImageLayout { get; set; }

        protected Rectangle Bounds { get { return new Rectangle(location, size); } }
    }

    public class RectangleShape : SimpleShape
    {
        internal override void Paint(Graphics g)
        {
            if (BackStyle == BackStyle.Opaque)
                using (var brush = new SolidBrush(BackColor))
                    g.FillRectangle(brush, Bounds);
            if (BorderWidth > 0)
                using (var pen = new Pen(BorderColor, BorderWidth))
                    g.DrawRectangle(pen, Bounds);
        }
    }

    public class ShapeCollection
    {
        private readonly ShapeContainer owner;
        private readonly List<Shape> items = new List<Shape>();

        internal ShapeCollection(ShapeContainer owner) { this.owner = owner; }

        internal IEnumerable<Shape> Items { get { return items; } }

        public void AddRange(Shape[] shapes)
        {
            foreach (var shape in shapes)
            {
                shape.Parent = owner;
                items.Add(shape);
            }
            owner.Invalidate();
        }
    }

    public class ShapeContainer : Control
    {
        public ShapeContainer()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.ResizeRedraw, true);
            BackColor = Color.Transparent;
            Dock = DockStyle.Fill;
            Shapes = new ShapeCollection(this);
        }

        public ShapeCollection Shapes { get; private set; }

        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            if (Parent == null) return;
            Parent.ControlAdded += (s, a) => SendToBack();
            SendToBack();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (var shape in Shapes.Items)
                if (shape.Visible) shape.Paint(e.Graphics);
        }
    }
}
