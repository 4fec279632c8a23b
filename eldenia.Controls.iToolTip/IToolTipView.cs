namespace eldenia.Controls.iToolTip
{
    using System;
    using System.Drawing;

    /// <summary>
    /// A view that shows tooltips for InternetToolTip; BasicToolTipView is the one in this library.
    /// </summary>
    public interface IToolTipView
    {
        void DrawLoading(string text);

        void DrawToolTip(object tooltip);

        void DrawException(Exception exception);

        void ShowToolTip(Point p, Size sz);

        void HideToolTip();
    }
}
