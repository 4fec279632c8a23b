/*
 * Extends each control on a form with a ToolTip string, keeps that string per control, and shows
 * it on mouse enter through an exchangeable data provider and view. On mouse enter it shows the
 * view above the control. It then either draws a loading state and asks the provider
 * asynchronously, or fetches synchronously and draws the result or the thrown exception. Async
 * replies come back through the provider's RequestDataHandled event to OnRequest, which drops
 * replies for any control other than the one last entered. ToolTipDataEventArgs carries such a
 * reply: a result, the control it belongs to and an optional exception.
 */
namespace eldenia.Controls.iToolTip
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;

    public class ToolTipDataEventArgs : EventArgs
    {
        private object result;
        private Exception exception;
        private Control control;

        public ToolTipDataEventArgs()
            : this(string.Empty, null, null)
        {
        }

        public ToolTipDataEventArgs(object result)
            : this(result, null, null)
        {
        }

        public ToolTipDataEventArgs(object result, Control control)
            : this(result, control, null)
        {
        }

        public ToolTipDataEventArgs(object result, Control control, Exception exception) 
        {
            this.result = result;
            this.control = control;
            this.exception = exception;
        }
        
        public Control Control
        {
            get { return control; }
        }

        public object Result
        {
            get { return result; }
        }

        /// <summary>
        /// A reply counts as successful whenever no exception is attached, whatever Result holds.
        /// </summary>
        public bool Success
        {
            get { return exception == null; }
        }

        public Exception Exception
        {
            get { return exception; }
        }
    }

    [ToolboxItemFilter("System.Windows.Forms")]
    [ProvideProperty("ToolTip", typeof(Control))]
    public class InternetToolTip : Component, IExtenderProvider
    {
        private IToolTipDataProvider dataProvider;
        private IToolTipView dataView;
        private bool async;
        /// <summary>
        /// True while an async request for the active control is outstanding.
        /// </summary>
        private bool loading;
        private string loadText;
        /// <summary>
        /// Maps each extended control to its caption; a key being present means that control's
        /// mouse handlers are attached.
        /// </summary>
        private System.Collections.Hashtable collection;
        /// <summary>
        /// The control last entered; only its async reply is drawn.
        /// </summary>
        private Control active;

        public InternetToolTip()
        {
            collection = new System.Collections.Hashtable();
            async = true;
            DataProvider = new StringDataProvider();
            dataView = new BasicToolTipView();
            loadText = string.Empty;
        }

        public void SetToolTip(Control control, string caption)
        {
            // An empty caption removes the control and detaches its handlers. A new caption for a
            // known control only replaces the text, so the handlers are attached just once.
            if (caption.Equals(String.Empty))
            {
                if (collection.ContainsKey(control))
                {
                    control.MouseEnter -= new EventHandler(control_MouseEnter);
                    control.MouseLeave -= new EventHandler(control_MouseLeave);
                    collection.Remove(control);
                }
                return;
            }
            else if (collection.ContainsKey(control))
            {
                collection[control] = caption;
            }
            else
            {
                collection.Add(control, caption);
                control.MouseEnter += new EventHandler(control_MouseEnter);
                control.MouseLeave += new EventHandler(control_MouseLeave);
            }
        }

        public string GetToolTip(Control control)
        {
            if (collection.ContainsKey(control)) return collection[control].ToString();
            return String.Empty;
        }

        private void control_MouseLeave(object sender, EventArgs e)
        {
            dataView.HideToolTip();
            if (loading)
            {
                dataProvider.CancelDataAsync(sender as Control);
                // Cancels for the leaving control but clears the flag only if that control is
                // still the active one, e.g. when another control was entered before this leave
                // arrived.
                if ((sender as Control).Equals(active)) loading = false;
            }
        }

        private void control_MouseEnter(object sender, EventArgs e)
        {
            // Set before the request, so a reply raised during RequestDataAsync, as
            // StringDataProvider does, clears it again.
            loading = async;
            Control control = sender as Control;
            active = control;
            // Location is relative to the parent, so the parent converts it to the screen position
            // of the control's top-left corner.
            Point p = control.Parent.PointToScreen(control.Location);
            // The view is positioned before any content is drawn; Draw then resizes around the
            // bottom centre set here.
            dataView.ShowToolTip(p, control.Size);
            
            if (async)
            {
                dataView.DrawLoading(loadText);
                dataProvider.RequestDataAsync(collection[control].ToString(), control);
            }
            else
            {
                try
                {
                    dataView.DrawToolTip(dataProvider.RequestData(collection[control].ToString()));
                }
                catch (Exception exception)
                {
                    dataView.DrawException(exception);
                }
            }
        }

        private void OnRequest(object sender, ToolTipDataEventArgs e)
        {
            // A reply for a control other than the one last entered is ignored.
            if (!e.Control.Equals(active)) return;
            loading = false;
            if (e.Success) dataView.DrawToolTip(e.Result);
            else dataView.DrawException(e.Exception);
        }

        [DefaultValue(true)]
        [Description("Determines if the data provider is used asynchronously.")]
        public bool Async
        {
            get { return async; }
            set { async = value; }
        }

        [Description("The data provider that is used for requesting tooltips.")]
        public IToolTipDataProvider DataProvider
        {
            // Never returns null; with no provider stored it hands out a fresh StringDataProvider
            // on each call, without storing it.
            get { return dataProvider ?? new StringDataProvider(); }
            // Each assigned provider gets OnRequest subscribed, which is how async replies reach
            // the view.
            set { dataProvider = value; dataProvider.RequestDataHandled += OnRequest; }
        }

        [Description("The view provider that is used for displaying tooltips.")]
        public IToolTipView DataView
        {
            get { return dataView; }
            set { dataView = value; }
        }

        [Description("This text will be shown on asynchronous requests.")]
        public string LoadText
        {
            get { return loadText; }
            set { loadText = value; }
        }

        public bool CanExtend(object extendee)
        {
            // Forms are not offered the ToolTip property.
            return extendee is Control && !(extendee is Form || extendee is InternetToolTip);
        }
    }
}
