/*
 * Implements the __ecGraph_Event events by handing each subscription to a matching add_ or remove_
 * method, and unhooks the control's event sinks when the object is finalized. The shared state is
 * a connection point and a list of sink helpers, each holding the cookie it was advised with.
 * Cleanup walks that list, unadvises every cookie, releases the connection point and clears both
 * fields.
 */
namespace ecGraphOcx
{
    using System;
    
    
    internal sealed partial class __ecGraph_EventProvider
    {
        
        /// <summary>
        /// Explicit interface implementation, so code holding the object as __ecGraph_Event reaches
        /// add_Click and remove_Click. The eight events below follow the same pattern.
        /// </summary>
        event __ecGraph_ClickEventHandler __ecGraph_Event.Click { add { this.add_Click(value); } remove { this.remove_Click(value); } }
        
        event __ecGraph_DblClickEventHandler __ecGraph_Event.DblClick { add { this.add_DblClick(value); } remove { this.remove_DblClick(value); } }
        
        event __ecGraph_MouseMoveEventHandler __ecGraph_Event.MouseMove { add { this.add_MouseMove(value); } remove { this.remove_MouseMove(value); } }
        
        event __ecGraph_KeyPressEventHandler __ecGraph_Event.KeyPress { add { this.add_KeyPress(value); } remove { this.remove_KeyPress(value); } }
        
        event __ecGraph_NewGraphInFrontEventHandler __ecGraph_Event.NewGraphInFront { add { this.add_NewGraphInFront(value); } remove { this.remove_NewGraphInFront(value); } }
        
        event __ecGraph_GraphScaleChangedEventHandler __ecGraph_Event.GraphScaleChanged { add { this.add_GraphScaleChanged(value); } remove { this.remove_GraphScaleChanged(value); } }
        
        event __ecGraph_GraphPositionChangedEventHandler __ecGraph_Event.GraphPositionChanged { add { this.add_GraphPositionChanged(value); } remove { this.remove_GraphPositionChanged(value); } }
        
        event __ecGraph_LegendPositionChangedEventHandler __ecGraph_Event.LegendPositionChanged { add { this.add_LegendPositionChanged(value); } remove { this.remove_LegendPositionChanged(value); } }
        
        event __ecGraph_ErrorMsgEventHandler __ecGraph_Event.ErrorMsg { add { this.add_ErrorMsg(value); } remove { this.remove_ErrorMsg(value); } }
        
        /// <summary>
        /// The finalizer only calls Cleanup, so sinks still advised when the object becomes
        /// unreachable are unadvised on the finalizer thread.
        /// </summary>
        ~__ecGraph_EventProvider()
        {
            this.Cleanup();
        }
        
        /// <summary>
        /// Unadvises every sink still connected and releases the connection point. Errors are
        /// swallowed, since this also runs on the finalizer thread.
        /// </summary>
        private void Cleanup()
        {
            // Locking this instance keeps two callers from walking and clearing the sink list at
            // the same time.
            lock (this)
            {
                try
                {
                    // A null connection point means nothing is connected or Cleanup already ran,
                    // so a second call does nothing.
                    if ((this.m_ConnectionPoint != null))
                    {
                        int helperCount = this.m_aEventSinkHelpers.Count;
                        for (int helperIndex = 0; (helperIndex < helperCount); helperIndex++)
                        {
                            __ecGraph_SinkHelper sink;
                            sink = ((__ecGraph_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                            // The cookie identifies one advise, and unadvising it stops the
                            // control from calling into that sink.
                            this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
                    }
                }
                catch (Exception)
                {
                }
            }
        }
    }
}
