#pragma warning disable 1591

namespace AxecGraphOcx {
    
    
    /// <summary>
    /// Wraps the charting ActiveX control for Windows Forms. The inner interface field stays null
    /// until the base class calls AttachInterfaces, and every member below checks that first.
    /// Before attach, or if the attach failed, each member throws InvalidActiveXStateException
    /// instead of calling into COM.
    /// </summary>
    [System.ComponentModel.DefaultEvent("ClickEvent")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{cf906079-727a-4a8c-b532-a34d875aa99e}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxecGraph : Stubs.AxHost {
        
        /// <summary>
        /// Set only by AttachInterfaces. If the cast there fails, this field stays null and every
        /// wrapper member throws.
        /// </summary>
        private ecGraphOcx._ecGraph ocx;
        
        /// <summary>
        /// Receives the COM events and forwards them to the Raise methods of this class. It is
        /// created in CreateSink.
        /// </summary>
        private AxecGraphEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Holds the connection-point link between the control and the multicaster. DetachSink uses
        /// it to unhook the events.
        /// </summary>
        private Stubs.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// One backing delegate per event. The add and remove accessors update these fields with a
        /// compare-and-swap loop. The Raise methods read them.
        /// </summary>
        private __ecGraph_ClickEventHandler onClickEventHandler;
        
        /// <summary>
        /// Backs DblClick. Like the other handler fields, it is null until the first subscription
        /// and null again once the last handler is removed, and RaiseOnDblClick tests exactly that
        /// state.
        /// </summary>
        private __ecGraph_DblClickEventHandler onDblClickEventHandler;
        
        /// <summary>
        /// Backs MouseMoveEvent. It is read by RaiseOnMouseMoveEvent and written only by the
        /// MouseMoveEvent accessors.
        /// </summary>
        private __ecGraph_MouseMoveEventHandler onMouseMoveEventHandler;
        
        /// <summary>
        /// Backs KeyPressEvent. It holds delegates of the control's own handler type, not the
        /// Windows Forms KeyPressEventHandler.
        /// </summary>
        private __ecGraph_KeyPressEventHandler onKeyPressEventHandler;
        
        /// <summary>
        /// This and the next three fields are typed System.EventHandler. They back the events that
        /// carry only EventArgs and are read by RaiseOnNewGraphInFront and its three sibling Raise
        /// methods.
        /// </summary>
        private System.EventHandler onNewGraphInFrontEventHandler;
        
        private System.EventHandler onGraphScaleChangedEventHandler;
        
        private System.EventHandler onGraphPositionChangedEventHandler;
        
        private System.EventHandler onLegendPositionChangedEventHandler;
        
        /// <summary>
        /// Backs ErrorMsg. While it is null, RaiseOnErrorMsg drops the control's error report
        /// without keeping any record of it.
        /// </summary>
        private __ecGraph_ErrorMsgEventHandler onErrorMsgEventHandler;
        
        /// <summary>
        /// This GUID must match the ClsidAttribute on the class, because AxHost creates the control
        /// from this string.
        /// </summary>
        public AxecGraph() : 
                base("cf906079-727a-4a8c-b532-a34d875aa99e") {
        }
        
        /// <summary>
        /// Hidden from designer serialization because reading the value needs a live control.
        /// Writing it into InitializeComponent would run before the control exists and throw.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1073938451)]
        public virtual bool SuppressRaisingEvents {
            // Like every member here, this throws InvalidActiveXStateException with the member
            // name and access kind when the control is not attached.
            get {
                // The test reads the field once per access. Because ocx is assigned only in
                // AttachInterfaces, a wrapper whose attach failed keeps throwing here on every
                // later access rather than failing just once.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SuppressRaisingEvents", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Nothing is cached in the wrapper. Each get crosses into the control, so the
                // result is the control's current value at the time of the call.
                return this.ocx.SuppressRaisingEvents;
            }
            set {
                if ((this.ocx == null)) {
                    // PropertySet is reported here instead of PropertyGet, so the exception tells
                    // a failed write apart from a failed read of the same property.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SuppressRaisingEvents", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value goes straight to the control with no range check and no change
                // notification from the wrapper.
                this.ocx.SuppressRaisingEvents = value;
            }
        }
        
        /// <summary>
        /// Hidden from serialization for the same reason as SuppressRaisingEvents. The DispId
        /// attribute ties the property to the control's dispatch member, so it has to stay in step
        /// with the control's type library.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1073938452)]
        public virtual bool AxisMarksInFront {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisMarksInFront", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The flag is read live from the control. No field in this class mirrors it.
                return this.ocx.AxisMarksInFront;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisMarksInFront", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The write passes straight through. The wrapper raises no event of its own when
                // this flag changes.
                this.ocx.AxisMarksInFront = value;
            }
        }
        
        /// <summary>
        /// Read-only. The wrapper exposes no setter, so the graph index changes only through the
        /// control's own methods, such as SetSelectedGraph.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027200)]
        public virtual short GraphIndex {
            // A getter is the only accessor, so neither designer code nor callers can assign the
            // index through this property.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The short comes back as the control reports it. The wrapper does not check it
                // against the count that GetGraphNames returns.
                return this.ocx.GraphIndex;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027199)]
        public virtual string Version {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The string is whatever the control reports. The wrapper neither parses nor
                // caches it, so every read is a separate COM call.
                return this.ocx.Version;
            }
        }
        
