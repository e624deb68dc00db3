/*
 * Connects .NET event handlers to a COM graph control's outgoing dispatch interface. Adding a
 * handler goes through the provider's add_ method. That method finds the control's connection
 * point on first use, creates one sink object that holds only that delegate, registers the sink
 * with Advise, and keeps it in a list along with its cookie. When the control fires an event it
 * calls the matching DispId on each registered sink, and the sink passes the arguments by
 * reference to its delegate if that slot is set. Removing a handler unadvises and drops the first
 * matching sink, and the connection point is released when the last sink goes; add and remove
 * share that state under a lock on the provider.
 */
namespace ecGraphOcx
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    
    
    /// <summary>
    /// Receives the control's event calls by implementing its outgoing interface. The provider
    /// creates one instance per subscribed handler, so only one delegate field is ever set and the
    /// other methods do nothing. With ClassInterfaceType.None, COM sees no generated class
    /// interface, only __ecGraph.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class __ecGraph_SinkHelper : __ecGraph
    {
        
        /// <summary>
        /// Set only by add_Click. It stays null on sinks created for any other event, which is why
        /// Click tests it before calling.
        /// </summary>
        public __ecGraph_ClickEventHandler m_ClickDelegate;
        
        public __ecGraph_DblClickEventHandler m_DblClickDelegate;
        
        public __ecGraph_MouseMoveEventHandler m_MouseMoveDelegate;
        
        public __ecGraph_KeyPressEventHandler m_KeyPressDelegate;
        
        public __ecGraph_NewGraphInFrontEventHandler m_NewGraphInFrontDelegate;
        
        public __ecGraph_GraphScaleChangedEventHandler m_GraphScaleChangedDelegate;
        
        public __ecGraph_GraphPositionChangedEventHandler m_GraphPositionChangedDelegate;
        
        public __ecGraph_LegendPositionChangedEventHandler m_LegendPositionChangedDelegate;
        
        public __ecGraph_ErrorMsgEventHandler m_ErrorMsgDelegate;
        
        /// <summary>
        /// Cookie returned by Advise. remove_ methods pass it to Unadvise to disconnect exactly
        /// this sink. It stays zero until Advise has succeeded.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The coordinates are passed by reference, so values a handler writes into x or y go back
        /// to the control through the [In, Out] marshaling of the interface method.
        /// </summary>
        public void Click(ref double x, ref double y)
        {
            if ((this.m_ClickDelegate != null))
            {
                this.m_ClickDelegate(ref x, ref y);
            }
        }
        
        public void DblClick(ref double x, ref double y)
        {
            if ((this.m_DblClickDelegate != null))
            {
                this.m_DblClickDelegate(ref x, ref y);
            }
        }
        
        public void MouseMove(ref double x, ref double y)
        {
            if ((this.m_MouseMoveDelegate != null))
            {
                this.m_MouseMoveDelegate(ref x, ref y);
            }
        }
        
        /// <summary>
        /// keyAscii is also by reference, so a handler can replace the key code the control sees
        /// once the call returns, in the same way as the coordinates.
        /// </summary>
        public void KeyPress(ref short keyAscii, ref double x, ref double y)
        {
            if ((this.m_KeyPressDelegate != null))
            {
                this.m_KeyPressDelegate(ref keyAscii, ref x, ref y);
            }
        }
        
        /// <summary>
        /// This and the next three notifications carry no data. Each forwards the call only if this
        /// sink was created for that event.
        /// </summary>
        public void NewGraphInFront()
        {
            if ((this.m_NewGraphInFrontDelegate != null))
            {
                this.m_NewGraphInFrontDelegate();
            }
        }
        
        public void GraphScaleChanged()
        {
            if ((this.m_GraphScaleChangedDelegate != null))
            {
                this.m_GraphScaleChangedDelegate();
            }
        }
        
        public void GraphPositionChanged()
        {
            if ((this.m_GraphPositionChangedDelegate != null))
            {
                this.m_GraphPositionChangedDelegate();
            }
        }
        
        public void LegendPositionChanged()
        {
            if ((this.m_LegendPositionChangedDelegate != null))
            {
                this.m_LegendPositionChangedDelegate();
            }
        }
        
        /// <summary>
        /// Both strings are marshaled as BSTRs in both directions, so replacement text assigned by
        /// the handler reaches the control.
        /// </summary>
        public void ErrorMsg(ref string source, ref string description)
        {
            if ((this.m_ErrorMsgDelegate != null))
            {
                this.m_ErrorMsgDelegate(ref source, ref description);
            }
        }
        
        /// <summary>
        /// Internal, so only this assembly, such as the provider, builds sinks. Starting with every
        /// delegate null means a new sink forwards nothing until the provider assigns the one slot
        /// it was made for.
        /// </summary>
        internal __ecGraph_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_NewGraphInFrontDelegate = null;
            this.m_GraphScaleChangedDelegate = null;
            this.m_GraphPositionChangedDelegate = null;
            this.m_LegendPositionChangedDelegate = null;
            this.m_ErrorMsgDelegate = null;
        }
    }
    
    internal sealed partial class __ecGraph_EventProvider : __ecGraph_Event, IDisposable
    {
        
        /// <summary>
        /// Assigned once by the constructor and used only by Init to look up the connection point.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds every live sink so the remove_ methods can find a sink by its delegate and read
        /// its cookie. It is null before the first add and again after the last sink is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Null means not connected. Every add_ method tests this field to decide whether Init must
        /// run first.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point for the event interface identified by the GUID built
        /// below, then starts an empty sink list. The field is assigned only after
        /// FindConnectionPoint returns, so if that call throws, the provider stays unconnected and
        /// the next add tries again.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP;
            Guid iid = new Guid(new byte[] {
                        112,
                        36,
                        216,
                        101,
                        190,
                        28,
                        196,
                        64,
                        165,
                        35,
                        178,
                        175,
                        111,
                        23,
                        227,
                        75});
            // FindConnectionPoint is declared void in ComTypes, so a failing HRESULT comes back as
            // an exception, not a status code.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iid, out pCP);
            this.m_ConnectionPoint = pCP;
            // A fresh list is made on every Init. Init runs only while m_ConnectionPoint is null:
            // before the first add, or after the last remove has cleared both fields.
            this.m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Each call makes its own sink and its own Advise, so adding the same handler twice gives
        /// two connections and two calls per click. The lock stops a concurrent add or remove from
        /// seeing a half-built connection.
        /// </summary>
        public void add_Click(__ecGraph_ClickEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                // If Advise throws, the sink never reaches the list, so nothing is left to
                // unadvise. The connection point found by Init stays in place for the next
                // attempt.
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                // The delegate is assigned after Advise. An event arriving before this line finds
                // a null slot and is ignored.
                sink.m_ClickDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Searches sinks in insertion order and removes only the first one whose Click delegate
        /// equals the given handler. Delegate.Equals compares target and method, so a new delegate
        /// for the same method on the same object still matches. A handler that was never added, or
        /// a call when no list exists, changes nothing.
        /// </summary>
        public void remove_Click(__ecGraph_ClickEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    // The count is read once. It stays valid because the loop breaks right after
                    // RemoveAt, before the shortened list could be indexed again.
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        // Sinks made for other events have null here and are skipped, so all nine
                        // events can share one list without matching each other's handlers.
                        if ((
                                    (sink.m_ClickDelegate != null) 
                                    && sink.m_ClickDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            // The cookie stored at add time tells the connection point which of
                            // its connections to drop.
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            // helperCount is the size before removal, so 1 means the list is now
                            // empty. With one Click sink and one MouseMove sink, removing Click
                            // sees 2 and keeps the connection point. Removing MouseMove afterwards
                            // sees 1 and releases it. Clearing both fields returns the provider to
                            // its starting state, so the next add_ runs Init again.
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Click, but fills only the DblClick slot of the new sink, so
        /// double-clicks reach only sinks created here.
        /// </summary>
        public void add_DblClick(__ecGraph_DblClickEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_DblClickDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the DblClick slot. If a handler was added twice, each
        /// call removes one of its connections.
        /// </summary>
        public void remove_DblClick(__ecGraph_DblClickEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_DblClickDelegate != null) 
                                    && sink.m_DblClickDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            // The connection point is shared by all events, so it is released only
                            // when no sink for any event remains.
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Each MouseMove subscription is a separately advised connection, so the control makes one
        /// dispatch call per such sink for every mouse move.
        /// </summary>
        public void add_MouseMove(__ecGraph_MouseMoveEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_MouseMoveDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the MouseMove slot. Other event slots on the list are
        /// skipped because they are null here.
        /// </summary>
        public void remove_MouseMove(__ecGraph_MouseMoveEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_MouseMoveDelegate != null) 
                                    && sink.m_MouseMoveDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Click. The resulting sink forwards the key code and both coordinates
        /// by reference.
        /// </summary>
        public void add_KeyPress(__ecGraph_KeyPressEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_KeyPressDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the KeyPress slot.
        /// </summary>
        public void remove_KeyPress(__ecGraph_KeyPressEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_KeyPressDelegate != null) 
                                    && sink.m_KeyPressDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Click for the parameterless NewGraphInFront notification.
        /// </summary>
        public void add_NewGraphInFront(__ecGraph_NewGraphInFrontEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_NewGraphInFrontDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the NewGraphInFront slot.
        /// </summary>
        public void remove_NewGraphInFront(__ecGraph_NewGraphInFrontEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_NewGraphInFrontDelegate != null) 
                                    && sink.m_NewGraphInFrontDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Click for the parameterless GraphScaleChanged notification.
        /// </summary>
        public void add_GraphScaleChanged(__ecGraph_GraphScaleChangedEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_GraphScaleChangedDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the GraphScaleChanged slot.
        /// </summary>
        public void remove_GraphScaleChanged(__ecGraph_GraphScaleChangedEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_GraphScaleChangedDelegate != null) 
                                    && sink.m_GraphScaleChangedDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Click for the parameterless GraphPositionChanged notification.
        /// </summary>
        public void add_GraphPositionChanged(__ecGraph_GraphPositionChangedEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_GraphPositionChangedDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the GraphPositionChanged slot.
        /// </summary>
        public void remove_GraphPositionChanged(__ecGraph_GraphPositionChangedEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_GraphPositionChangedDelegate != null) 
                                    && sink.m_GraphPositionChangedDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Click for the parameterless LegendPositionChanged notification.
        /// </summary>
        public void add_LegendPositionChanged(__ecGraph_LegendPositionChangedEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_LegendPositionChangedDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the LegendPositionChanged slot.
        /// </summary>
        public void remove_LegendPositionChanged(__ecGraph_LegendPositionChangedEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_LegendPositionChangedDelegate != null) 
                                    && sink.m_LegendPositionChangedDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Same steps as add_Click; the sink forwards the control's source and description strings.
        /// </summary>
        public void add_ErrorMsg(__ecGraph_ErrorMsgEventHandler eventHandler)
        {
            __ecGraph_SinkHelper sink;
            lock (this)
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                sink = new __ecGraph_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sink, out cookie);
                sink.m_dwCookie = cookie;
                sink.m_ErrorMsgDelegate = eventHandler;
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        /// <summary>
        /// Mirrors remove_Click, matching on the ErrorMsg slot.
        /// </summary>
        public void remove_ErrorMsg(__ecGraph_ErrorMsgEventHandler eventHandler)
        {
            lock (this)
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int helperCount = this.m_aEventSinkHelpers.Count;
                    for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                    {
                        __ecGraph_SinkHelper sink;
                        sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                        if ((
                                    (sink.m_ErrorMsgDelegate != null) 
                                    && sink.m_ErrorMsgDelegate.Equals(eventHandler)))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if ((helperCount == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        
        /// <summary>
        /// Only stores the container; no COM call happens until the first handler is added. The
        /// cast throws InvalidCastException if the object does not implement
        /// IConnectionPointContainer.
        /// </summary>
        public __ecGraph_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            // Runs Cleanup directly, then SuppressFinalize stops the garbage collector from
            // running it a second time.
            this.Cleanup();
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// The outgoing interface the control calls to raise events, implemented by the sink helper.
    /// InterfaceIsIDispatch means calls arrive through IDispatch by DispId, so the DispId values,
    /// not method names or order, must match what the control fires.
    /// </summary>
    [ComImport()]
    [Guid("65D82470-1CBE-40C4-A523-B2AF6F17E34B")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface __ecGraph
    {
        /// <summary>
        /// PreserveSig keeps the void signature with no HRESULT translation. InternalCall with the
        /// Runtime code type marks each member as supplied by the COM interop layer, not by IL.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void Click([Out(), In()] ref double X, [Out(), In()] ref double Y);
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void DblClick([Out(), In()] ref double X, [Out(), In()] ref double Y);
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void MouseMove([Out(), In()] ref double X, [Out(), In()] ref double Y);
        
        /// <summary>
        /// KeyAscii is a 16-bit integer passed by reference, matching the short in the KeyPress
        /// delegate and sink method.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void KeyPress([Out(), In()] ref short KeyAscii, [Out(), In()] ref double X, [Out(), In()] ref double Y);
        
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void NewGraphInFront();
        
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void GraphScaleChanged();
        
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void GraphPositionChanged();
        
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void LegendPositionChanged();
        
        /// <summary>
        /// Both string parameters use BStr marshaling, matching the ErrorMsg delegate that the sink
        /// forwards to.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [PreserveSig()]
        void ErrorMsg([Out(), In(), MarshalAs(UnmanagedType.BStr)] ref string Source, [Out(), In(), MarshalAs(UnmanagedType.BStr)] ref string Description);
    }

    /// <summary>
    /// The interface callers use for the control: the members of _ecGraph plus the events of
    /// __ecGraph_Event. The CoClass attribute lets C# code write new ecGraph(), which creates an
    /// ecGraphClass instance.
    /// </summary>
    [ComImport()]
    [Guid("323FC8C8-0506-4E27-ABED-0F3D6F50EDE3")]
    [CoClass(typeof(ecGraphClass))]
    public interface ecGraph : _ecGraph, __ecGraph_Event
    {
    }

    /// <summary>
    /// ComEventInterface ties these events to the __ecGraph source interface and to
    /// __ecGraph_EventProvider. Subscribing with += on the COM object therefore reaches the
    /// provider's add_ method of the same name, and -= reaches its remove_ method.
    /// </summary>
    [ComEventInterface(typeof(__ecGraph), typeof(__ecGraph_EventProvider))]
    [ComVisible(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface __ecGraph_Event
    {
        /// <summary>
        /// Each event's name selects its add_/remove_ pair on the provider. Its delegate type fixes
        /// the signature the matching sink method forwards to.
        /// </summary>
        event __ecGraph_ClickEventHandler Click;
        event __ecGraph_DblClickEventHandler DblClick;
        event __ecGraph_MouseMoveEventHandler MouseMove;
        event __ecGraph_KeyPressEventHandler KeyPress;
        event __ecGraph_NewGraphInFrontEventHandler NewGraphInFront;
        event __ecGraph_GraphScaleChangedEventHandler GraphScaleChanged;
        event __ecGraph_GraphPositionChangedEventHandler GraphPositionChanged;
        event __ecGraph_LegendPositionChangedEventHandler LegendPositionChanged;
        event __ecGraph_ErrorMsgEventHandler ErrorMsg;
    }

    /// <summary>
    /// Each delegate mirrors its source-interface method parameter for parameter, including ref and
    /// [In, Out], so a sink can pass its arguments straight through. ComVisible(false) keeps the
    /// delegates out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void __ecGraph_ClickEventHandler([Out(), In()] ref double X, [Out(), In()] ref double Y);

    [ComVisible(false)]
    public delegate void __ecGraph_DblClickEventHandler([Out(), In()] ref double X, [Out(), In()] ref double Y);

    /// <summary>
    /// BStr marshaling on both strings matches the ErrorMsg method of the source interface.
    /// </summary>
    [ComVisible(false)]
    public delegate void __ecGraph_ErrorMsgEventHandler([Out(), In(), MarshalAs(UnmanagedType.BStr)] ref string Source, [Out(), In(), MarshalAs(UnmanagedType.BStr)] ref string Description);

    /// <summary>
    /// A notification with no arguments. The handler learns only that the event happened.
    /// </summary>
    [ComVisible(false)]
    public delegate void __ecGraph_GraphPositionChangedEventHandler();

    [ComVisible(false)]
    public delegate void __ecGraph_GraphScaleChangedEventHandler();

    /// <summary>
    /// The key code comes first as a short, then the two coordinates, all by reference, in the same
    /// order as the KeyPress dispatch method.
    /// </summary>
    [ComVisible(false)]
    public delegate void __ecGraph_KeyPressEventHandler([Out(), In()] ref short KeyAscii, [Out(), In()] ref double X, [Out(), In()] ref double Y);

    [ComVisible(false)]
    public delegate void __ecGraph_LegendPositionChangedEventHandler();

    [ComVisible(false)]
    public delegate void __ecGraph_MouseMoveEventHandler([Out(), In()] ref double X, [Out(), In()] ref double Y);

    /// <summary>
    /// A notification with no arguments, called once per NewGraphInFront sink each time the control
    /// fires it.
    /// </summary>
    [ComVisible(false)]
    public delegate void __ecGraph_NewGraphInFrontEventHandler();
}
