#pragma warning disable CS1591

namespace FAENGINELib6
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// A hidden dispinterface: every call below is late-bound through IDispatch::Invoke and matched
    /// by DispId, not by the order of the members.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    [Guid("E5A9CE33-AEC5-4D32-AB7F-E40B3D899CEE")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface IDfaEngine
    {
        
        /// <summary>
        /// Both strings go over as BSTRs, and the outcome comes back as the bool return value,
        /// converted from the VARIANT result of Invoke.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool WriteErrorLog([In()] [MarshalAs(UnmanagedType.BStr)] string Title, [In()] [MarshalAs(UnmanagedType.BStr)] string Message);
        
        /// <summary>
        /// Value is a VARIANT passed by reference, so the engine can write a value of any VARIANT
        /// type into the caller's variable; the outcome is the separate bool.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ReadVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [MarshalAs(UnmanagedType.Struct)] ref object Value);

        /// <summary>
        /// Value is in-only here, and the type of the boxed object sets the VARIANT type: a boxed
        /// int 5 travels as VT_I4, while 5.0 travels as VT_R8.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool WriteVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearAll();
        
        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void StopAccessTimeLog();
        
        /// <summary>
        /// LogNum is a plain int passed by value; IDfaEngineEvents.EndAccessTimeLog also carries a
        /// FileName string.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool StartAccessTimeLog([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, int LogNum);
        
        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ExecuteTagEditer([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// With [Optional] on an object parameter, a C# caller may omit UnitName; COM interop then
        /// passes Type.Missing, which arrives as a missing-parameter VARIANT, and the engine
        /// decides what that means. DisConnect, LoadFile, SaveFile, StartUpdate and StopUpdate
        /// follow the same pattern.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Connect([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool DisConnect([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool LoadFile([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FileName);
        
        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SaveFile([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FileName);
        
        /// <summary>
        /// AddUnit, AddFolder and AddTag each take their settings as one ParmStr string, whose
        /// format only the engine defines; the Get…Param calls below return one string per item.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool AddUnit([In()] [MarshalAs(UnmanagedType.BStr)] string ParmStr);
        
        [DispId(27)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool DelUnit([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        /// <summary>
        /// Folders are named within a unit and tags within a unit and folder, so these calls take
        /// the names as a path, one argument per level.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool AddFolder([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string ParmStr);
        
        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool DelFolder([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName);
        
        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool AddTag([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string ParmStr);
        
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool DelTag([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string TagName);

        /// <summary>
        /// Count is passed next to TagPaths instead of being read from it, so the caller keeps the
        /// two in step, for example Count 3 for three paths. TagPaths goes in as a single VARIANT,
        /// which lets an array travel whole. Values and Results are by-ref VARIANTs the engine can
        /// replace.
        /// </summary>
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ReadVals(int Count, [In()] [MarshalAs(UnmanagedType.Struct)] object TagPaths, [MarshalAs(UnmanagedType.Struct)] ref object Values, [MarshalAs(UnmanagedType.Struct)] ref object Results);

        /// <summary>
        /// Unlike ReadVals, Values is in-only here, and only Results comes back by reference.
        /// </summary>
        [DispId(33)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool WriteVals(int Count, [In()] [MarshalAs(UnmanagedType.Struct)] object TagPaths, [In()] [MarshalAs(UnmanagedType.Struct)] object Values, [MarshalAs(UnmanagedType.Struct)] ref object Results);
        
        /// <summary>
        /// AliveTest, ReadRefresh and WriteRefresh share two optional VARIANTs; either may be
        /// omitted independently and then arrives as a missing parameter.
        /// </summary>
        [DispId(34)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool AliveTest([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FolderName);
        
        [DispId(35)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool ReadRefresh([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FolderName);
        
        [DispId(36)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool WriteRefresh([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FolderName);
        
        [DispId(37)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool StartUpdate([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        [DispId(38)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool StopUpdate([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        /// <summary>
        /// GetFolderCount pairs with GetFolderName, so folders can be walked by index. The valid
        /// FolderId range is set by the engine, not checked here.
        /// </summary>
        [DispId(39)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetFolderCount([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        [DispId(40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetFolderName([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, int FolderId);
        
        [DispId(41)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetFolderParam([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName);
        
        /// <summary>
        /// GetUnitCount and GetUnitName use the same count-then-index pattern at unit level, and
        /// GetTagCount and GetTagName use it at tag level.
        /// </summary>
        [DispId(42)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetUnitCount();
        
        [DispId(43)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetUnitName(int UnitId);
        
        [DispId(44)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetUnitParam([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        /// <summary>
        /// The state is declared as a double, while the StateChanged event reports a unit's state
        /// as a bool. The declared type fixes the conversion applied to the returned VARIANT.
        /// </summary>
        [DispId(45)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        double GetUnitState([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        [DispId(46)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetTagCount([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName);
        
        [DispId(47)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTagName([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, int TagId);
        
        [DispId(48)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTagParam([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string TagName);

        /// <summary>
        /// Returns the value itself as a VARIANT, with no separate bool outcome, unlike ReadVal,
        /// which returns a bool and hands the value back through a by-ref argument.
        /// </summary>
        [DispId(49)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath);
        
        /// <summary>
        /// Has the same signature as WriteVal but is sent as DispId 50 rather than 17. Invoke
        /// selects by number, so the two reach different engine entries.
        /// </summary>
        [DispId(50)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        [DispId(51)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetTagAddress([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string TagName);
        
        /// <summary>
        /// -552 is DISPID_ABOUTBOX, the standard ActiveX id for AboutBox, which is why it stands
        /// outside the 15 to 51 run.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }
    
    /// <summary>
    /// The outgoing (source) interface: a sink implementing it receives Invoke calls with DispIds 1
    /// to 11. It has its own GUID and, unlike IDfaEngine, is not hidden.
    /// </summary>
    [ComImport()]
    [Guid("01046C00-61A7-4664-8602-5F705394342A")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IDfaEngineEvents
    {
        
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void EndAccessTimeLog([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Each Value in these callbacks arrives as a VARIANT mapped to object, so handlers must
        /// test its runtime type before casting.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueChanged([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ErrorOccured(int Code, [In()] [MarshalAs(UnmanagedType.BStr)] string Message);
        
        /// <summary>
        /// Adds a bool State to the tag path and value that ValueChanged carries.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueStateChanged([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value, bool State);
        
        /// <summary>
        /// Area is a plain int whose meaning is set by the engine; it is passed along unchanged.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueOverLimit([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value, int Area);
        
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueRapidChanged([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueInitialize([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        /// <summary>
        /// Addressed by FolderPath rather than TagPath and carries a bool Result instead of a
        /// value, so it reports per folder, not per tag.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueRefresh([In()] [MarshalAs(UnmanagedType.BStr)] string FolderPath, [In()] bool Result);
        
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueBitOn([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ValueBitOff([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        /// <summary>
        /// Reports per unit by UnitName, with a bool State.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void StateChanged([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] bool State);
    }
    
    /// <summary>
    /// The coclass interface: callers write "new Eng()", and CoClass makes that create an EngClass.
    /// </summary>
    [ComImport()]
    [Guid("E5A9CE33-AEC5-4D32-AB7F-E40B3D899CEE")]
    [CoClass(typeof(EngClass))]
    public interface Eng : IDfaEngine, _DFAEngineEvents_Event
    {
    }
    
    /// <summary>
    /// The managed events of IDfaEngineEvents, one per event method; adding a handler goes through
    /// _DFAEngineEvents_EventProvider, which connects a sink to the engine.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(IDfaEngineEvents), typeof(_DFAEngineEvents_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface _DFAEngineEvents_Event
    {
        /// <summary>
        /// Each event's delegate must match, parameter for parameter, the same-named method of
        /// IDfaEngineEvents; the DispId, not the order here, links the two.
        /// </summary>
        event DfaEngineEndAccessTimeLogHandler EndAccessTimeLog;
        
        event DfaEngineValueChangedHandler ValueChanged;
        
        event DfaEngineErrorOccuredHandler ErrorOccured;
        
        event DfaEngineValueStateChangedHandler ValueStateChanged;
        
        event DfaEngineValueOverLimitHandler ValueOverLimit;
        
        event DfaEngineValueRapidChangedHandler ValueRapidChanged;
        
        event DfaEngineValueInitializeHandler ValueInitialize;
        
        event DfaEngineValueRefreshHandler ValueRefresh;
        
        event DfaEngineValueBitOnHandler ValueBitOn;
        
        event DfaEngineValueBitOffHandler ValueBitOff;
        
        event DfaEngineStateChangedHandler StateChanged;
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegates out of COM exposure. Their parameters and MarshalAs
    /// settings copy the matching event methods, so a change to one must be made to the other.
    /// </summary>
    [ComVisible(false)]
    public delegate void DfaEngineValueChangedHandler([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
    
    [ComVisible(false)]
    public delegate void DfaEngineEndAccessTimeLogHandler([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
    
    [ComVisible(false)]
    public delegate void DfaEngineErrorOccuredHandler(int Code, [In()] [MarshalAs(UnmanagedType.BStr)] string Message);
    
    [ComVisible(false)]
    public delegate void DfaEngineValueStateChangedHandler([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value, [In()] bool State);
    
    /// <summary>
    /// Area stays an int, as in IDfaEngineEvents.ValueOverLimit.
    /// </summary>
    [ComVisible(false)]
    public delegate void DfaEngineValueOverLimitHandler([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value, int Area);
    
    [ComVisible(false)]
    public delegate void DfaEngineValueRapidChangedHandler([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
    
    [ComVisible(false)]
    public delegate void DfaEngineValueInitializeHandler([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
    
    /// <summary>
    /// Takes FolderPath and a bool, matching ValueRefresh rather than the tag-level callbacks.
    /// </summary>
    [ComVisible(false)]
    public delegate void DfaEngineValueRefreshHandler([In()] [MarshalAs(UnmanagedType.BStr)] string FolderPath, [In()] bool Result);
    
    [ComVisible(false)]
    public delegate void DfaEngineValueBitOnHandler([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
    
    [ComVisible(false)]
    public delegate void DfaEngineValueBitOffHandler([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
    
    /// <summary>
    /// Takes UnitName and a bool, matching StateChanged at DispId 11, the last callback.
    /// </summary>
    [ComVisible(false)]
    public delegate void DfaEngineStateChangedHandler([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] bool State);
}
#pragma warning restore CS1591