        /// <summary>
        /// Typed as object because the control returns a variant. Callers must cast the result
        /// themselves.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027198)]
        public virtual object xAxisIndex {
            // Like GraphIndex, this property has no setter, and its null check reports
            // PropertyGet.
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("xAxisIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The variant arrives boxed, and its runtime type is chosen by the control.
                // Callers should test the type before unboxing, because a wrong cast throws
                // InvalidCastException.
                return this.ocx.xAxisIndex;
            }
        }
        
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1745027197)]
        public virtual object yAxisIndex {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("yAxisIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The x and y indices are fetched by two separate COM calls. Reading both takes
                // two round trips, and the pair is not read as one unit.
                return this.ocx.yAxisIndex;
            }
        }
        
        /// <summary>
        /// Named ClickEvent, not Click, so it does not clash with Control.Click. The class's
        /// DefaultEvent attribute names this event, so the designer wires it on double-click.
        /// </summary>
        public event __ecGraph_ClickEventHandler ClickEvent {
            // This is a lock-free add. Combine the snapshot with the new handler, then publish it
            // only if the field still holds that snapshot. If another thread changed the field in
            // between, CompareExchange returns the new value, the loop retries against it, and no
            // subscription is lost.
            add {        
                // prevHandler holds the value that the swap expects to replace. It is refreshed at
                // the top of each pass.
                __ecGraph_ClickEventHandler prevHandler;
                // This first read is a plain field read and may be stale. That does no harm: a
                // stale snapshot only makes the first CompareExchange fail, and the loop retries
                // with the current value.
                __ecGraph_ClickEventHandler newHandler = this.onClickEventHandler;
                // Worked case: the field holds A and B is being added. Pass one combines A and B
                // into A+B, and CompareExchange finds A, stores A+B and returns A. That equals the
                // snapshot, so the loop ends. If another thread had stored A+C first, the call
                // returns A+C, the loop retries, and the field ends as A+C+B.
                do {
                    prevHandler = newHandler;
                    // Combine returns the value itself when the snapshot is null, so the first
                    // subscriber needs no special case. A null value leaves the snapshot
                    // unchanged.
                    newHandler = (__ecGraph_ClickEventHandler)System.Delegate.Combine(prevHandler, value);
                    // CompareExchange returns the value it found whether or not it stored
                    // newHandler. Comparing that return with prevHandler is how the loop learns
                    // whether its own write took effect.
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onClickEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            // This mirrors the add loop. Remove drops the last matching occurrence only. Removing
            // a handler that was never added leaves the field unchanged, and the loop then exits
            // on the first pass.
            remove {
                // The retry structure is the same as add, with Delegate.Remove in place of
                // Combine, so a lost race is handled the same way.
                __ecGraph_ClickEventHandler prevHandler;
                __ecGraph_ClickEventHandler newHandler = this.onClickEventHandler;
                do {
                    // Each pass recomputes the removal from the freshest snapshot, so a handler
                    // that another thread added in the meantime survives this removal.
                    prevHandler = newHandler;
                    // Removing the only subscriber yields null, which is what the Raise methods
                    // test for.
                    newHandler = (__ecGraph_ClickEventHandler)System.Delegate.Remove(prevHandler, value);
                    // Worked case: the field holds A+B+A and A is removed. Remove drops the last A
                    // and gives A+B, and the swap stores that only if the field still holds A+B+A.
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onClickEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// The same compare-and-swap pattern is repeated for each event. Any change to one accessor
        /// pair should be mirrored in all of them.
        /// </summary>
        public event __ecGraph_DblClickEventHandler DblClick {
            // DblClick keeps the control's own event name, while ClickEvent, MouseMoveEvent and
            // KeyPressEvent carry an Event suffix. The accessor body is otherwise the same as
            // ClickEvent's.
            add {        
                __ecGraph_DblClickEventHandler prevHandler;
                __ecGraph_DblClickEventHandler newHandler = this.onDblClickEventHandler;
                do {
                    prevHandler = newHandler;
                    // The cast back to the handler type is needed because Delegate.Combine returns
                    // the base Delegate type. Combining delegates of different types would throw,
                    // but value is already typed, so that cannot happen here.
                    newHandler = (__ecGraph_DblClickEventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onDblClickEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            // Removal builds a new delegate and never edits the old invocation list. A Raise call
            // that has already fetched the list still runs a handler removed during that call, and
            // the change applies from the next event.
            remove {
                __ecGraph_DblClickEventHandler prevHandler;
                __ecGraph_DblClickEventHandler newHandler = this.onDblClickEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (__ecGraph_DblClickEventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onDblClickEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// Named MouseMoveEvent so it does not hide Control.MouseMove, which carries different
        /// arguments.
        /// </summary>
        public event __ecGraph_MouseMoveEventHandler MouseMoveEvent {
            // Subscribers receive the control's own __ecGraph_MouseMoveEvent argument, which the
            // multicaster passes through RaiseOnMouseMoveEvent, not a Windows Forms
            // MouseEventArgs.
            add {        
                __ecGraph_MouseMoveEventHandler prevHandler;
                __ecGraph_MouseMoveEventHandler newHandler = this.onMouseMoveEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (__ecGraph_MouseMoveEventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onMouseMoveEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            remove {
                __ecGraph_MouseMoveEventHandler prevHandler;
                __ecGraph_MouseMoveEventHandler newHandler = this.onMouseMoveEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (__ecGraph_MouseMoveEventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onMouseMoveEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// Named KeyPressEvent so it does not hide Control.KeyPress.
        /// </summary>
        public event __ecGraph_KeyPressEventHandler KeyPressEvent {
            // KeyPressEvent follows the same lock-free pattern. Only the field and the delegate
            // type differ from the other accessors.
            add {        
                __ecGraph_KeyPressEventHandler prevHandler;
                __ecGraph_KeyPressEventHandler newHandler = this.onKeyPressEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (__ecGraph_KeyPressEventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onKeyPressEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            // Passing null to remove hands back the current list unchanged. The swap then writes
            // back the same value, and the loop exits on its first pass unless another thread
            // changed the field at the same moment.
            remove {
                __ecGraph_KeyPressEventHandler prevHandler;
                __ecGraph_KeyPressEventHandler newHandler = this.onKeyPressEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (__ecGraph_KeyPressEventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onKeyPressEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// This uses the plain EventHandler type, so the forwarded event carries no data from the
        /// control. Handlers must query the control for the new state.
        /// </summary>
        public event System.EventHandler NewGraphInFront {
            // The accessor never sees event data. Handlers get whatever EventArgs instance the
            // multicaster hands to RaiseOnNewGraphInFront.
            add {        
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onNewGraphInFrontEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onNewGraphInFrontEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            remove {
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onNewGraphInFrontEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onNewGraphInFrontEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// Like NewGraphInFront, this event delivers no values, so handlers read any state they
        /// need through the getters of this class after it fires.
        /// </summary>
        public event System.EventHandler GraphScaleChanged {
            add {        
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onGraphScaleChangedEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onGraphScaleChangedEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            remove {
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onGraphScaleChangedEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onGraphScaleChangedEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// The four System.EventHandler events share identical accessor code apart from the field
        /// they update. An edit that points one accessor at another event's field would quietly
        /// move subscriptions from one event to another.
        /// </summary>
        public event System.EventHandler GraphPositionChanged {
            add {        
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onGraphPositionChangedEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onGraphPositionChangedEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            remove {
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onGraphPositionChangedEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onGraphPositionChangedEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// Subscribers here are kept in onLegendPositionChangedEventHandler and run from
        /// RaiseOnLegendPositionChanged.
        /// </summary>
        public event System.EventHandler LegendPositionChanged {
            add {        
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onLegendPositionChangedEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onLegendPositionChangedEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            remove {
                System.EventHandler prevHandler;
                System.EventHandler newHandler = this.onLegendPositionChangedEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (System.EventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onLegendPositionChangedEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// The payload comes from the control through the __ecGraph_ErrorMsgEvent argument passed
        /// to RaiseOnErrorMsg.
        /// </summary>
        public event __ecGraph_ErrorMsgEventHandler ErrorMsg {
            add {        
                __ecGraph_ErrorMsgEventHandler prevHandler;
                __ecGraph_ErrorMsgEventHandler newHandler = this.onErrorMsgEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (__ecGraph_ErrorMsgEventHandler)System.Delegate.Combine(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onErrorMsgEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
            // If the last handler is removed, later error reports from the control are dropped in
            // RaiseOnErrorMsg and go nowhere else.
            remove {
                __ecGraph_ErrorMsgEventHandler prevHandler;
                __ecGraph_ErrorMsgEventHandler newHandler = this.onErrorMsgEventHandler;
                do {
                    prevHandler = newHandler;
                    newHandler = (__ecGraph_ErrorMsgEventHandler)System.Delegate.Remove(prevHandler, value);
                    newHandler = System.Threading.Interlocked.CompareExchange(ref this.onErrorMsgEventHandler, newHandler, prevHandler);
                }
                while ((newHandler != prevHandler));
            }
        }
        
        /// <summary>
        /// These get_ methods are plain methods, not properties, because the control exposes these
        /// values with a form this wrapper does not map to .NET properties. Each one is a read-only
        /// pass-through.
        /// </summary>
        public virtual float get_GraphHeight() {
            // The get_ methods report MethodInvoke, not PropertyGet, because the wrapper exposes
            // them as methods. The exception therefore names get_GraphHeight as a method call.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphHeight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The float is fetched from the control on each call, and its unit is whatever the
            // control uses. get_GraphLeft, get_GraphTop and get_GraphWidth return the same type,
            // matching the four float parameters of GraphPosition.
            return this.ocx.get_GraphHeight();
        }
        
        /// <summary>
        /// The four border getters share their names with the left, top, right and bottom float
        /// parameters of BorderWidths and with the last four parameters of BorderStyle. Those calls
        /// are how these values are written, since this class has no setter for them.
        /// </summary>
        public virtual float get_BorderLeft() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderLeft();
        }
        
        public virtual float get_BorderRight() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderRight", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderRight();
        }
        
        public virtual float get_BorderTop() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderTop();
        }
        
        public virtual float get_BorderBottom() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderBottom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderBottom();
        }
        
        /// <summary>
        /// This short overload fills in default range values of 0 and 0. It calls the full COM
        /// method through reflection, because the interface method takes every argument by ref and
        /// the object array lets the defaults be passed without local variables.
        /// </summary>
        public virtual void NewXAxis(ref string axisName) {
            // The null check comes before any reflection work, so an unattached wrapper fails with
            // InvalidActiveXStateException rather than with a reflection error.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewXAxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The array order must match the COM signature exactly: name, then the two range
            // values. Reflection writes by-ref results back into this array.
            object[] paramsArray = new object[] {
                    axisName,
                    ((double)(0)),
                    ((double)(0))};
            // GetMethod by name only works while the interface declares a single method of this
            // name. An added overload would make the lookup ambiguous and throw.
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("NewXAxis");
            // Reflection boxes the arguments through the array. An exception thrown by the control
            // arrives wrapped in TargetInvocationException, while the full overload lets it
            // surface directly.
            method.Invoke(this.ocx, paramsArray);
            // Only the name is copied back to the caller. Anything the control writes into the
            // defaulted slots is discarded.
            axisName = ((string)(paramsArray[0]));
        }
        
        /// <summary>
        /// This full overload passes the caller's variables straight through, so the control may
        /// change any of them.
        /// </summary>
        public virtual void NewXAxis(ref string axisName, ref double a1, ref double a2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewXAxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The direct interface call skips the reflection lookup and the
            // TargetInvocationException wrapping, and it returns all three values to the caller's
            // variables.
            this.ocx.NewXAxis(ref axisName, ref a1, ref a2);
        }
        
        /// <summary>
        /// Same pattern as the short NewXAxis overload: the range defaults to 0 and 0, and only the
        /// name is returned.
        /// </summary>
        public virtual void NewYAxis(ref string axisName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewYAxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The two range slots need boxed doubles. A boxed int 0 would not match the
            // interface's double parameters.
            object[] paramsArray = new object[] {
                    axisName,
                    ((double)(0)),
                    ((double)(0))};
            // The lookup runs again on each call, because no MethodInfo is cached in this class.
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("NewYAxis");
            method.Invoke(this.ocx, paramsArray);
            // Worked case: calling with axisName "Y2" sends ("Y2", 0.0, 0.0). If the control
            // rewrites the name slot, the caller's variable receives the new string, and anything
            // it writes to the range slots is lost.
            axisName = ((string)(paramsArray[0]));
        }
        
        public virtual void NewYAxis(ref string axisName, ref double y1, ref double y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewYAxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // y1 and y2 reach the caller with whatever values the control left in them, unlike the
            // short overload, which discards those slots.
            this.ocx.NewYAxis(ref axisName, ref y1, ref y2);
        }
        
        public virtual void CopyToClipboard() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CopyToClipboard", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // No arguments cross the interface. What ends up on the clipboard is decided entirely
            // by the control.
            this.ocx.CopyToClipboard();
        }
        
        public virtual void RefreshCurrentGraph() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RefreshCurrentGraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // There are two refresh paths. This one takes no arguments, while RefreshGraphs lets
            // the caller pass an index and a legend flag.
            this.ocx.RefreshCurrentGraph();
        }
        
        public virtual void Refresh() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Refresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Only the control's Refresh member is called. The wrapper does not invalidate or
            // repaint its own window in this method.
            this.ocx.Refresh();
        }
        
        /// <summary>
        /// The control fills both arguments. The array's bounds and element type are set by the
        /// control, so use numGraphs for the count rather than assuming a zero-based array.
        /// </summary>
        public virtual void GetGraphNames(ref System.Array graphTitles, ref short numGraphs) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetGraphNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Both arguments are by ref, so after the call the caller's array variable may refer
            // to a different array than the one passed in, and numGraphs holds the control's
            // count.
            this.ocx.GetGraphNames(ref graphTitles, ref numGraphs);
        }
        
        /// <summary>
        /// This defaults the error value to 0, the data set to 0, and the ID to an empty string.
        /// Only x and y are copied back from the reflected call. For example, AddDataPoint(ref x,
        /// ref y) with x=2 and y=5 is sent as (2, 5, 0, 0, "").
        /// </summary>
        public virtual void AddDataPoint(ref double x, ref double y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddDataPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The element types must match the COM parameter types exactly: double, double,
            // double, short, string. A boxed int where a short is expected makes the reflected
            // call fail to bind.
            object[] paramsArray = new object[] {
                    x,
                    y,
                    ((double)(0)),
                    ((short)(0)),
                    ""};
            // The lookup is made on the _ecGraph interface type, not on this class, so the
            // wrapper's own two AddDataPoint overloads play no part in resolving it.
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AddDataPoint");
            // Invoke writes the control's by-ref results back into paramsArray. Slots 2 to 4 may
            // change too, but nothing reads them after this line.
            method.Invoke(this.ocx, paramsArray);
            // Unboxing to double throws InvalidCastException if the control placed any other type
            // in slot 0 or slot 1.
            x = ((double)(paramsArray[0]));
            y = ((double)(paramsArray[1]));
        }
        
        public virtual void AddDataPoint(ref double x, ref double y, ref double e, ref short dataSet, ref string dataID) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddDataPoint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All five values pass by ref, so changes the control makes to e, dataSet or dataID
            // reach the caller, which the two-argument overload cannot do.
            this.ocx.AddDataPoint(ref x, ref y, ref e, ref dataSet, ref dataID);
        }
        
        /// <summary>
        /// The x range defaults to 0 and 0. Only the function text is copied back.
        /// </summary>
        public virtual void AddMathFunc(ref string mathFunc) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddMathFunc", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Slot order is the function text, then the from and to x values. The control decides
            // what a 0-to-0 range means, and the wrapper passes it on without interpreting it.
            object[] paramsArray = new object[] {
                    mathFunc,
                    ((double)(0)),
                    ((double)(0))};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AddMathFunc");
            method.Invoke(this.ocx, paramsArray);
            // Only slot 0 is read back, so the control's view of the range is lost to the caller
            // in this overload.
            mathFunc = ((string)(paramsArray[0]));
        }
        
        public virtual void AddMathFunc(ref string mathFunc, ref double fromx, ref double tox) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddMathFunc", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // fromx and tox can be read after the call, and they hold whatever the control left in
            // them. get_MathFuncX1 and get_MathFuncX2 return the same double type.
            this.ocx.AddMathFunc(ref mathFunc, ref fromx, ref tox);
        }
        
        /// <summary>
        /// This has no short overload, so every argument must be supplied. All arguments are by
        /// ref, so the control can overwrite the caller's variables.
        /// </summary>
        public virtual void AddText(ref string text, ref double textX, ref double textY, ref byte textOri, ref string textFont, ref int textColor, ref short textAngle, ref bool textPercent) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Eight values cross in one call. The byte textOri, int textColor and short textAngle
            // match the return types of get_DataTextOri, get_DataTextColor and get_DataTextAngle.
            this.ocx.AddText(ref text, ref textX, ref textY, ref textOri, ref textFont, ref textColor, ref textAngle, ref textPercent);
        }
        
        /// <summary>
        /// By default the data set is included in the legend table. Pass false through the
        /// two-argument overload to leave it out.
        /// </summary>
        public virtual void NewDataSet(ref string legend) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewDataSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The default must be boxed as a bool, not an int, to bind to the inLegendTable
            // parameter.
            object[] paramsArray = new object[] {
                    legend,
                    true};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("NewDataSet");
            method.Invoke(this.ocx, paramsArray);
            // The legend string is the only value copied back. A change the control makes to the
            // legend-table flag is discarded here.
            legend = ((string)(paramsArray[0]));
        }
        
        public virtual void NewDataSet(ref string legend, ref bool inLegendTable) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewDataSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Because inLegendTable is by ref, the caller's flag may come back changed by the
            // control.
            this.ocx.NewDataSet(ref legend, ref inLegendTable);
        }
        
        public virtual void SetSelectedGraph(ref short graphIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSelectedGraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The index is not checked against the graph count here. The caller's variable holds
            // whatever the control leaves in it, and GetSelectedGraph or GraphIndex read the
            // selection back.
            this.ocx.SetSelectedGraph(ref graphIndex);
        }
        
        public virtual short GetSelectedGraph() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSelectedGraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This is a separate COM member from the GraphIndex property. Each of them makes its
            // own call to the control.
            return this.ocx.GetSelectedGraph();
        }
        
        /// <summary>
        /// All four range values default to 0. Only the name is copied back.
        /// </summary>
        public virtual void NewGraph(ref string graphName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewGraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The five slots are the name, then x1, x2, y1 and y2 in that order, all boxed as
            // doubles to mirror the full overload below.
            object[] paramsArray = new object[] {
                    graphName,
                    ((double)(0)),
                    ((double)(0)),
                    ((double)(0)),
                    ((double)(0))};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("NewGraph");
            method.Invoke(this.ocx, paramsArray);
            // Worked case: NewGraph(ref name) sends (name, 0.0, 0.0, 0.0, 0.0) and then copies
            // back only slot 0.
            graphName = ((string)(paramsArray[0]));
        }
        
        public virtual void NewGraph(ref string graphName, ref double x1, ref double x2, ref double y1, ref double y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewGraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All four range values are by ref, so the caller sees any adjustment the control
            // makes to them.
            this.ocx.NewGraph(ref graphName, ref x1, ref x2, ref y1, ref y2);
        }
        
        public virtual void SetShowXYcoords(ref bool tF) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetShowXYcoords", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // tF is a by-ref bool, so the caller's flag may hold a different value after the call.
            this.ocx.SetShowXYcoords(ref tF);
        }
        
        /// <summary>
        /// Both arguments are passed by ref and may be changed by the control.
        /// </summary>
        public virtual void RefreshGraphs(ref short whichIndex, ref bool legndOnPic1) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RefreshGraphs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RefreshGraphs(ref whichIndex, ref legndOnPic1);
        }
        
        public virtual void Reset() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Reset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Only the control's Reset is called. Event subscriptions, the cookie and the ocx
            // field in this class stay as they were.
            this.ocx.Reset();
        }
        
        /// <summary>
        /// The get_DataText getters return the types of the matching AddText parameters: double
        /// positions, a byte orientation, a string font, an int color, a short angle and a bool
        /// percent flag.
        /// </summary>
        public virtual double get_DataTextY() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTextY", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTextY();
        }
        
        /// <summary>
        /// Returned as byte, which limits the value to 0 to 255, the same type AddText takes for
        /// textOri.
        /// </summary>
        public virtual byte get_DataTextOri() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTextOri", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTextOri();
        }
        
        /// <summary>
        /// The font comes back as a plain string. The wrapper does not turn it into a
        /// System.Drawing.Font.
        /// </summary>
        public virtual string get_DataTextFont() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTextFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTextFont();
        }
        
        /// <summary>
        /// Colors come back as raw int values. No conversion to System.Drawing.Color is done
        /// anywhere in this class.
        /// </summary>
        public virtual int get_DataTextColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTextColor();
        }
        
        /// <summary>
        /// Returned as short, the same type AddText takes for textAngle.
        /// </summary>
        public virtual short get_DataTextAngle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTextAngle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTextAngle();
        }
        
        /// <summary>
        /// This is a bool flag, the same type as AddText's textPercent argument.
        /// </summary>
        public virtual bool get_DataTextPercent() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTextPercent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTextPercent();
        }
        
        /// <summary>
        /// The four plot margin getters are read-only here, because no member of this class writes
        /// plot margins.
        /// </summary>
        public virtual float get_PlotLeftMargin() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotLeftMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotLeftMargin();
        }
        
        public virtual float get_PlotBottomMargin() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotBottomMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotBottomMargin();
        }
        
        public virtual float get_PlotTopMargin() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotTopMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotTopMargin();
        }
        
        public virtual float get_PlotRightMargin() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotRightMargin", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotRightMargin();
        }
        
        /// <summary>
        /// No member of this class writes this flag, so it can only be read through the wrapper.
        /// </summary>
        public virtual bool get_GraphWholePage() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphWholePage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphWholePage();
        }
        
        /// <summary>
        /// get_GraphLeft, get_GraphTop, get_GraphWidth and get_GraphHeight share their names and
        /// float type with the parameters of GraphPosition, which is the writer for these values.
        /// </summary>
        public virtual float get_GraphLeft() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphLeft();
        }
        
        public virtual float get_GraphTop() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphTop();
        }
        
        public virtual float get_GraphWidth() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphWidth", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphWidth();
        }
        
        /// <summary>
        /// get_MathFuncX1 and get_MathFuncX2 return doubles, the same type as AddMathFunc's fromx
        /// and tox.
        /// </summary>
        public virtual double get_MathFuncX1() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MathFuncX1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_MathFuncX1();
        }
        
        public virtual double get_MathFuncX2() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MathFuncX2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_MathFuncX2();
        }
        
        /// <summary>
        /// get_BarShadowColor and get_BarHoriz have no matching parameter in SymbolStyle, so no
        /// member of this class writes them.
        /// </summary>
        public virtual int get_BarShadowColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BarShadowColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BarShadowColor();
        }
        
        /// <summary>
        /// get_BarShadow, get_Bar3D, get_BarStacked, get_BarBase, get_BarBaseValue, get_BarOffset,
        /// get_ShowErrorBar and get_ErrorBarColor share names and types with SymbolStyle
        /// parameters. get_BarStacked pairs with the parameter named stacked.
        /// </summary>
        public virtual bool get_BarShadow() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BarShadow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BarShadow();
        }
        
        public virtual bool get_BarHoriz() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BarHoriz", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BarHoriz();
        }
        
        public virtual bool get_Bar3D() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_Bar3D", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_Bar3D();
        }
        
        public virtual bool get_BarStacked() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BarStacked", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BarStacked();
        }
        
        public virtual bool get_BarBase() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BarBase", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BarBase();
        }
        
        /// <summary>
        /// Returned as double, the same type SymbolStyle takes for barBaseValue. Its parameterless
        /// overload sends 0.0 for it.
        /// </summary>
        public virtual double get_BarBaseValue() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BarBaseValue", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BarBaseValue();
        }
        
        /// <summary>
        /// Returned as float, the same type as SymbolStyle's barOffset.
        /// </summary>
        public virtual float get_BarOffset() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BarOffset", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BarOffset();
        }
        
        public virtual bool get_ShowErrorBar() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ShowErrorBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ShowErrorBar();
        }
        
        public virtual int get_ErrorBarColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ErrorBarColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ErrorBarColor();
        }
        
        /// <summary>
        /// The text comes back as a string, like the text argument of AddText.
        /// </summary>
        public virtual string get_DataText() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataText();
        }
        
        public virtual double get_DataTextX() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTextX", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTextX();
        }
        
        /// <summary>
        /// Returned as int, although PageColors takes its transparent argument as bool. The wrapper
        /// does no conversion between the two.
        /// </summary>
        public virtual int get_PageTransparent() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageTransparent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageTransparent();
        }
        
        /// <summary>
        /// get_DataLegend and get_DataInLegendTable share names and types with the legend and
        /// inLegendTable arguments of NewDataSet.
        /// </summary>
        public virtual string get_DataLegend() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataLegend", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataLegend();
        }
        
        public virtual bool get_DataInLegendTable() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataInLegendTable", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataInLegendTable();
        }
        
        /// <summary>
        /// Returned as short, the type of SymbolStyle's symbol parameter. The parameterless
        /// SymbolStyle sends -3 for that parameter.
        /// </summary>
        public virtual short get_DataSymbol() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataSymbol", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataSymbol();
        }
        
        /// <summary>
        /// Returned as float, matching SymbolStyle's size parameter.
        /// </summary>
        public virtual float get_DataSymbolSize() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataSymbolSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataSymbolSize();
        }
        
        /// <summary>
        /// get_DataSymbolColor and get_DataSymbolEdgeColor return ints, the same type as
        /// SymbolStyle's color1 and color2.
        /// </summary>
        public virtual int get_DataSymbolColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataSymbolColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataSymbolColor();
        }
        
        public virtual int get_DataSymbolEdgeColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataSymbolEdgeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataSymbolEdgeColor();
        }
        
        /// <summary>
        /// Returned as byte, while SymbolStyle takes edgeThickness as short. The byte type bounds
        /// this result to 0 to 255.
        /// </summary>
        public virtual byte get_DataSymbolEdgeThickness() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataSymbolEdgeThickness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataSymbolEdgeThickness();
        }
        
        /// <summary>
        /// Returned as short, the type of DataLine's style parameter.
        /// </summary>
        public virtual short get_DataLineStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataLineStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataLineStyle();
        }
        
        public virtual int get_DataLineColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataLineColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataLineColor();
        }
        
        /// <summary>
        /// Returned as byte, while DataLine takes thickness as short.
        /// </summary>
        public virtual byte get_DataLineThickness() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataLineThickness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataLineThickness();
        }
        
        /// <summary>
        /// get_DataTransparent and get_DataHide have no setter in this class.
        /// </summary>
        public virtual bool get_DataTransparent() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataTransparent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataTransparent();
        }
        
        public virtual bool get_DataHide() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_DataHide", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_DataHide();
        }
        
        /// <summary>
        /// Returns the function text as a string, the same type AddMathFunc takes for mathFunc.
        /// </summary>
        public virtual string get_MathFunc() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MathFunc", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_MathFunc();
        }
        
        /// <summary>
        /// Returned as int, while BorderStyle takes transparent as bool.
        /// </summary>
        public virtual int get_BorderTransparent() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderTransparent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderTransparent();
        }
        
        /// <summary>
        /// get_PlotAreaColor1, get_PlotAreaColor2, get_PlotAreaGradient and get_PlotAreaGShift
        /// share types with color1, color2, gradientAngle and gShift of PlotAreaColors.
        /// </summary>
        public virtual int get_PlotAreaColor1() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotAreaColor1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotAreaColor1();
        }
        
        public virtual int get_PlotAreaColor2() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotAreaColor2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotAreaColor2();
        }
        
        public virtual short get_PlotAreaGradient() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotAreaGradient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotAreaGradient();
        }
        
        public virtual float get_PlotAreaGShift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotAreaGShift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotAreaGShift();
        }
        
        /// <summary>
        /// Returned as float, while PlotAreaColors takes gStyle as short. The same type split
        /// applies to get_PageGStyle, get_BorderGStyle and get_LegendGStyle.
        /// </summary>
        public virtual float get_PlotAreaGStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotAreaGStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotAreaGStyle();
        }
        
        /// <summary>
        /// Returned as int, while PlotAreaColors takes transparent as bool.
        /// </summary>
        public virtual int get_PlotAreaTransparent() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PlotAreaTransparent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PlotAreaTransparent();
        }
        
        /// <summary>
        /// The page color getters pair by name and type with PageColors, apart from get_PageGStyle,
        /// which is a float against the short gStyle.
        /// </summary>
        public virtual int get_PageColor1() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageColor1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageColor1();
        }
        
        public virtual int get_PageColor2() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageColor2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageColor2();
        }
        
        public virtual short get_PageGradient() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageGradient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageGradient();
        }
        
        public virtual float get_PageGShift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageGShift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageGShift();
        }
        
        public virtual float get_PageGStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageGStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageGStyle();
        }
        
        /// <summary>
        /// get_PageEdgeColor and get_PageEdgeThickness have no writer in this class. PageColors
        /// takes no edge arguments.
        /// </summary>
        public virtual int get_PageEdgeColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageEdgeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageEdgeColor();
        }
        
        public virtual short get_PageEdgeThickness() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_PageEdgeThickness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_PageEdgeThickness();
        }
        
        /// <summary>
        /// The zoom and dragging flags have no setter in this class, so the wrapper can only read
        /// them.
        /// </summary>
        public virtual bool get_GraphAllowZoom() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphAllowZoom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphAllowZoom();
        }
        
        public virtual bool get_GraphShowXY() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphShowXY", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphShowXY();
        }
        
        public virtual bool get_GraphAllowDragging() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphAllowDragging", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphAllowDragging();
        }
        
        /// <summary>
        /// The graph title color and font match the int fontColor and string font of
        /// GraphTitleStyle. The vertical and horizontal shift getters return float, while
        /// GraphTitleStyle takes short and int.
        /// </summary>
        public virtual int get_GraphTitleColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphTitleColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphTitleColor();
        }
        
        public virtual string get_GraphTitleFont() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphTitleFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphTitleFont();
        }
        
        public virtual float get_GraphTitleVShift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphTitleVShift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphTitleVShift();
        }
        
        public virtual float get_GraphTitleHShift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphTitleHShift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphTitleHShift();
        }
        
        /// <summary>
        /// The border color getters pair with color1, color2, gradientAngle and gShift of
        /// BorderStyle. get_BorderGradient is a short, like gradientAngle.
        /// </summary>
        public virtual int get_BorderColor1() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderColor1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderColor1();
        }
        
        public virtual int get_BorderColor2() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderColor2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderColor2();
        }
        
        public virtual short get_BorderGradient() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderGradient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderGradient();
        }
        
        public virtual float get_BorderGShift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderGShift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderGShift();
        }
        
        public virtual float get_BorderGStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderGStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderGStyle();
        }
        
        /// <summary>
        /// get_BorderEdgeColor and get_BorderEdgeThickness have no writer in this class.
        /// BorderStyle takes no edge arguments.
        /// </summary>
        public virtual int get_BorderEdgeColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderEdgeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderEdgeColor();
        }
        
        public virtual short get_BorderEdgeThickness() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_BorderEdgeThickness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_BorderEdgeThickness();
        }
        
        /// <summary>
        /// The legend getters pair by name with LegendTableStyle parameters: font color, font,
        /// table colors, gradient, shift, edge color, left and top. Some types differ, such as an
        /// int edge thickness against a short and an int transparency against a bool.
        /// </summary>
        public virtual int get_LegendFontColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendFontColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendFontColor();
        }
        
        public virtual string get_LegendFont() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendFont();
        }
        
        public virtual int get_LegendTableColor1() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendTableColor1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendTableColor1();
        }
        
        public virtual int get_LegendTableColor2() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendTableColor2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendTableColor2();
        }
        
        public virtual short get_LegendGradient() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendGradient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendGradient();
        }
        
        /// <summary>
        /// The name is spelled get_LegendGshift with a lower-case s, unlike the GShift getters for
        /// page, plot area and border. Late-bound or reflective callers must use this exact
        /// spelling.
        /// </summary>
        public virtual float get_LegendGshift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendGshift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendGshift();
        }
        
        public virtual float get_LegendGStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendGStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendGStyle();
        }
        
        public virtual int get_LegendEdgeColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendEdgeColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendEdgeColor();
        }
        
        public virtual int get_LegendEdgeThickness() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendEdgeThickness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendEdgeThickness();
        }
        
        public virtual int get_LegendTransparent() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendTransparent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendTransparent();
        }
        
        /// <summary>
        /// get_LegendTableLeft and get_LegendTableTop return floats, the type of LegendTableStyle's
        /// leftPercent and topPercent.
        /// </summary>
        public virtual float get_LegendTableLeft() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendTableLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendTableLeft();
        }
        
        public virtual float get_LegendTableTop() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendTableTop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendTableTop();
        }
        
        /// <summary>
        /// get_GraphInclude has no writer in this class. get_GraphShowTitle shares its bool type
        /// with GraphTitleStyle's show argument.
        /// </summary>
        public virtual bool get_GraphInclude() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphInclude", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphInclude();
        }
        
        public virtual bool get_GraphShowTitle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_GraphShowTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_GraphShowTitle();
        }
        
        /// <summary>
        /// get_AxisHide has no writer in this class.
        /// </summary>
        public virtual bool get_AxisHide() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisHide", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisHide();
        }
        
        /// <summary>
        /// get_AxisValue1 and get_AxisValue2 return doubles, the type of AxisScaleStyle's value1
        /// and value2. GetAxisRange also hands back two doubles, through by-ref arguments.
        /// </summary>
        public virtual double get_AxisValue1() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisValue1", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisValue1();
        }
        
        public virtual double get_AxisValue2() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisValue2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisValue2();
        }
        
        /// <summary>
        /// Returned as byte, while AxisScaleStyle takes scaleStyle as short.
        /// </summary>
        public virtual byte get_AxisScale() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisScale", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisScale();
        }
        
        /// <summary>
        /// get_AxisLog, get_AxisReverse and get_AxisFarSide share their bool type with logScale,
        /// reverse and farSide of AxisStyle.
        /// </summary>
        public virtual bool get_AxisLog() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisLog", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisLog();
        }
        
        public virtual bool get_AxisReverse() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisReverse", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisReverse();
        }
        
        /// <summary>
        /// The labels string and the major and minor division shorts match textLabels, majorDivs
        /// and minorDivs of AxisScaleStyle.
        /// </summary>
        public virtual string get_AxisTextLabels() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTextLabels", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTextLabels();
        }
        
        public virtual short get_AxisMajorDivs() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisMajorDivs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisMajorDivs();
        }
        
        public virtual short get_AxisMinorDivs() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisMinorDivs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisMinorDivs();
        }
        
        /// <summary>
        /// get_AxisDP has no writer in this class.
        /// </summary>
        public virtual short get_AxisDP() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisDP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisDP();
        }
        
        /// <summary>
        /// get_LegendShow shares its bool type with LegendTableStyle's show. get_LegendInFront and
        /// get_LegendDragging have no writer in this class.
        /// </summary>
        public virtual bool get_LegendShow() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendShow", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendShow();
        }
        
        public virtual bool get_LegendInFront() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendInFront", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendInFront();
        }
        
        public virtual bool get_LegendDragging() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_LegendDragging", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LegendDragging();
        }
        
        /// <summary>
        /// get_ShowDataID has no writer in this class.
        /// </summary>
        public virtual bool get_ShowDataID() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_ShowDataID", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ShowDataID();
        }
        
        /// <summary>
        /// get_AxisMajGridColor and get_AxisMinGridColor return ints, the type of AxisGridStyle's
        /// majorGridColor and minorGridColor.
        /// </summary>
        public virtual int get_AxisMajGridColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisMajGridColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisMajGridColor();
        }
        
        public virtual int get_AxisMinGridColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisMinGridColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisMinGridColor();
        }
        
        /// <summary>
        /// get_AxisColor is an int like AxisStyle's lineColor. get_AxisThickness is a byte, while
        /// lineThickness is a short.
        /// </summary>
        public virtual int get_AxisColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisColor();
        }
        
        public virtual byte get_AxisThickness() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisThickness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisThickness();
        }
        
        /// <summary>
        /// The label font and color match AxisLabelStyle's font and fontColor. get_AxisLabelShift
        /// returns float against an int shift, and get_AxisLabelsHoriz has no counterpart there.
        /// </summary>
        public virtual string get_AxisLabelFont() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisLabelFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisLabelFont();
        }
        
        public virtual int get_AxisLabelColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisLabelColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisLabelColor();
        }
        
        public virtual short get_AxisLabelsHoriz() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisLabelsHoriz", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisLabelsHoriz();
        }
        
        public virtual float get_AxisLabelShift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisLabelShift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisLabelShift();
        }
        
        public virtual bool get_AxisShowLabels() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisShowLabels", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisShowLabels();
        }
        
        /// <summary>
        /// The title font and color match AxisTitleStyle's font and fontColor. get_AxisTitleShift
        /// returns float, while AxisTitleStyle takes shift as int.
        /// </summary>
        public virtual string get_AxisTitleFont() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTitleFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTitleFont();
        }
        
        public virtual int get_AxisTitleColor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTitleColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTitleColor();
        }
        
        public virtual float get_AxisTitleShift() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTitleShift", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTitleShift();
        }
        
        public virtual bool get_AxisShowTitle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisShowTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisShowTitle();
        }
        
        public virtual bool get_AxisFarSide() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisFarSide", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisFarSide();
        }
        
        /// <summary>
        /// This is a by-ref out-style call. The control writes the color into the caller's
        /// variable.
        /// </summary>
        public virtual void GetColor(ref int ecColor1) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetColor(ref ecColor1);
        }
        
        /// <summary>
        /// The index is passed by ref and is not checked against the count GetDataSetNames reports.
        /// </summary>
        public virtual void SetSelectedData(ref short dataIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSelectedData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetSelectedData(ref dataIndex);
        }
        
        /// <summary>
        /// The control writes the selected data index into the caller's variable. Any input value
        /// is passed through as is.
        /// </summary>
        public virtual void GetSelectedData(ref short dataIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSelectedData", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetSelectedData(ref dataIndex);
        }
        
        /// <summary>
        /// This selects index 1 by default. The short is boxed explicitly, because a boxed int
        /// would not bind to the by-ref short parameter.
        /// </summary>
        public virtual short SelectXaxis() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectXaxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    ((short)(1))};
            // GetMethod searches the _ecGraph interface, not this class, so the wrapper's two
            // SelectXaxis overloads do not make this lookup ambiguous.
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("SelectXaxis");
            // Invoke returns the COM result as object. The cast to short throws if the control
            // returns another type.
            return ((short)(method.Invoke(this.ocx, paramsArray)));
        }
        
        public virtual short SelectXaxis(ref short index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectXaxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The caller's index may come back changed. The returned short is a separate result
            // from the control.
            return this.ocx.SelectXaxis(ref index);
        }
        
        /// <summary>
        /// Same as SelectXaxis: defaults to index 1 and returns the control's short result.
        /// </summary>
        public virtual short SelectYaxis() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectYaxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    ((short)(1))};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("SelectYaxis");
            // The default array is local, so any value the control writes back into the index slot
            // is lost. Only the return value survives.
            return ((short)(method.Invoke(this.ocx, paramsArray)));
        }
        
        public virtual short SelectYaxis(ref short index) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectYaxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelectYaxis(ref index);
        }
        
        public virtual short SetSelectedAxis(ref short axisIndex) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSelectedAxis", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Unlike SetSelectedGraph and SetSelectedData, this setter returns a short from the
            // control, which the wrapper passes on without interpreting it.
            return this.ocx.SetSelectedAxis(ref axisIndex);
        }
        
        /// <summary>
        /// The xY argument is passed by ref. The control may both read it and write it.
        /// </summary>
        public virtual short GetSelectedAxisIndex(ref short xY) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSelectedAxisIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The returned short and the written-back xY are two separate outputs of the same COM
            // call.
            return this.ocx.GetSelectedAxisIndex(ref xY);
        }
        
        public virtual string GraphTitle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This is a method rather than a property, so designer serialization does not call it,
            // and each call asks the control for the title again.
            return this.ocx.GraphTitle();
        }
        
        public virtual void GetAxisNames(ref System.Array axisNames, ref short numAxes) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAxisNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The same contract as GetGraphNames applies: take the count from numAxes, not from
            // the array's bounds.
            this.ocx.GetAxisNames(ref axisNames, ref numAxes);
        }
        
        public virtual void GetDataSetNames(ref System.Array dataSetNames, ref short numDataSets) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDataSetNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Take the count from numDataSets. The array reference passed in may be replaced by
            // the control.
            this.ocx.GetDataSetNames(ref dataSetNames, ref numDataSets);
        }
        
        /// <summary>
        /// Returned as object because the control exposes a variant.
        /// </summary>
        public virtual object get_AxisTitle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTitle();
        }
        
        /// <summary>
        /// get_AxisGridMajor and get_AxisGridMinor share their bool type with AxisGridStyle's
        /// majorGridShow and minorGridShow.
        /// </summary>
        public virtual bool get_AxisGridMajor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisGridMajor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisGridMajor();
        }
        
        public virtual bool get_AxisGridMinor() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisGridMinor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisGridMinor();
        }
        
        /// <summary>
        /// The tick length is a float like AxisTickStyle's length. The inside, outside and
        /// both-ends getters match its three bool parameters.
        /// </summary>
        public virtual float get_AxisTickLength() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTickLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTickLength();
        }
        
        public virtual bool get_AxisTicksBothEnds() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTicksBothEnds", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTicksBothEnds();
        }
        
        public virtual bool get_AxisTicksInside() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTicksInside", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTicksInside();
        }
        
        public virtual bool get_AxisTicksOutside() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTicksOutside", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTicksOutside();
        }
        
        /// <summary>
        /// Returned as byte, while AxisTickStyle takes thickness as short.
        /// </summary>
        public virtual byte get_AxisTickThickness() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_AxisTickThickness", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_AxisTickThickness();
        }
        
        /// <summary>
        /// The control writes both range ends into the caller's variables.
        /// </summary>
        public virtual void GetAxisRange(ref double a1, ref double a2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAxisRange", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The parameters are ref, not out, so the caller's starting values are passed in as
            // well before the control overwrites them.
            this.ocx.GetAxisRange(ref a1, ref a2);
        }
        
        public virtual void SetTooltip(ref string tooltip) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetTooltip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The string goes to the control by ref. The Windows Forms ToolTip component is not
            // involved.
            this.ocx.SetTooltip(ref tooltip);
        }
        
        /// <summary>
        /// Defaults to portrait (landscape false).
        /// </summary>
        public virtual void PrintImage() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The default is boxed as bool to bind to landscape. A boxed int 0 would not bind.
            object[] paramsArray = new object[] {
                    false};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("PrintImage");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void PrintImage(ref bool landscape) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PrintImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // landscape is by ref, so the caller's flag may be changed by the control.
            this.ocx.PrintImage(ref landscape);
        }
        
        public virtual void SaveImage(ref string filename) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveImage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The file name is passed on unchanged, with no path check in the wrapper, so any
            // failure to write the image comes from the control.
            this.ocx.SaveImage(ref filename);
        }
        
        public virtual void SetCrossHair(ref short style) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetCrossHair", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // style is a by-ref short. Its accepted values are defined by the control, not checked
            // here.
            this.ocx.SetCrossHair(ref style);
        }
        
        /// <summary>
        /// The string is passed by ref to the control as it stands.
        /// </summary>
        public virtual void RegisterecGraph(ref string s) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RegisterecGraph", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RegisterecGraph(ref s);
        }
        
        /// <summary>
        /// This sends the control the defaults -1, -1 (as a short), false, false and false. The
        /// element types int, short, bool, bool, bool must match the full overload's parameters.
        /// </summary>
        public virtual void AxisStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Slot 0 stays a boxed int because lineColor is int, while slot 1 needs the explicit
            // short cast to match lineThickness.
            object[] paramsArray = new object[] {
                    -1,
                    ((short)(-1)),
                    false,
                    false,
                    false};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AxisStyle");
            // The five values are discarded after the call, unlike the full overload, which
            // returns whatever the control wrote into the caller's variables.
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void AxisStyle(ref int lineColor, ref short lineThickness, ref bool logScale, ref bool reverse, ref bool farSide) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All five style values are by ref, so the caller sees any value the control adjusts.
            this.ocx.AxisStyle(ref lineColor, ref lineThickness, ref logScale, ref reverse, ref farSide);
        }
        
        /// <summary>
        /// Defaults are 0 and 0 for the values, 0 and 0 for the divisions, -1 for the scale style,
        /// and an empty string for the labels.
        /// </summary>
        public virtual void AxisScaleStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisScaleStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The order is value1, value2, majorDivs, minorDivs, scaleStyle, then textLabels. The
            // three shorts need explicit casts, because integer literals box as int.
            object[] paramsArray = new object[] {
                    ((double)(0)),
                    ((double)(0)),
                    ((short)(0)),
                    ((short)(0)),
                    ((short)(-1)),
                    ""};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AxisScaleStyle");
            // Nothing reads paramsArray after the call, so changes the control makes to these
            // defaults are not visible.
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void AxisScaleStyle(ref double value1, ref double value2, ref short majorDivs, ref short minorDivs, ref short scaleStyle, ref string textLabels) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisScaleStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Six by-ref values go to the control, and each may come back changed.
            this.ocx.AxisScaleStyle(ref value1, ref value2, ref majorDivs, ref minorDivs, ref scaleStyle, ref textLabels);
        }
        
        /// <summary>
        /// Defaults are an empty title and font, -1 for color and shift, and show true.
        /// </summary>
        public virtual void AxisTitleStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisTitleStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The literals -1 box as int, which is what the full overload's int fontColor and
            // shift need, so no cast is written for them.
            object[] paramsArray = new object[] {
                    "",
                    "",
                    -1,
                    -1,
                    true};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AxisTitleStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void AxisTitleStyle(ref string title, ref string font, ref int fontColor, ref int shift, ref bool show) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisTitleStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The title and font strings are by ref, so the caller's strings may be replaced by
            // the control.
            this.ocx.AxisTitleStyle(ref title, ref font, ref fontColor, ref shift, ref show);
        }
        
        /// <summary>
        /// Defaults are an empty font, -1 for color, 0 for shift, 0 for angle, and show true. The
        /// angle must be boxed as float to bind.
        /// </summary>
        public virtual void AxisLabelStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisLabelStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Slot 2 (shift) stays a boxed int 0, while slot 3 is cast to float. The same literal
            // 0 must be boxed two ways to fit neighbouring parameters.
            object[] paramsArray = new object[] {
                    "",
                    -1,
                    0,
                    ((float)(0)),
                    true};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AxisLabelStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void AxisLabelStyle(ref string font, ref int fontColor, ref int shift, ref float labelAngle, ref bool show) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisLabelStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AxisLabelStyle(ref font, ref fontColor, ref shift, ref labelAngle, ref show);
        }
        
        /// <summary>
        /// Defaults are -1 for both grid colors, with both grids shown.
        /// </summary>
        public virtual void AxisGridStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisGridStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Two ints then two bools match the full overload. Int and bool literals already box
            // to those types, so no casts are needed.
            object[] paramsArray = new object[] {
                    -1,
                    -1,
                    true,
                    true};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AxisGridStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void AxisGridStyle(ref int majorGridColor, ref int minorGridColor, ref bool majorGridShow, ref bool minorGridShow) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisGridStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AxisGridStyle(ref majorGridColor, ref minorGridColor, ref majorGridShow, ref minorGridShow);
        }
        
        /// <summary>
        /// Defaults are -1 (short) for thickness and -1 (float) for length, with inside true,
        /// outside false and bothEnds true.
        /// </summary>
        public virtual void AxisTickStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisTickStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // -1F is a float literal, so it boxes as float for length without a cast. thickness
            // needs the explicit short cast.
            object[] paramsArray = new object[] {
                    ((short)(-1)),
                    -1F,
                    true,
                    false,
                    true};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("AxisTickStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void AxisTickStyle(ref short thickness, ref float length, ref bool inside, ref bool outside, ref bool bothEnds) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AxisTickStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AxisTickStyle(ref thickness, ref length, ref inside, ref outside, ref bothEnds);
        }
        
        /// <summary>
        /// All four positions default to -1 as floats. The value is passed unchanged to the
        /// control.
        /// </summary>
        public virtual void GraphPosition() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    ((float)(-1)),
                    ((float)(-1)),
                    ((float)(-1)),
                    ((float)(-1))};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("GraphPosition");
            // GraphPosition and BorderWidths send -1 in every slot, unlike NewGraph's zero
            // defaults. What -1 means is left to the control.
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void GraphPosition(ref float left, ref float top, ref float width, ref float height) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphPosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The four floats are by ref. After the call they hold the values the control left,
            // which get_GraphLeft and its siblings also report.
            this.ocx.GraphPosition(ref left, ref top, ref width, ref height);
        }
        
        /// <summary>
        /// All four widths default to -1 as floats.
        /// </summary>
        public virtual void BorderWidths() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderWidths", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    ((float)(-1)),
                    ((float)(-1)),
                    ((float)(-1)),
                    ((float)(-1))};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("BorderWidths");
            // The defaults are discarded after the call. Use the full overload to see what the
            // control stored.
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void BorderWidths(ref float left, ref float top, ref float right, ref float bottom) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderWidths", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.BorderWidths(ref left, ref top, ref right, ref bottom);
        }
        
        /// <summary>
        /// This array has ten elements, and their types and order must match the full overload:
        /// int, int, short, float, short, bool, then four floats. gStyle defaults to 1 and
        /// transparent to false.
        /// </summary>
        public virtual void BorderStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Slots 0 to 5 repeat PageColors' default values, and slots 6 to 9 repeat
            // BorderWidths' four -1 floats, so this one call sends both sets.
            object[] paramsArray = new object[] {
                    -1,
                    -1,
                    ((short)(-1)),
                    ((float)(-1)),
                    ((short)(1)),
                    false,
                    ((float)(-1)),
                    ((float)(-1)),
                    ((float)(-1)),
                    ((float)(-1))};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("BorderStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void BorderStyle(ref int color1, ref int color2, ref short gradientAngle, ref float gShift, ref short gStyle, ref bool transparent, ref float left, ref float top, ref float right, ref float bottom) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Ten by-ref values cross in one call, combining the color and gradient settings with
            // the four border widths.
            this.ocx.BorderStyle(ref color1, ref color2, ref gradientAngle, ref gShift, ref gStyle, ref transparent, ref left, ref top, ref right, ref bottom);
        }
        
        /// <summary>
        /// Same defaults as the first six BorderStyle arguments, including gStyle 1 and transparent
        /// false.
        /// </summary>
        public virtual void PageColors() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageColors", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    -1,
                    -1,
                    ((short)(-1)),
                    ((float)(-1)),
                    ((short)(1)),
                    false};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("PageColors");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void PageColors(ref int color1, ref int color2, ref short gradientAngle, ref float gShift, ref short gStyle, ref bool transparent) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PageColors", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PageColors(ref color1, ref color2, ref gradientAngle, ref gShift, ref gStyle, ref transparent);
        }
        
        /// <summary>
        /// Same defaults as PageColors.
        /// </summary>
        public virtual void PlotAreaColors() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlotAreaColors", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    -1,
                    -1,
                    ((short)(-1)),
                    ((float)(-1)),
                    ((short)(1)),
                    false};
            // PageColors and PlotAreaColors build identical arrays and differ only in the
            // looked-up method name. A change to one default set has to be copied to the other to
            // keep them alike.
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("PlotAreaColors");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void PlotAreaColors(ref int color1, ref int color2, ref short gradientAngle, ref float gShift, ref short gStyle, ref bool transparent) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlotAreaColors", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PlotAreaColors(ref color1, ref color2, ref gradientAngle, ref gShift, ref gStyle, ref transparent);
        }
        
        /// <summary>
        /// The title and font default to empty. fontColor defaults to -1, horizShift to 0 as a
        /// short, verticalShift to 0 as an int, and show to true.
        /// </summary>
        public virtual void GraphTitleStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // horizShift needs the short cast, while verticalShift stays an int literal, matching
            // the full overload's short and int parameters.
            object[] paramsArray = new object[] {
                    "",
                    "",
                    -1,
                    ((short)(0)),
                    0,
                    true};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("GraphTitleStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void GraphTitleStyle(ref string title, ref string font, ref int fontColor, ref short horizShift, ref int verticalShift, ref bool show) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GraphTitleStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GraphTitleStyle(ref title, ref font, ref fontColor, ref horizShift, ref verticalShift, ref show);
        }
        
        /// <summary>
        /// This array has thirteen elements matching the full overload in order. Percent positions
        /// and the gradient shift are floats, the edge thickness and gradient angle are shorts, and
        /// gStyle defaults to 1.
        /// </summary>
        public virtual void LegendTableStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendTableStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Slot by slot: font "", fontColor -1, leftPercent -1f, topPercent -1f, edgeColor -1,
            // edgeThickness (short)-1, color1 -1, color2 -1, gradientAngle (short)-1, gShift -1f,
            // gStyle (short)1, transparent false, show true.
            object[] paramsArray = new object[] {
                    "",
                    -1,
                    ((float)(-1)),
                    ((float)(-1)),
                    -1,
                    ((short)(-1)),
                    -1,
                    -1,
                    ((short)(-1)),
                    ((float)(-1)),
                    ((short)(1)),
                    false,
                    true};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("LegendTableStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void LegendTableStyle(ref string font, ref int fontColor, ref float leftPercent, ref float topPercent, ref int edgeColor, ref short edgeThickness, ref int color1, ref int color2, ref short gradientAngle, ref float gShift, ref short gStyle, ref bool transparent, ref bool show) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LegendTableStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Thirteen by-ref values; any that the control changes come back to the caller's
            // variables.
            this.ocx.LegendTableStyle(ref font, ref fontColor, ref leftPercent, ref topPercent, ref edgeColor, ref edgeThickness, ref color1, ref color2, ref gradientAngle, ref gShift, ref gStyle, ref transparent, ref show);
        }
        
        /// <summary>
        /// This array has fourteen elements. The symbol defaults to -3 as a short, barBaseValue to
        /// 0 as a double, showErrorBar to true, the text font to empty, and errorBarColor to 0.
        /// Every boxed type must match the COM parameter, or the reflected call fails.
        /// </summary>
        public virtual void SymbolStyle() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SymbolStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Slot by slot: symbol -3, size -1f, color1 -1, color2 -1, edgeThickness (short)-1,
            // bar3D false, barOffset 0f, barShadow false, stacked false, barBase false,
            // barBaseValue 0.0, showErrorBar true, textFont "", errorBarColor 0.
            object[] paramsArray = new object[] {
                    ((short)(-3)),
                    ((float)(-1)),
                    -1,
                    -1,
                    ((short)(-1)),
                    false,
                    ((float)(0)),
                    false,
                    false,
                    false,
                    ((double)(0)),
                    true,
                    "",
                    0};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("SymbolStyle");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void SymbolStyle(ref short symbol, ref float size, ref int color1, ref int color2, ref short edgeThickness, ref bool bar3D, ref float barOffset, ref bool barShadow, ref bool stacked, ref bool barBase, ref double barBaseValue, ref bool showErrorBar, ref string textFont, ref int errorBarColor) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SymbolStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Fourteen by-ref values cross in one call. The order must match the interface
            // exactly, because C# binds ref arguments by position here.
            this.ocx.SymbolStyle(ref symbol, ref size, ref color1, ref color2, ref edgeThickness, ref bar3D, ref barOffset, ref barShadow, ref stacked, ref barBase, ref barBaseValue, ref showErrorBar, ref textFont, ref errorBarColor);
        }
        
        /// <summary>
        /// Defaults are -1 for color, with thickness and style both 1 as shorts.
        /// </summary>
        public virtual void DataLine() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // color is an int slot, and thickness and style are short slots. Both shorts default
            // to 1 rather than -1.
            object[] paramsArray = new object[] {
                    -1,
                    ((short)(1)),
                    ((short)(1))};
            System.Reflection.MethodInfo method = typeof(ecGraphOcx._ecGraph).GetMethod("DataLine");
            method.Invoke(this.ocx, paramsArray);
        }
        
        public virtual void DataLine(ref int color, ref short thickness, ref short style) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DataLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DataLine(ref color, ref thickness, ref style);
        }
        
        /// <summary>
        /// Every argument is by ref. The control writes the current gradient settings into the
        /// caller's variables.
        /// </summary>
        public virtual void GetGradient(ref int ecColor1, ref int ecColor2, ref float gAngle, ref float gShift, ref short gStyle) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetGradient", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // gAngle comes back as float, while PageColors, PlotAreaColors and BorderStyle take
            // gradientAngle as short.
            this.ocx.GetGradient(ref ecColor1, ref ecColor2, ref gAngle, ref gShift, ref gStyle);
        }

        /// <summary>
        /// Called by AxHost when the control is ready to raise events. If the multicaster or the
        /// connection point cannot be created, the exception is swallowed and the control still
        /// works, but no events reach the .NET handlers.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The multicaster gets this wrapper so it can call the internal Raise methods.
                // Because it is created before the cookie, a failure in the cookie constructor
                // leaves eventMulticaster set while cookie keeps its previous value.
                this.eventMulticaster = new AxecGraphEventMulticaster(this);
                // The last argument must be the control's event interface. Connecting any other
                // interface would not deliver these events.
                this.cookie = new Stubs.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(ecGraphOcx.__ecGraph));
            }
            catch (System.Exception ) {
            }
        }

        /// <summary>
        /// Called by AxHost during teardown. Any exception, including one thrown when no cookie was
        /// ever created, is swallowed so disposal can continue.
        /// </summary>
        protected override void DetachSink() {
      try {
        // Disconnect does not clear the cookie field, so it still refers to the disconnected
        // cookie afterwards.
        this.cookie.Disconnect();
      }
      catch (System.Exception ) {
      }
        }

        /// <summary>
        /// Called by AxHost after the control is created. If the cast fails, the exception is
        /// swallowed and the field stays null, so later calls throw InvalidActiveXStateException
        /// instead of failing here.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // GetOcx supplies the control object, and the cast asks it for the _ecGraph
                // interface. This is the one place that assigns ocx, so every null check in the
                // class depends on this line.
                this.ocx = ((ecGraphOcx._ecGraph)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called by the event multicaster. Nothing is raised when no handler is subscribed.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, __ecGraph_ClickEvent e) {
            // Invocation runs the subscribers in the order they were added, on the thread the
            // multicaster calls from. An exception in one handler skips the remaining handlers and
            // propagates back to the multicaster.
            if ((this.onClickEventHandler != null)) {
                // sender is forwarded as received. The wrapper does not substitute itself as the
                // sender.
                this.onClickEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnDblClick(object sender, __ecGraph_DblClickEvent e) {
            if ((this.onDblClickEventHandler != null)) {
                // DblClick handlers get the control's __ecGraph_DblClickEvent argument, not the
                // EventArgs that Windows Forms passes for a double click.
                this.onDblClickEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, __ecGraph_MouseMoveEvent e) {
            if ((this.onMouseMoveEventHandler != null)) {
                // Handlers run synchronously inside the multicaster's call, and nothing here
                // throttles the event, so a slow handler delays the return to the control for each
                // move it reports.
                this.onMouseMoveEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, __ecGraph_KeyPressEvent e) {
            if ((this.onKeyPressEventHandler != null)) {
                // Key data reaches handlers in the control's __ecGraph_KeyPressEvent type, not in
                // a Windows Forms KeyPressEventArgs.
                this.onKeyPressEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnNewGraphInFront(object sender, System.EventArgs e) {
            if ((this.onNewGraphInFrontEventHandler != null)) {
                // The EventArgs instance is forwarded as given. Nothing here creates or changes
                // event data.
                this.onNewGraphInFrontEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnGraphScaleChanged(object sender, System.EventArgs e) {
            if ((this.onGraphScaleChangedEventHandler != null)) {
                // This uses the same check-then-invoke pattern as the other Raise methods. With no
                // subscribers the call returns at once.
                this.onGraphScaleChangedEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnGraphPositionChanged(object sender, System.EventArgs e) {
            if ((this.onGraphPositionChangedEventHandler != null)) {
                // The handlers for GraphPositionChanged run here, in subscription order.
                this.onGraphPositionChangedEventHandler(sender, e);
            }
        }
        
        internal void RaiseOnLegendPositionChanged(object sender, System.EventArgs e) {
            if ((this.onLegendPositionChangedEventHandler != null)) {
                // The handlers for LegendPositionChanged run here. The argument carries no legend
                // data.
                this.onLegendPositionChangedEventHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the control's error argument through to subscribers unchanged.
        /// </summary>
        internal void RaiseOnErrorMsg(object sender, __ecGraph_ErrorMsgEvent e) {
            if ((this.onErrorMsgEventHandler != null)) {
                // Each subscriber receives the same error argument instance, so a change one
                // handler makes to it is seen by the handlers after it.
                this.onErrorMsgEventHandler(sender, e);
            }
        }
    }
}

#pragma warning restore 1591
