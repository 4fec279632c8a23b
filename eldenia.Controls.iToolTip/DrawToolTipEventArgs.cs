/*
 * Carries what a tooltip paint handler needs (graphics, font, bounds, colours and the shown
 * object) and can draw the default bubble background itself. BasicToolTipView builds one on every
 * paint and calls DrawBackground when it does the painting.
 */
namespace eldenia.Controls.iToolTip
{
    using System;
    using System.Drawing;
    using System.Drawing.Drawing2D;

    public class DrawToolTipEventArgs : EventArgs
    {
        private Graphics graphics;
        private Font font;
        private Rectangle rect;
        private Color foreColor;
        private Color gradientColorOne;
        private Color gradientColorTwo;
        private object toolTip;

        public DrawToolTipEventArgs(Graphics graphics, Font font, Rectangle rect, Color foreColor, Color gradientColorOne, Color gradientColorTwo, object toolTip)
        {
            this.gradientColorOne = gradientColorOne;
            this.gradientColorTwo = gradientColorTwo;
            this.graphics = graphics;
            this.font = font;
            this.rect = rect;
            this.foreColor = foreColor;
            this.toolTip = toolTip;
        }

        public Rectangle Bounds
        {
            get { return rect; }
        }

        public Font Font
        {
            get { return font; }
        }

        public Color ForeColor
        {
            get { return foreColor; }
        }

        public Color GradientColorOne
        {
            get { return gradientColorOne; }
        }

        public Color GradientColorTwo
        {
            get { return gradientColorTwo; }
        }

        public Graphics Graphics
        {
            get { return graphics; }
        }

        public object ToolTip
        {
            get { return toolTip; }
        }

        /// <summary>
        /// Draws a rounded box with an 8 px wide, 8 px tall pointer at the bottom centre. It is
        /// filled top to bottom from GradientColorOne to GradientColorTwo and outlined in steel
        /// blue; the method is virtual so a subclass can replace the shape.
        /// </summary>
        public virtual void DrawBackground()
        {
            LinearGradientBrush brush = new LinearGradientBrush(rect, gradientColorOne, gradientColorTwo, LinearGradientMode.Vertical);

            GraphicsPath path = new GraphicsPath();
            // The path runs clockwise from the top-right corner; the 8 px arcs give a 4 px corner
            // radius, and the right side ends 13 px above the bottom.
            path.AddArc(rect.Width - 9, 0, 8, 8, -90, 90);
            path.AddLine(rect.Width - 1, 4, rect.Width - 1, rect.Height - 13);
            path.AddArc(rect.Width - 9, rect.Height - 17, 8, 8, 0, 90);

            // The box's bottom edge is 9 px above the bottom of the bounds, and the pointer tip is
            // on the last pixel row. For width 120 the pointer base runs from x 56 to 64 with the
            // tip at 60.
            Point[] points = new Point[] {
                new Point(rect.Width - 5, rect.Height - 9),
                new Point(rect.Width / 2 + 4, rect.Height - 9),
                new Point(rect.Width / 2, rect.Height - 1),
                new Point(rect.Width / 2 - 4, rect.Height - 9),
                new Point(4, rect.Height - 9)
            };
            path.AddLines(points);

            // The bottom-left corner, left side, top-left corner and top edge close the outline
            // back at its start.
            path.AddArc(0, rect.Height - 17, 8, 8, 90, 90);
            path.AddLine(0, rect.Height - 13, 0, 4);
            path.AddArc(0, 0, 8, 8, 180, 90);
            path.AddLine(4, 0, rect.Width - 5, 0);
            
            graphics.FillPath(brush, path);
            graphics.DrawPath(Pens.SteelBlue, path);
        }
    }
}
