/*
 * Bridges .NET event subscriptions to the control's connection point. Each event accessor either
 * builds a sink with one handler field set and gives it to Add, or gives Remove a selector for
 * that field. Both lock on the provider, and Add runs Init lazily, so the connection point and the
 * sink list are created and cleared together.
 */
namespace Microsoft.Office.Interop.OutlookViewCtl {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///Connects .NET handlers to the control's ViewCtlEvents connection point: each handler gets
    ///its own sink and Advise, a removal unadvises its sink, and the connection point is released
    ///after the last one, so that the next add finds it again.
    ///</summary>
    internal sealed class ViewCtlEvents_EventProvider : ViewCtlEvents_Event {
        
        /// <summary>
        /// This is the constructor's container, kept so Init can look the connection point up again
        /// after a release.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// The list is null whenever m_ConnectionPoint is null, both before the first add and after
        /// the last removal.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// The cast throws InvalidCastException if the container lacks
        /// UCOMIConnectionPointContainer. Nothing is looked up until the first add.
        /// </summary>
        public ViewCtlEvents_EventProvider(object container) {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }
        
        private void Init() {
            Guid __uuidof = typeof(ViewCtlEvents).GUID;
            m_ConnectionPointContainer.FindConnectionPoint(ref __uuidof, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Advise fills the sink's cookie before the sink is listed, so every listed sink carries
        /// the cookie Remove needs. If Advise throws, the sink is not listed.
        /// </summary>
        private void Add(ViewCtlEvents_SinkHelper sinkhelper) {
            System.Threading.Monitor.Enter(this);
            try {
                if (m_ConnectionPoint == null)
                    Init();
                m_ConnectionPoint.Advise(sinkhelper, out sinkhelper.m_dwCookie);
                m_aEventSinkHelpers.Add(sinkhelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// handlerOf picks the field for the event being removed, so sinks advised for other events
        /// read null there and are skipped. For example, after ViewSwitch += a and then += b, -= a
        /// sees count 2, matches index 0 and keeps the point, while -= b then sees count 1 and
        /// releases it.
        /// </summary>
        private void Remove(Delegate value, Func<ViewCtlEvents_SinkHelper, Delegate> handlerOf) {
            System.Threading.Monitor.Enter(this);
            try {
                // No list before the first add or after the last removal: nothing is advised.
                if (m_aEventSinkHelpers == null)
                    return;
                int count = m_aEventSinkHelpers.Count;
                for (int index1 = 0; index1 < count; ++index1) {
                    ViewCtlEvents_SinkHelper sinkhelper = (ViewCtlEvents_SinkHelper)m_aEventSinkHelpers[index1];
                    Delegate handler = handlerOf(sinkhelper);
                    // Delegate.Equals matches on target and method, so a removal must pass the
                    // delegate that was added, not the same lambda written again.
                    if (handler == null || !handler.Equals(value))
                        continue;
                    m_aEventSinkHelpers.RemoveAt(index1);
                    m_ConnectionPoint.Unadvise(sinkhelper.m_dwCookie);
                    if (count == 1) {
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                    }
                    break;
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each add creates a fresh sink with only this event's field set, so one handler added
        /// twice gets two sinks and two callbacks.
        /// </summary>
        public event ViewCtlEvents_BeforeViewSwitchEventHandler BeforeViewSwitch {
            add { Add(new ViewCtlEvents_SinkHelper { m_BeforeViewSwitchDelegate = value }); }
            remove { Remove(value, sinkhelper => sinkhelper.m_BeforeViewSwitchDelegate); }
        }
        
        public event ViewCtlEvents_ViewSwitchEventHandler ViewSwitch {
            add { Add(new ViewCtlEvents_SinkHelper { m_ViewSwitchDelegate = value }); }
            remove { Remove(value, sinkhelper => sinkhelper.m_ViewSwitchDelegate); }
        }
        
        public event ViewCtlEvents_ActivateEventHandler Activate {
            add { Add(new ViewCtlEvents_SinkHelper { m_ActivateDelegate = value }); }
            remove { Remove(value, sinkhelper => sinkhelper.m_ActivateDelegate); }
        }
        
        public event ViewCtlEvents_SelectionChangeEventHandler SelectionChange {
            add { Add(new ViewCtlEvents_SinkHelper { m_SelectionChangeDelegate = value }); }
            remove { Remove(value, sinkhelper => sinkhelper.m_SelectionChangeDelegate); }
        }
    }
}
