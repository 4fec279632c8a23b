namespace eldenia.Controls.iToolTip.Example
{
    using System;
    using System.Drawing;
    using System.Windows.Forms;

    /// <summary>
    /// A form with one ToolTipTextBox whose lightbulb shows a tip from StringDataProvider.
    /// </summary>
    public static class Program
    {
        [STAThread]
        public static void Main()
        {
            Form form = new Form();
            form.Text = "iToolTip example";
            form.ClientSize = new Size(300, 120);

            ToolTipTextBox box = new ToolTipTextBox();
            box.Location = new Point(40, 70);
            box.ToolTipData = new StringDataProvider();
            box.ToolTip = "Type the payee's name here.";
            form.Controls.Add(box);

            // Half a second after start the pointer goes onto the lightbulb, so the tip shows by
            // itself (also under Xvfb).
            Timer timer = new Timer();
            timer.Interval = 500;
            timer.Tick += delegate
            {
                timer.Stop();
                Cursor.Position = box.PointToScreen(new Point(box.Width - 8, box.Height / 2));
            };
            timer.Start();
            Application.Run(form);
        }
    }
}
