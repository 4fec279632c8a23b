/*
 * Handler signature taking a sender and DrawToolTipEventArgs, returning nothing.
 */
namespace eldenia.Controls.iToolTip
{
    public delegate void DrawToolTipEventHandler(object sender, DrawToolTipEventArgs e);
}
