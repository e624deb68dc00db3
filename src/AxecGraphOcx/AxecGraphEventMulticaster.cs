/*
 * Relays callbacks from an ecGraphOcx.__ecGraph source to an AxecGraph owner as .NET events. Each
 * callback method wraps its arguments in a small event object and passes it to a Raise method on
 * the parent. Where parameters are ref, the method then copies the object's fields back, so a
 * handler that changes e.x or e.keyAscii changes the value the caller sees. Callbacks without
 * parameters pass a new EventArgs. The delegates at the end give handler signatures for the
 * argument classes.
 */
namespace AxecGraphOcx
{
    using System;

    public class __ecGraph_ClickEvent
    {
        /// <summary>
        /// Public mutable fields rather than properties, so handlers can overwrite the coordinates
        /// that Click writes back to its caller.
        /// </summary>
        public double x;
        public double y;

        public __ecGraph_ClickEvent(double x, double y)
        {
            this.x = x;
            this.y = y;
        }
    }

    public class __ecGraph_DblClickEvent
    {
        public double x;
        public double y;

        public __ecGraph_DblClickEvent(double x, double y)
        {
            this.x = x;
            this.y = y;
        }
    }

    public class __ecGraph_MouseMoveEvent
    {
        public double x;
        public double y;

        public __ecGraph_MouseMoveEvent(double x, double y)
        {
            this.x = x;
            this.y = y;
        }
    }

    public class __ecGraph_KeyPressEvent
    {
        /// <summary>
        /// Written back to the caller's keyAscii after handlers run; for example, a handler that
        /// sets it to 0 makes the caller receive 0.
        /// </summary>
        public short keyAscii;
        public double x;
        public double y;

        public __ecGraph_KeyPressEvent(short keyAscii, double x, double y)
        {
            this.keyAscii = keyAscii;
            this.x = x;
            this.y = y;
        }
    }

    public class __ecGraph_ErrorMsgEvent
    {
        /// <summary>
        /// Both strings are copied back to the caller after handlers run, including a null that a
        /// handler assigns.
        /// </summary>
        public string source;
        public string description;

        public __ecGraph_ErrorMsgEvent(string source, string description)
        {
            this.source = source;
            this.description = description;
        }
    }

    /// <summary>
    /// ClassInterfaceType.None stops COM from getting a generated class interface, so COM callers
    /// reach these methods only through the implemented __ecGraph interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxecGraphEventMulticaster : ecGraphOcx.__ecGraph
    {
        /// <summary>
        /// Owner that receives every forwarded event and is also passed as the sender; set once in
        /// the constructor.
        /// </summary>
        private AxecGraph parent;

        public AxecGraphEventMulticaster(AxecGraph parent)
        {
            this.parent = parent;
        }

        public virtual void Click(ref double x, ref double y)
        {
            __ecGraph_ClickEvent e = new __ecGraph_ClickEvent(x, y);
            parent.RaiseOnClickEvent(parent, e);
            // Copying back after raising passes handler edits on to the ref arguments; without
            // this step any change made to e would be lost.
            x = e.x;
            y = e.y;
        }

        public virtual void DblClick(ref double x, ref double y)
        {
            __ecGraph_DblClickEvent e = new __ecGraph_DblClickEvent(x, y);
            parent.RaiseOnDblClick(parent, e);
            x = e.x;
            y = e.y;
        }

        public virtual void MouseMove(ref double x, ref double y)
        {
            __ecGraph_MouseMoveEvent e = new __ecGraph_MouseMoveEvent(x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
            x = e.x;
            y = e.y;
        }

        public virtual void KeyPress(ref short keyAscii, ref double x, ref double y)
        {
            __ecGraph_KeyPressEvent e = new __ecGraph_KeyPressEvent(keyAscii, x, y);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
            x = e.x;
            y = e.y;
        }

        public virtual void NewGraphInFront()
        {
            // No data travels with this notification, so each call creates a new empty EventArgs.
            EventArgs e = new EventArgs();
            parent.RaiseOnNewGraphInFront(parent, e);
        }

        public virtual void GraphScaleChanged()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnGraphScaleChanged(parent, e);
        }

        public virtual void GraphPositionChanged()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnGraphPositionChanged(parent, e);
        }

        public virtual void LegendPositionChanged()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnLegendPositionChanged(parent, e);
        }

        public virtual void ErrorMsg(ref string source, ref string description)
        {
            __ecGraph_ErrorMsgEvent e = new __ecGraph_ErrorMsgEvent(source, description);
            parent.RaiseOnErrorMsg(parent, e);
            source = e.source;
            description = e.description;
        }
    }

    /// <summary>
    /// Handler signature for the click argument class; the delegates below follow the same
    /// sender-and-event pattern.
    /// </summary>
    public delegate void __ecGraph_ClickEventHandler(object sender, __ecGraph_ClickEvent e);

    public delegate void __ecGraph_DblClickEventHandler(object sender, __ecGraph_DblClickEvent e);

    public delegate void __ecGraph_ErrorMsgEventHandler(object sender, __ecGraph_ErrorMsgEvent e);

    public delegate void __ecGraph_KeyPressEventHandler(object sender, __ecGraph_KeyPressEvent e);

    public delegate void __ecGraph_MouseMoveEventHandler(object sender, __ecGraph_MouseMoveEvent e);
}
