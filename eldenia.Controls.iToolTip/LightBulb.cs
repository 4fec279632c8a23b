/*
 * A control that draws a bitmap at its top-left corner on a transparent background and keeps its
 * own size equal to that bitmap.
 */
namespace eldenia.Controls.iToolTip
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;

    public class LightBulb : Control
    {
        private System.Drawing.Bitmap lightbulb;

        public LightBulb()
        {
            lightbulb = Resources.lightbulb;
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            BackColor = System.Drawing.Color.Transparent;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            e.Graphics.DrawImageUnscaled(lightbulb, 0, 0);
        }

        protected override void OnSizeChanged(EventArgs e)
        {
            // Setting Size raises this method again, and the second time the sizes match, so the
            // recursion stops there. Any resize by a caller is undone.
            if (!Size.Equals(lightbulb.Size)) Size = lightbulb.Size;
            base.OnSizeChanged(e);
        }

        [Description("Changes the image to display.")]
        public System.Drawing.Bitmap Lightbulb
        {
            get { return lightbulb; }
            set { lightbulb = value; OnSizeChanged(EventArgs.Empty); }
        }
    }
}
