/*
 * Receives the engine's event callbacks through the IDfaEngineEvents interface and hands each one
 * to a matching delegate field. Callers create the helper inside this assembly, assign the
 * delegates they care about, and leave the rest null. Each event method works independently: it
 * checks only its own delegate and passes its arguments through unchanged. No method here returns
 * a value, and none changes the delegate or cookie fields.
 */
namespace FAENGINELib6
{
    using System.Runtime.InteropServices;

    /// <summary>
    ///Sink helper that implements the IDfaEngineEvents dispinterface and routes each event to its delegate.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DFAEngineEvents_SinkHelper : IDfaEngineEvents
    {
        /// <summary>
        /// The delegate fields are public and start out null, so callers may subscribe to any
        /// subset of the eleven events; events whose field is still null are dropped without
        /// effect.
        /// </summary>
        public DfaEngineEndAccessTimeLogHandler m_EndAccessTimeLogDelegate;
        
        public DfaEngineValueChangedHandler m_ValueChangedDelegate;
        
        public DfaEngineErrorOccuredHandler m_ErrorOccuredDelegate;
        
        public DfaEngineValueStateChangedHandler m_ValueStateChangedDelegate;
        
        public DfaEngineValueOverLimitHandler m_ValueOverLimitDelegate;
        
        public DfaEngineValueRapidChangedHandler m_ValueRapidChangedDelegate;
        
        public DfaEngineValueInitializeHandler m_ValueInitializeDelegate;
        
        public DfaEngineValueRefreshHandler m_ValueRefreshDelegate;
        
        public DfaEngineValueBitOnHandler m_ValueBitOnDelegate;
        
        public DfaEngineValueBitOffHandler m_ValueBitOffDelegate;
        
        public DfaEngineStateChangedHandler m_StateChangedDelegate;
        
        /// <summary>
        /// The constructor sets this to zero, and no method in this class reads or changes it
        /// afterwards, so any other value must be assigned from outside.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Being internal, only code in this assembly can create the helper; the explicit
        /// assignments give the same values the fields would have by default.
        /// </summary>
        internal _DFAEngineEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_EndAccessTimeLogDelegate = null;
            this.m_ValueChangedDelegate = null;
            this.m_ErrorOccuredDelegate = null;
            this.m_ValueStateChangedDelegate = null;
            this.m_ValueOverLimitDelegate = null;
            this.m_ValueRapidChangedDelegate = null;
            this.m_ValueInitializeDelegate = null;
            this.m_ValueRefreshDelegate = null;
            this.m_ValueBitOnDelegate = null;
            this.m_ValueBitOffDelegate = null;
            this.m_StateChangedDelegate = null;
        }
        
        /// <summary>
        /// For example, if no handler is assigned, a call with any name returns at once without
        /// throwing.
        /// </summary>
        public void EndAccessTimeLog(string name)
        {
            if ((this.m_EndAccessTimeLogDelegate != null))
            {
                this.m_EndAccessTimeLogDelegate(name);
            }
        }
        
        /// <summary>
        /// The value arrives as object and is forwarded as that same reference, with no conversion
        /// or copy made here.
        /// </summary>
        public void ValueChanged(string tag, object value)
        {
            if ((this.m_ValueChangedDelegate != null))
            {
                this.m_ValueChangedDelegate(tag, value);
            }
        }
        
        /// <summary>
        /// The error code and message are forwarded in the order received.
        /// </summary>
        public void ErrorOccured(int errorCode, string message)
        {
            if ((this.m_ErrorOccuredDelegate != null))
            {
                this.m_ErrorOccuredDelegate(errorCode, message);
            }
        }
        
        public void ValueStateChanged(string tag, object value, bool state)
        {
            if ((this.m_ValueStateChangedDelegate != null))
            {
                this.m_ValueStateChangedDelegate(tag, value, state);
            }
        }
        
        /// <summary>
        /// The area argument is forwarded as given; nothing here reads it.
        /// </summary>
        public void ValueOverLimit(string tag, object value, int area)
        {
            if ((this.m_ValueOverLimitDelegate != null))
            {
                this.m_ValueOverLimitDelegate(tag, value, area);
            }
        }
        
        public void ValueRapidChanged(string tag, object value)
        {
            if ((this.m_ValueRapidChangedDelegate != null))
            {
                this.m_ValueRapidChangedDelegate(tag, value);
            }
        }
        
        public void ValueInitialize(string tag, object value)
        {
            if ((this.m_ValueInitializeDelegate != null))
            {
                this.m_ValueInitializeDelegate(tag, value);
            }
        }
        
        /// <summary>
        /// This event carries a folder path and a boolean result instead of a tag and value, unlike
        /// most of the other events.
        /// </summary>
        public void ValueRefresh(string folderPath, bool result)
        {
            if ((this.m_ValueRefreshDelegate != null))
            {
                this.m_ValueRefreshDelegate(folderPath, result);
            }
        }
        
        public void ValueBitOn(string tag, object value)
        {
            if ((this.m_ValueBitOnDelegate != null))
            {
                this.m_ValueBitOnDelegate(tag, value);
            }
        }
        
        public void ValueBitOff(string tag, object value)
        {
            if ((this.m_ValueBitOffDelegate != null))
            {
                this.m_ValueBitOffDelegate(tag, value);
            }
        }
        
        /// <summary>
        /// This mirrors ValueStateChanged but carries only a name and a flag, with no value
        /// argument.
        /// </summary>
        public void StateChanged(string name, bool state)
        {
            if ((this.m_StateChangedDelegate != null))
            {
                this.m_StateChangedDelegate(name, state);
            }
        }
    }
}
