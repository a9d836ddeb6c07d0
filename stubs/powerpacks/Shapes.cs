// Stand-in for Microsoft.VisualBasic.PowerPacks: ShapeContainer draws the line shapes it holds and scales them with itself.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Drawing;
using System.Windows.Forms;

namespace Microsoft.VisualBasic.PowerPacks
{
    public abstract class Shape
    {
        public string Name { get; set; }
        public Color BorderColor { get; set; } = SystemColors.WindowText;
        internal abstract void Draw(Graphics g);
    }

    public class LineShape : Shape
    {
        public int X1 { get; set; }
        public int Y1 { get; set; }
        public int X2 { get; set; }
        public int Y2 { get; set; }

        internal override void Draw(Graphics g)
        {
            using (var pen = new Pen(BorderColor)) g.DrawLine(pen, X1, Y1, X2, Y2);
        }
    }

    public class ShapeContainer : UserControl
    {
        public List<Shape> Shapes { get; } = new List<Shape>();

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            foreach (var shape in Shapes) shape.Draw(e.Graphics);
        }

        // The form's auto-scaling (by font or DPI) moves the controls; the lines move with them.
        protected override void ScaleControl(SizeF factor, BoundsSpecified specified)
        {
            base.ScaleControl(factor, specified);
            if ((specified & BoundsSpecified.Size) == 0) return;  // a move alone leaves the drawing as it is
            foreach (var line in Shapes.OfType<LineShape>())
            {
                line.X1 = (int)Math.Round(line.X1 * factor.Width);
                line.X2 = (int)Math.Round(line.X2 * factor.Width);
                line.Y1 = (int)Math.Round(line.Y1 * factor.Height);
                line.Y2 = (int)Math.Round(line.Y2 * factor.Height);
            }
        }
    }
}
