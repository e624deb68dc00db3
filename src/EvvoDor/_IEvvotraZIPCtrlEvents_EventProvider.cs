/*
 * Exposes seven .NET events over a COM connection point found on the object passed to the
 * constructor. Each handler added to any event gets its own sink helper object, which is
 * registered with the connection point through Advise. The returned cookie is kept on that sink so
 * the same registration can be undone with Unadvise when the handler is removed. Init looks up the
 * connection point on the first subscription. The point is released when the last sink is removed,
 * or by Dispose or the finaliser through the shared Cleanup. Every add, remove and Cleanup locks
 * on the instance, so the sink list and the connection point change together.
 */
using System;
using System.Collections;
namespace EvvoDor
{
    internal sealed partial class _IEvvotraZIPCtrlEvents_EventProvider : _IEvvotraZIPCtrlEvents_Event, IDisposable
    {
        /// <summary>
        /// The argument is cast without a check. An object that is not a connection point container
        /// fails here with an invalid cast. A null argument is stored and only fails when the first
        /// handler is added and Init calls through it.
        /// </summary>
        public _IEvvotraZIPCtrlEvents_EventProvider(object connectionPointContainer)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)connectionPointContainer;
        }

        /// <summary>
        /// The source of the connection point. It is kept for the object's lifetime so Init can
        /// look the point up again after the last handler has been removed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// Holds every live sink, whichever event it serves. Init sets this together with
        /// m_ConnectionPoint, and every release path clears both together.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// Shared by all seven events, so one connection point carries every subscription. A
        /// non-null value means Init has run and nothing has released it since.
        /// </summary>
        System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

        #region IEvvotraZIPCtrlEvents Member

        #region Status Event
        /// <summary>
        /// Each add registers a new sink even if the same delegate is already subscribed.
        /// Subscribing the same delegate twice therefore creates two separate registrations, and
        /// each remove undoes only one of them.
        /// </summary>
        public event _IEvvotraZIPCtrlEvents_StatusEventHandler Status
        {
            add
            {
                // The lock keeps Init, Advise and the list update together with respect to other
                // subscriptions, removals and Cleanup on the same provider.
                lock (this)
                {
                    // The first subscription to any event, or the first one after the last handler
                    // was removed, looks up the connection point and creates a fresh sink list.
                    if (m_ConnectionPoint == null)
                        Init();
                    _IEvvotraZIPCtrlEvents_SinkHelper sink = new _IEvvotraZIPCtrlEvents_SinkHelper();
                    int cookie;
                    // Advise runs before the sink is stored. If it throws, the sink is never added
                    // to the list and there is no registration to undo.
                    m_ConnectionPoint.Advise(sink, out cookie);
                    sink.m_dwCookie = cookie;
                    // Only this event's delegate field is set here, and the matching remove
                    // accessor finds the sink by this field alone.
                    sink.m_StatusDelegate = value;
                    m_aEventSinkHelpers.Add(sink);
                }
            }
            remove
            {
                lock (this)
                {
                    // Nothing has been subscribed, or the last handler was already removed, so
                    // there is nothing to unadvise.
                    if (m_aEventSinkHelpers == null) return;
                    // The count is taken before removal, and the loop breaks right after RemoveAt,
                    // so the shifted indices are never read.
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _IEvvotraZIPCtrlEvents_SinkHelper sink = (_IEvvotraZIPCtrlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Delegate equality compares target and method, so removing a handler
                        // needs a delegate for the same method on the same object. A handler that
                        // matches no sink is silently ignored.
                        if ((sink.m_StatusDelegate != null) && (sink.m_StatusDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise uses the cookie that Advise returned for this sink, ending
                            // that one COM registration.
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            // The count is the list size before RemoveAt, so count <= 1 means the
                            // list is now empty. For example, with one sink the count is 1 and the
                            // connection point is released. With three sinks the count is 3, and
                            // the point is kept for the other two.
                            if (count <= 1)
                            {
                                // This drops the provider's reference to the connection point.
                                // Because the field is then set to null, the next add calls Init
                                // again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Only the first matching sink is removed per call, so one remove
                            // undoes one add.
                            break;
                        }
                    }
                }
            }
        }
        #endregion Status Event

        #region DataIn Event
        /// <summary>
        /// DataIn follows the same add and remove steps as Status, storing the handler in
        /// m_DataInDelegate. All events share one sink list, so removing the last DataIn handler
        /// releases the connection point only when no sink of any event remains.
        /// </summary>
        public event _IEvvotraZIPCtrlEvents_DataInEventHandler DataIn
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _IEvvotraZIPCtrlEvents_SinkHelper sink = new _IEvvotraZIPCtrlEvents_SinkHelper();
                    int cookie;
                    m_ConnectionPoint.Advise(sink, out cookie);
                    sink.m_dwCookie = cookie;
                    sink.m_DataInDelegate = value;
                    m_aEventSinkHelpers.Add(sink);
                }
            }
            remove
            {
                lock (this)
                {
                    if (m_aEventSinkHelpers == null) return;
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _IEvvotraZIPCtrlEvents_SinkHelper sink = (_IEvvotraZIPCtrlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((sink.m_DataInDelegate != null) && (sink.m_DataInDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        #endregion DataIn Event

        #region OverallStatus Event
        /// <summary>
        /// OverallStatus uses the same pattern with m_OverallStatusDelegate. Each remove accessor
        /// compares only its own delegate field, so a handler is never matched against another
        /// event's field.
        /// </summary>
        public event _IEvvotraZIPCtrlEvents_OverallStatusEventHandler OverallStatus
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _IEvvotraZIPCtrlEvents_SinkHelper sink = new _IEvvotraZIPCtrlEvents_SinkHelper();
                    int cookie;
                    m_ConnectionPoint.Advise(sink, out cookie);
                    sink.m_dwCookie = cookie;
                    sink.m_OverallStatusDelegate = value;
                    m_aEventSinkHelpers.Add(sink);
                }
            }
            remove
            {
                lock (this)
                {
                    if (m_aEventSinkHelpers == null) return;
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _IEvvotraZIPCtrlEvents_SinkHelper sink = (_IEvvotraZIPCtrlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((sink.m_OverallStatusDelegate != null) && (sink.m_OverallStatusDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        #endregion OverallStatus Event

        #region ZipPreprocessFile Event
        /// <summary>
        /// ZipPreprocessFile uses the same pattern with m_ZipPreprocessFileDelegate. A sink added
        /// here is also unadvised by Cleanup along with every other sink in the shared list.
        /// </summary>
        public event _IEvvotraZIPCtrlEvents_ZipPreprocessFileEventHandler ZipPreprocessFile
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _IEvvotraZIPCtrlEvents_SinkHelper sink = new _IEvvotraZIPCtrlEvents_SinkHelper();
                    int cookie;
                    m_ConnectionPoint.Advise(sink, out cookie);
                    sink.m_dwCookie = cookie;
                    sink.m_ZipPreprocessFileDelegate = value;
                    m_aEventSinkHelpers.Add(sink);
                }
            }
            remove
            {
                lock (this)
                {
                    if (m_aEventSinkHelpers == null) return;
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _IEvvotraZIPCtrlEvents_SinkHelper sink = (_IEvvotraZIPCtrlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((sink.m_ZipPreprocessFileDelegate != null) && (sink.m_ZipPreprocessFileDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        #endregion ZipPreprocessFile Event

        #region UnzipPreprocessFile Event
        /// <summary>
        /// UnzipPreprocessFile uses the same pattern with m_UnzipPreprocessFileDelegate. Removal
        /// scans from index 0, so with duplicate subscriptions the earliest one is removed first.
        /// </summary>
        public event _IEvvotraZIPCtrlEvents_UnzipPreprocessFileEventHandler UnzipPreprocessFile
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _IEvvotraZIPCtrlEvents_SinkHelper sink = new _IEvvotraZIPCtrlEvents_SinkHelper();
                    int cookie;
                    m_ConnectionPoint.Advise(sink, out cookie);
                    sink.m_dwCookie = cookie;
                    sink.m_UnzipPreprocessFileDelegate = value;
                    m_aEventSinkHelpers.Add(sink);
                }
            }
            remove
            {
                lock (this)
                {
                    if (m_aEventSinkHelpers == null) return;
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _IEvvotraZIPCtrlEvents_SinkHelper sink = (_IEvvotraZIPCtrlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((sink.m_UnzipPreprocessFileDelegate != null) && (sink.m_UnzipPreprocessFileDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        #endregion UnzipPreprocessFile Event

        #region GetData Event
        /// <summary>
        /// GetData uses the same pattern with m_GetDataDelegate. Each add costs one Advise call and
        /// one list entry, and each matching remove costs one Unadvise call.
        /// </summary>
        public event _IEvvotraZIPCtrlEvents_GetDataEventHandler GetData
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _IEvvotraZIPCtrlEvents_SinkHelper sink = new _IEvvotraZIPCtrlEvents_SinkHelper();
                    int cookie;
                    m_ConnectionPoint.Advise(sink, out cookie);
                    sink.m_dwCookie = cookie;
                    sink.m_GetDataDelegate = value;
                    m_aEventSinkHelpers.Add(sink);
                }
            }
            remove
            {
                lock (this)
                {
                    if (m_aEventSinkHelpers == null) return;
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _IEvvotraZIPCtrlEvents_SinkHelper sink = (_IEvvotraZIPCtrlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((sink.m_GetDataDelegate != null) && (sink.m_GetDataDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        #endregion GetData Event

        #region ChangeDisk Event
        /// <summary>
        /// ChangeDisk uses the same pattern with m_ChangeDiskDelegate. Removing its handler while
        /// other events still have handlers leaves the connection point open.
        /// </summary>
        public event _IEvvotraZIPCtrlEvents_ChangeDiskEventHandler ChangeDisk
        {
            add
            {
                lock (this)
                {
                    if (m_ConnectionPoint == null)
                        Init();
                    _IEvvotraZIPCtrlEvents_SinkHelper sink = new _IEvvotraZIPCtrlEvents_SinkHelper();
                    int cookie;
                    m_ConnectionPoint.Advise(sink, out cookie);
                    sink.m_dwCookie = cookie;
                    sink.m_ChangeDiskDelegate = value;
                    m_aEventSinkHelpers.Add(sink);
                }
            }
            remove
            {
                lock (this)
                {
                    if (m_aEventSinkHelpers == null) return;
                    int count = m_aEventSinkHelpers.Count;
                    for (int index = 0; index < count; index++)
                    {
                        _IEvvotraZIPCtrlEvents_SinkHelper sink = (_IEvvotraZIPCtrlEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if ((sink.m_ChangeDiskDelegate != null) && (sink.m_ChangeDiskDelegate.Equals(value)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        #endregion ChangeDisk Event
        #endregion IEvvotraZIPCtrlEvents Member

        /// <summary>
        /// Called with the lock held and only when m_ConnectionPoint is null. Replacing the sink
        /// list discards no sinks, since every path that clears the connection point also clears
        /// the list.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint;
            // This is the interface identifier of the outgoing event interface whose connection
            // point is requested. It must match an interface the source object offers, or the
            // lookup below fails.
            Guid eventInterfaceId = new Guid(new byte[] { 0xaf, 0x8c, 0x20, 0x22, 0xd3, 0x22, 0xd5, 0x11, 0x94, 0xd9, 0x98, 0xd9, 0xea, 0xc8, 0x4c,
                 0x70 });
            // If the container has no connection point for this identifier, the call throws and
            // both fields stay as they were. The add accessor that called Init then fails without
            // registering a sink.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventInterfaceId, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        #region IDisposable Member

        /// <summary>
        /// Runs the finaliser's Cleanup directly, then suppresses runtime finalization of the
        /// object.
        /// </summary>
        public void Dispose()
        {
            // Calling Dispose more than once has no further effect: after the first call the
            // connection point is null and Cleanup returns at once.
            Cleanup();
            GC.SuppressFinalize(this);
        }

        #endregion IDisposable member
    }

    internal sealed partial class _IEvvotraZIPCtrlEvents_EventProvider
    {
        /// <summary>
        /// Runs only if Dispose was not called, because Dispose suppresses finalization. It
        /// unadvises any registrations still open when the provider is collected.
        /// </summary>
        ~_IEvvotraZIPCtrlEvents_EventProvider()
        {
            Cleanup();
        }

        /// <summary>
        /// Shared by Dispose and the finaliser. It unadvises every remaining sink, releases the
        /// connection point and clears both fields.
        /// </summary>
        private void Cleanup()
        {
            lock (this)
            {
                // Any exception is discarded, so neither Dispose nor the finaliser throws out of
                // Cleanup.
                try
                {
                    // Either nothing was subscribed or everything was already released. This
                    // covers a repeated Dispose, and the finaliser after removals emptied the
                    // list.
                    if (m_ConnectionPoint == null) return;
                    // Each sink's cookie is unadvised in list order. If one Unadvise throws, the
                    // remaining sinks are skipped and control goes to the catch with the
                    // connection point still held.
                    foreach (_IEvvotraZIPCtrlEvents_SinkHelper sink in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    // Clearing the list together with the connection point restores the state the
                    // constructor left, so the next add would start again through Init.
                    m_aEventSinkHelpers = null;
                }
                catch (Exception)
                {
                }
            }
        }
    }
}
