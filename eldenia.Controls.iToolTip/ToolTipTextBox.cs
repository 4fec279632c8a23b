/*
 * Wraps a TextBox and a small lightbulb PictureBox docked to its right into one control, and
 * passes text, cue and line queries on to the inner text box. The constructor builds the child
 * controls first, then creates the tooltip and gives it a string provider and a BasicToolTipView.
 * Setting ToolTip binds the text to the icon. Height follows the inner box through OnSizeChanged
 * and textBox_SizeChanged. The cue and line queries go to the edit control's window handle through
 * SendMessage.
 */
namespace eldenia.Controls.iToolTip
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    /// <summary>
    /// Text box with a lightbulb help icon on its right that shows ToolTip through its own
    /// InternetToolTip.
    /// </summary>
    public class ToolTipTextBox : UserControl
    {
        [DllImport("user32.dll", EntryPoint = "SendMessageW")] private static extern IntPtr SendMessage(IntPtr hWnd, int msg, IntPtr wp, IntPtr lp);
        /// <summary>
        /// Edit control messages used by LineCount, LineIndex and LineLength; each answer comes
        /// back as the SendMessage return value.
        /// </summary>
        private const int EM_LINECOUNT = 0xba;
        private const int EM_LINEINDEX = 0xbb;
        private const int EM_LINELENGTH = 0xc1;

        private TextBox textBox;
        private PictureBox help;
        private string mCue;
        /// <summary>
        /// Kept here because the ToolTip getter returns this field rather than asking the tooltip
        /// component.
        /// </summary>
        private string _toolTip;
        private InternetToolTip toolTip;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// help is added after textBox, so it is docked first along the right edge and the filling
        /// text box takes the rest; at the default 200x20 size that leaves 180 px for text.
        /// </summary>
        private void InitializeComponent()
        {
            textBox = new TextBox();
            help = new PictureBox();
            ((System.ComponentModel.ISupportInitialize)(help)).BeginInit();
            SuspendLayout();
            // 
            // textBox
            // 
            textBox.Dock = DockStyle.Fill;
            textBox.Location = new Point(0, 0);
            textBox.Margin = new Padding(0);
            textBox.Name = "textBox";
            textBox.Size = new Size(180, 20);
            textBox.TabIndex = 0;
            textBox.SizeChanged += new EventHandler(textBox_SizeChanged);
            // 
            // help
            // 
            help.Dock = DockStyle.Right;
            help.Location = new Point(180, 0);
            help.Margin = new Padding(0);
            help.Name = "help";
            help.Padding = new Padding(4, 0, 0, 0);
            help.Size = new Size(20, 20);
            help.SizeMode = PictureBoxSizeMode.CenterImage;
            help.TabIndex = 1;
            help.TabStop = false;
            // 
            // ToolTipTextBox
            // 
            AutoScaleDimensions = new SizeF(6F, 13F);
            AutoScaleMode = AutoScaleMode.Font;
            Controls.Add(textBox);
            Controls.Add(help);
            Name = "ToolTipTextBox";
            Size = new Size(200, 20);
            ((System.ComponentModel.ISupportInitialize)(help)).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        private System.ComponentModel.IContainer components = null;

        public ToolTipTextBox()
        {
            InitializeComponent();
            help.Image = Resources.small_lightbulb;

            // Created right after InitializeComponent, because LoadText, ToolTip, ToolTipData and
            // ToolTipView all go through this instance.
            toolTip = new InternetToolTip();
            toolTip.DataProvider = new StringDataProvider();
            toolTip.DataView = new BasicToolTipView();
        }

        protected override void OnSizeChanged(EventArgs e)
        {
            // The control's height always follows the inner text box's height, which depends on
            // its font.
            if (Height != textBox.Height) Height = textBox.Height;
            base.OnSizeChanged(e);
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            updateCue();
        }

        private void updateCue()
        {
            // Cue text is sent again once the handle exists, because the message needs a window
            // handle.
            if (!IsHandleCreated || String.IsNullOrEmpty(mCue)) return;
            IntPtr mem = Marshal.StringToHGlobalUni(mCue);
            // 0x1501 sets the edit control's cue banner; wParam 1 keeps it showing while the box
            // has focus. The string is freed after the call because SendMessage returns once the
            // message has been handled.
            SendMessage(textBox.Handle, 0x1501, (IntPtr)1, mem);
            Marshal.FreeHGlobal(mem);
        }

        private void textBox_SizeChanged(object sender, EventArgs e)
        {
            // Only growth is handled here: a taller inner box re-runs the control's own size
            // check, which takes the new height. A shrinking box is picked up the next time the
            // control itself resizes.
            if (textBox.Height > Height) OnSizeChanged(e);
        }

        public override string Text
        {
            get { return textBox.Text; }
            set { textBox.Text = value; }
        }

        public string LoadText
        {
            get { return toolTip.LoadText; }
            set { toolTip.LoadText = value; }
        }

        public TextBox TextBox
        {
            get { return textBox; }
        }

        public string ToolTip
        {
            get { return _toolTip; }
            set
            {
                _toolTip = value;
                // The text is bound to the help icon, not to the text box, so the balloon shows
                // for the lightbulb.
                toolTip.SetToolTip(help, value);
            }
        }

        public IToolTipDataProvider ToolTipData
        {
            get { return toolTip.DataProvider; }
            set { toolTip.DataProvider = value; }
        }

        public IToolTipView ToolTipView
        {
            get { return toolTip.DataView; }
            set { toolTip.DataView = value; }
        }

        public string Cue
        {
            get { return mCue; }
            set
            {
                // Stored first so OnHandleCreated can send it later if the handle does not exist
                // yet.
                mCue = value;
                updateCue();
            }
        }

        public int LineCount
        {
            get
            {
                Message m = Message.Create(textBox.Handle, EM_LINECOUNT, IntPtr.Zero, IntPtr.Zero);
                // Sent to textBox's handle so the edit control answers; the
                // result is the value the message returns.
                m.Result = SendMessage(m.HWnd, m.Msg, m.WParam, m.LParam);
                return m.Result.ToInt32();
            }
        }

        /// <summary>
        /// index is the zero-based line number, passed as wParam; the result is the character index
        /// where that line starts. Reading textBox.Handle creates the handle if it is missing.
        /// </summary>
        public int LineIndex(int index)
        {
            Message m = Message.Create(textBox.Handle, EM_LINEINDEX, (IntPtr)index, IntPtr.Zero);
            m.Result = SendMessage(m.HWnd, m.Msg, m.WParam, m.LParam);
            return m.Result.ToInt32();
        }

        public int LineLength(int index)
        {
            Message m = Message.Create(textBox.Handle, EM_LINELENGTH, (IntPtr)index, IntPtr.Zero);
            m.Result = SendMessage(m.HWnd, m.Msg, m.WParam, m.LParam);
            return m.Result.ToInt32();
        }
    }
}
