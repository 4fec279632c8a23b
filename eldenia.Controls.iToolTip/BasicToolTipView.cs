/*
 * A borderless, top-most form that shows a speech-bubble tooltip above a control in one of three
 * states: a loading image with text, an error image with an exception message, or word-wrapped
 * result text. Each Draw* call stores the shown object. Draw then resizes the form around its
 * bottom-centre point and invalidates the panel. The panel's Paint handler draws the bubble
 * through DrawToolTipEventArgs, or hands painting to DrawToolTipView. ShowToolTip places the form
 * and, for the Fade, Slide and SlideFade effects, sets per-frame steps that effectTimer_Tick
 * applies until the frame count runs out. The form's background colour is also its transparency
 * key, so only the painted bubble is seen.
 */
namespace eldenia.Controls.iToolTip
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Drawing.Drawing2D;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    public class BasicToolTipView : Form, IToolTipView
    {
        /// <summary>
        /// Show animations: Appear shows at once, Fade raises opacity from zero, Slide moves down
        /// from above the screen's top edge, and SlideFade does both together.
        /// </summary>
        public enum Effect
        {
            Appear,
            Fade,
            Slide,
            SlideFade
        }
        private const int SW_SHOWNOACTIVATE = 4;
        private const int HWND_TOPMOST = -1;
        private const uint SWP_NOACTIVATE = 0x0010;
        /// <summary>
        /// Timer interval in milliseconds; ShowEffectTime is divided by it to get the frame count,
        /// e.g. 260 ms gives 20 frames.
        /// </summary>
        private const int MS_PER_FRAME = 13;

        [DllImport("user32.dll")]
        private static extern bool SetWindowPos(int hWnd, int hWndInsertAfter, int X, int Y, int cx, int cy, uint uFlags);

        [DllImport("user32.dll")]
        private static extern bool ShowWindow(IntPtr hWnd, int nCmdShow);

        /// <summary>
        /// Animation ticks still to run; HideToolTip only stops the timer while this is above zero.
        /// </summary>
        private int frames;
        /// <summary>
        /// Opacity added on each tick, set to 1/frames by a fade so the form reaches full opacity
        /// on the last tick.
        /// </summary>
        private double faderate;
        private int sliderate;
        /// <summary>
        /// Remainder of the slide distance after dividing by the frames, added once on the first
        /// tick so the slide ends exactly at the target Top.
        /// </summary>
        private int slideremain;
        /// <summary>
        /// Wrap width in pixels for plain tooltip text, exposed as ToolTipWidth.
        /// </summary>
        private int ttw;

        private Color gradientColorOne;
        private Color gradientColorTwo;
        private Color color;
        private Color exceptionColor;
        private Color loadColor;

        private Bitmap errorImage;
        private Bitmap loadImage;

        private Effect showEffect;
        private System.Windows.Forms.Timer effectTimer;
        private int showEffectTime;
        private DrawMode drawMode;
        /// <summary>
        /// The object last drawn (text, result or exception), passed on to the measure and paint
        /// handlers.
        /// </summary>
        private object toolTip;

        private PictureBox loadimg;
        private Panel panel;

        public event DrawToolTipEventHandler DrawToolTipView;

        public event MeasureToolTipEventHandler MeasureToolTipView;

        private System.ComponentModel.IContainer components = null;

        public BasicToolTipView()
        {
            showEffectTime = 0;
            effectTimer = new System.Windows.Forms.Timer();
            effectTimer.Interval = MS_PER_FRAME;
            effectTimer.Tick += new EventHandler(effectTimer_Tick);
            showEffect = Effect.Appear;
            ttw = 120;
            drawMode = DrawMode.Normal;
            exceptionColor = Color.Red;
            loadColor = Color.Black;
            errorImage = Resources.error;
            gradientColorOne = Color.LightYellow;
            gradientColorTwo = Color.Orange;
            loadImage = Resources.default_load;
            
            InitializeComponent();
            // The form paints its own background. Because BackColor, the panel colour and
            // TransparencyKey are all the same colour, everything outside the bubble path shows
            // through.
            SetStyle(ControlStyles.UserPaint | ControlStyles.SupportsTransparentBackColor | ControlStyles.AllPaintingInWmPaint, true);
            BackColor = SystemColors.Control;
            panel.BackColor = SystemColors.Control;
            TransparencyKey = SystemColors.Control;

            // fix for a bug that lets the tooltip flash on first usage.
            Show();
            Hide();
        }

        /// <summary>
        /// The load image must be assigned before Draw, which sizes loadimg from loadimg.Image.
        /// </summary>
        public void DrawLoading(string text)
        {
            toolTip = text;
            loadimg.Image = loadImage;
            Draw(true, text, loadColor);
        }

        public void DrawToolTip(object tooltip)
        {
            toolTip = tooltip;
            // Plain result: no image, the object's ToString text in the form's ForeColor, wrapped
            // at ToolTipWidth.
            Draw(false, tooltip.ToString(), ForeColor);
        }

        public void DrawException(Exception exception)
        {
            toolTip = exception;
            loadimg.Image = errorImage;
            Draw(true, exception.Message, exceptionColor);
        }

        public void ShowToolTip(Point p, Size sz)
        {
            // position the tooltip
            Location = new Point(p.X + sz.Width / 2 - Width / 2, p.Y - Height);

            if (Environment.OSVersion.Platform != PlatformID.Win32NT)
            {
                // Mono has no user32: ShowWithoutActivation keeps the focus, BringToFront raises it.
                Show();
                BringToFront();
            }
            else
            {
                // overlap the tooltip to a control without setting it to foreground.
                ShowWindow(Handle, SW_SHOWNOACTIVATE);
                SetWindowPos(Handle.ToInt32(), HWND_TOPMOST, Left, Top, Width, Height, SWP_NOACTIVATE);
            }

            if(showEffect != Effect.Appear)
            {
                // A ShowEffectTime under one frame (less than 13 ms) gives zero frames, so the
                // tooltip stays shown without animation.
                frames = showEffectTime / MS_PER_FRAME;
                if (frames <= 0) return;

                if (showEffect == Effect.Fade || showEffect == Effect.SlideFade)
                {
                    // Starts invisible; e.g. 20 frames add 0.05 opacity per tick.
                    Opacity = 0;
                    faderate = 1.0 / frames;
                }

                if (showEffect == Effect.Slide || showEffect == Effect.SlideFade)
                {
                    // The distance from above the screen to the target Top is Top + Height, spread
                    // over the frames. Top 487, Height 40 and 20 frames give 26 per tick with 7
                    // left over: 33 on the first tick, then 26 nineteen times, 527 in all, ending
                    // at Top 487.
                    sliderate = (Top + Height) / frames;
                    slideremain = (Top + Height) % frames;
                    // Starts with the bottom edge at the top of the screen, fully out of view.
                    Location = new Point(Left, -Height);
                }
                effectTimer.Start();
            }
        }

        /// <summary>
        /// Lets Show() display the form without activating it, so the control under the mouse keeps
        /// focus.
        /// </summary>
        protected override bool ShowWithoutActivation
        {
            get { return true; }
        }

        public void HideToolTip()
        {
            // Stops a running animation so a later tick can't move or fade the hidden form.
            if (frames > 0) effectTimer.Stop();
            Hide();
        }

        /// <summary>
        /// Sets the duration in milliseconds and the effect, and returns this so the call can be
        /// chained where the view is created.
        /// </summary>
        public BasicToolTipView Animation(Effect effect, int duration)
        {
            ShowEffectTime = duration;
            ShowEffect = effect;
            return this;
        }

        private void effectTimer_Tick(object sender, EventArgs e)
        {
            // The new Top is computed first and applied as a vertical offset, so Left is never
            // changed by the animation.
            int h = Top;
            if (slideremain > 0) { h += slideremain; slideremain = 0; }
            h += sliderate;
            Location += new Size(0, h - Top);
            Opacity += faderate;
            // After the last frame, frames is zero, which HideToolTip checks.
            if (--frames == 0) effectTimer.Stop();
        }

        private void Draw(bool visible, string text, Color c)
        {
            Text = text;
            color = c;

            Size sz;
            // Only OwnerDrawVariable with a MeasureToolTipView handler lets the caller choose the
            // size. The handler receives the current height and width and sets the wanted ones in
            // the args.
            if (drawMode == DrawMode.OwnerDrawVariable && MeasureToolTipView != null)
            {
                MeasureToolTipEventArgs args = new MeasureToolTipEventArgs(Font, toolTip, Height, Width);
                MeasureToolTipView(this, args);
                sz = new Size(args.Width, args.Height) - Size;
            }
            else if(visible)
            {
                Size textsize = TextRenderer.MeasureText(text, Font);
                // Image layout: the width is the error image width plus the text width plus 12 px
                // of margins; the height is 16 px of margins and pointer plus the taller of text
                // and image.
                sz = new Size(errorImage.Width + textsize.Width + 12, 16 + Math.Max(textsize.Height, errorImage.Height)) - Size;
                // The PictureBox takes the size of the current image, which is why the Draw*
                // callers set loadimg.Image first.
                loadimg.Size = loadimg.Image.Size;
            }
            else
            {
                // Text layout: wraps at ToolTipWidth, then adds 8 px horizontally and 16 px
                // vertically for the margins and the pointer strip.
                sz = TextRenderer.MeasureText(text, Font, new Size(ttw, 0), TextFormatFlags.WordBreak) + new Size(8, 16) - Size;
            }

            // sz is the change from the current size, so zero means nothing to do. From 56 x 56 to
            // 120 x 40 gives sz (64, -16): Left moves 32 left and Top 16 down, which keeps the
            // bottom centre fixed.
            if (!(sz.Width == 0 && sz.Height == 0))
            {
                // Grows half to each side and upward, so the pointer stays centred above the
                // control. Size and place change in one step: growing first would cover the
                // pointer for a moment, and Mono then raises MouseLeave.
                Bounds = new Rectangle(Left - sz.Width / 2, Top - sz.Height, Width + sz.Width, Height + sz.Height);
            }

            // Visibility of the image also picks the text layout in panel_Paint.
            loadimg.Visible = visible;
            // The panel fills the form and its Paint handler draws everything, so the panel is
            // what gets invalidated.
            panel.Invalidate();
        }

        public DrawMode DrawMode
        {
            get { return drawMode; }
            set { drawMode = value; }
        }

        public Color GradientColorOne
        {
            get { return gradientColorOne; }
            set { gradientColorOne = value; }
        }

        public Color GradientColorTwo
        {
            get { return gradientColorTwo; }
            set { gradientColorTwo = value; }
        }

        public int ShowEffectTime
        {
            get { return showEffectTime; }
            set { showEffectTime = value; }
        }

        public Effect ShowEffect
        {
            get { return showEffect; }
            set { showEffect = value; }
        }

        public int ToolTipWidth
        {
            get { return ttw; }
            set { ttw = value; }
        }

        public Color LoadColor
        {
            get { return loadColor; }
            set { loadColor = value; }
        }

        public Color ExceptionColor
        {
            get { return exceptionColor; }
            set { exceptionColor = value; }
        }

        [Description("This image will be shown on asynchronous requests.")]
        public Bitmap LoadImage
        {
            get { return loadImage; }
            set { loadImage = value; }
        }

        [Description("This image will be shown on errors during the execution.")]
        public Bitmap ErrorImage
        {
            get { return errorImage; }
            set { errorImage = value; }
        }

        private void panel_Paint(object sender, PaintEventArgs e)
        {
            // Bounds cover the whole form from the origin; the panel fills the form, so panel and
            // form coordinates coincide.
            DrawToolTipEventArgs a = new DrawToolTipEventArgs(e.Graphics, Font, new Rectangle(Point.Empty, Size), color, gradientColorOne, gradientColorTwo, toolTip);
            // Any mode other than Normal hands painting to the handler, so OwnerDrawFixed keeps
            // the built-in sizing but uses custom drawing.
            if (drawMode != DrawMode.Normal && DrawToolTipView != null)
            {
                DrawToolTipView(this, a);
            }
            else
            {
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit;
                e.Graphics.SmoothingMode = SmoothingMode.HighQuality;
                
                a.DrawBackground();
                if (loadimg.Visible)
                {
                    // Text sits 4 px right of the image and is vertically centred in the body
                    // above the 16 px bottom band.
                    TextRenderer.DrawText(e.Graphics, Text, Font, new Rectangle(loadimg.Right + 4, 4, Width - loadimg.Right - 12, Height - 16), color, TextFormatFlags.VerticalCenter);
                }
                else
                {
                    // Centred, wrapped text inside 4 px margins, matching the 8 x 16 padding added
                    // in Draw.
                    TextRenderer.DrawText(e.Graphics, Text, Font, new Rectangle(4, 4, Width - 8, Height - 16), color, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
                }
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(BasicToolTipView));
            loadimg = new PictureBox();
            panel = new Panel();
            ((System.ComponentModel.ISupportInitialize)loadimg).BeginInit();
            panel.SuspendLayout();
            SuspendLayout();
            // 
            // loadimg
            // 
            loadimg.BackColor = Color.Transparent;
            loadimg.Location = new Point(4, 4);
            loadimg.Name = "loadimg";
            loadimg.Size = new Size(48, 48);
            loadimg.SizeMode = PictureBoxSizeMode.CenterImage;
            loadimg.TabIndex = 0;
            loadimg.TabStop = false;
            // 
            // panel
            // 
            panel.Controls.Add(loadimg);
            panel.Dock = DockStyle.Fill;
            panel.Location = new Point(0, 0);
            panel.Name = "panel";
            panel.Size = new Size(56, 56);
            panel.TabIndex = 1;
            panel.Paint += new PaintEventHandler(panel_Paint);
            // 
            // BasicToolTipView
            // 
            AutoScaleDimensions = new SizeF(6F, 13F);
            AutoScaleMode = AutoScaleMode.Font;
            BackColor = SystemColors.MenuHighlight;
            ClientSize = new Size(56, 56);
            Controls.Add(panel);
            DoubleBuffered = true;
            FormBorderStyle = FormBorderStyle.None;
            Icon = ((Icon)(resources.GetObject("$this.Icon")));
            Name = "BasicToolTipView";
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.Manual;
            Text = "BasicToolTipView";
            TopMost = true;
            ((System.ComponentModel.ISupportInitialize)loadimg).EndInit();
            panel.ResumeLayout(false);
            ResumeLayout(false);
        }
    }
}
