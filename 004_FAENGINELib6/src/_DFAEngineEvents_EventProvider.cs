/*
 * Bridges the managed events to the engine's connection point by giving every added handler its
 * own sink object. An add finds the IDfaEngineEvents connection point on first use, advises a new
 * sink, stores the handler in that sink's field for the event and keeps the sink in a list. A
 * remove finds the sink holding an equal handler and unadvises its cookie. A sink forwards only
 * the one event whose field is set and drops the others.
 */
namespace FAENGINELib6
{
    using System;
    using System.Collections.Generic;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// Connects the managed events of _DFAEngineEvents_Event to the engine: each handler added gets
    /// its own sink, advised on the engine's IDfaEngineEvents connection point; removing the handler
    /// unadvises that sink.
    /// </summary>
    internal sealed class _DFAEngineEvents_EventProvider : _DFAEngineEvents_Event
    {
        private readonly IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Sinks that are still advised, in the order they were added; Remove searches them front
        /// to back.
        /// </summary>
        private readonly List<_DFAEngineEvents_SinkHelper> m_aEventSinkHelpers = new List<_DFAEngineEvents_SinkHelper>();
        
        /// <summary>
        /// Null until the first add looks it up. If the engine reports no such connection point it
        /// stays null, and the next add looks again.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;
        
        public _DFAEngineEvents_EventProvider(object engine)
        {
            // The cast throws InvalidCastException at construction if the engine does not support
            // connection points.
            this.m_ConnectionPointContainer = (IConnectionPointContainer)engine;
        }
        
        private void Add(Action<_DFAEngineEvents_SinkHelper> setDelegate)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    Guid iid = typeof(IDfaEngineEvents).GUID;
                    this.m_ConnectionPointContainer.FindConnectionPoint(ref iid, out this.m_ConnectionPoint);
                }
                _DFAEngineEvents_SinkHelper sink = new _DFAEngineEvents_SinkHelper();
                this.m_ConnectionPoint.Advise(sink, out sink.m_dwCookie);
                setDelegate(sink);
                // The sink enters the list only after Advise returns, so if Advise throws the list
                // is unchanged.
                this.m_aEventSinkHelpers.Add(sink);
            }
        }
        
        private void Remove(Func<_DFAEngineEvents_SinkHelper, Delegate> getDelegate, Delegate handler)
        {
            lock (this)
            {
                // Delegate equality compares method and target. An equal handler added twice
                // therefore has two sinks, and each remove unadvises the older one first. A null
                // handler, or one never added, matches nothing and the call does nothing.
                _DFAEngineEvents_SinkHelper sink = this.m_aEventSinkHelpers.Find(s => handler != null && handler.Equals(getDelegate(s)));
                if (sink != null)
                {
                    this.m_aEventSinkHelpers.Remove(sink);
                    // m_ConnectionPoint is set here, since a sink can only be in the list after an
                    // add has used it.
                    this.m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                }
            }
        }
        
        public event DfaEngineEndAccessTimeLogHandler EndAccessTimeLog
        {
            add { this.Add(s => s.m_EndAccessTimeLogDelegate = value); }
            remove { this.Remove(s => s.m_EndAccessTimeLogDelegate, value); }
        }
        
        public event DfaEngineValueChangedHandler ValueChanged
        {
            add { this.Add(s => s.m_ValueChangedDelegate = value); }
            remove { this.Remove(s => s.m_ValueChangedDelegate, value); }
        }
        
        public event DfaEngineErrorOccuredHandler ErrorOccured
        {
            add { this.Add(s => s.m_ErrorOccuredDelegate = value); }
            remove { this.Remove(s => s.m_ErrorOccuredDelegate, value); }
        }
        
        public event DfaEngineValueStateChangedHandler ValueStateChanged
        {
            add { this.Add(s => s.m_ValueStateChangedDelegate = value); }
            remove { this.Remove(s => s.m_ValueStateChangedDelegate, value); }
        }
        
        public event DfaEngineValueOverLimitHandler ValueOverLimit
        {
            add { this.Add(s => s.m_ValueOverLimitDelegate = value); }
            remove { this.Remove(s => s.m_ValueOverLimitDelegate, value); }
        }
        
        public event DfaEngineValueRapidChangedHandler ValueRapidChanged
        {
            add { this.Add(s => s.m_ValueRapidChangedDelegate = value); }
            remove { this.Remove(s => s.m_ValueRapidChangedDelegate, value); }
        }
        
        public event DfaEngineValueInitializeHandler ValueInitialize
        {
            add { this.Add(s => s.m_ValueInitializeDelegate = value); }
            remove { this.Remove(s => s.m_ValueInitializeDelegate, value); }
        }
        
        public event DfaEngineValueRefreshHandler ValueRefresh
        {
            add { this.Add(s => s.m_ValueRefreshDelegate = value); }
            remove { this.Remove(s => s.m_ValueRefreshDelegate, value); }
        }
        
        public event DfaEngineValueBitOnHandler ValueBitOn
        {
            add { this.Add(s => s.m_ValueBitOnDelegate = value); }
            remove { this.Remove(s => s.m_ValueBitOnDelegate, value); }
        }
        
        public event DfaEngineValueBitOffHandler ValueBitOff
        {
            add { this.Add(s => s.m_ValueBitOffDelegate = value); }
            remove { this.Remove(s => s.m_ValueBitOffDelegate, value); }
        }
        
        public event DfaEngineStateChangedHandler StateChanged
        {
            add { this.Add(s => s.m_StateChangedDelegate = value); }
            remove { this.Remove(s => s.m_StateChangedDelegate, value); }
        }
    }
}
