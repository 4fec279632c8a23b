/*
 * A data provider that returns the request string itself as the tooltip content, for both the
 * synchronous and the asynchronous call.
 */
namespace eldenia.Controls.iToolTip
{
    using System.Windows.Forms;

    public class StringDataProvider : IToolTipDataProvider
    {
        private ToolTipDataEventHandler _requestDataHandled;

        public object RequestData(string request)
        {
            return request;
        }

        public void RequestDataAsync(string request, Control userState)
        {
            // Raises RequestDataHandled at once on the calling thread, with the request as the
            // result, so the reply arrives before this method returns.
            if (_requestDataHandled != null)
                _requestDataHandled(this, new ToolTipDataEventArgs(request, userState));
        }

        /// <summary>
        /// Nothing to cancel, since the asynchronous call has already finished when it returns.
        /// </summary>
        public void CancelDataAsync(Control userState)
        {
            
        }

        public event ToolTipDataEventHandler RequestDataHandled
        {
            add { _requestDataHandled += value; }
            remove { _requestDataHandled -= value; }
        }
    }
}
