/*
 * Carries a font and a tooltip object to handlers of MeasureToolTipEventHandler, with Width and
 * Height as the only writable values, so a handler can hand a size back to whatever raises the
 * event and then reads these properties.
 */
namespace eldenia.Controls.iToolTip
{
    using System;
    using System.Drawing;

    public delegate void MeasureToolTipEventHandler(object sender, MeasureToolTipEventArgs e);

    /// <summary>
    /// Data for measuring one owner-drawn balloon: a handler sets Width and Height.
    /// </summary>
    public class MeasureToolTipEventArgs : EventArgs
    {
        private Font font;
        private object toolTip;
        private int height;
        private int width;

        /// <summary>
        /// The argument order is height before width, the reverse of Size(width, height); both are
        /// starting sizes that a handler may overwrite.
        /// </summary>
        public MeasureToolTipEventArgs(Font font, object toolTip, int height, int width)
        {
            this.font = font;
            this.toolTip = toolTip;
            this.height = height;
            this.width = width;
        }

        public Font Font
        {
            get { return font; }
        }

        public object ToolTip
        {
            get { return toolTip; }
        }

        public int Height
        {
            get { return height; }
            set { height = value; }
        }

        public int Width
        {
            get { return width; }
            set { width = value; }
        }
    }
}
