namespace eldenia.Controls.iToolTip
{
    using System.Windows.Forms;

    public delegate void ToolTipDataEventHandler(object sender, ToolTipDataEventArgs e);

    /// <summary>
    /// A source of tooltip data for InternetToolTip; StringDataProvider is the one in this library.
    /// </summary>
    public interface IToolTipDataProvider
    {
        object RequestData(string request);

        void RequestDataAsync(string request, Control userState);

        void CancelDataAsync(Control userState);

        event ToolTipDataEventHandler RequestDataHandled;
    }
}
