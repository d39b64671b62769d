#pragma warning disable 1591

namespace FAENGINELib6
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    /// <summary>
    /// ComImport with this Guid means `new EngClass()` creates the registered COM object rather
    /// than running managed code. FCanCreate and FControl mark it as creatable and as a control.
    /// The ComSourceInterfaces string uses the null-separated, double-null-terminated list format
    /// to name the event interface the events below bind to.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("5785D986-4C86-4792-8623-BBD1A1590CBB")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("FAENGINELib6.IDfaEngineEvents\0\0")]
    public class EngClass : IDfaEngine, Eng, _DFAEngineEvents_Event
    {
        
        /// <summary>
        /// Each DispId identifies its member for late-bound IDispatch calls and has to match the
        /// component's type library; renumbering breaks that binding. PreserveSig keeps the native
        /// signature, so the returned bool is the value the component itself reports.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool WriteErrorLog([In()] [MarshalAs(UnmanagedType.BStr)] string Title, [In()] [MarshalAs(UnmanagedType.BStr)] string Message);
        
        /// <summary>
        /// Value is a VARIANT passed by reference, so the component's result comes back through the
        /// caller's variable. The bool return is a separate status, so check it before trusting
        /// Value.
        /// </summary>
        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ReadVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [MarshalAs(UnmanagedType.Struct)] ref object Value);
        
        /// <summary>
        /// Value goes in as a VARIANT, so any boxed type the component accepts can be passed; the
        /// bool is the component's own status.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool WriteVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        /// <summary>
        /// Returns nothing, so the caller gets no status back from the component for this call.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void ClearAll();
        
        /// <summary>
        /// Stops the log begun by StartAccessTimeLog; the class also exposes an EndAccessTimeLog
        /// event, declared below.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void StopAccessTimeLog();
        
        /// <summary>
        /// Takes a file name and an int count. What LogNum bounds is decided by the component, not
        /// by this wrapper.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool StartAccessTimeLog([In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int LogNum);
        
        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ExecuteTagEditer([In()] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Optional on an object parameter lets C# callers omit it. The runtime then passes
        /// Type.Missing, which crosses as a VARIANT marking the argument as not supplied; how the
        /// component treats that is up to the component.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Connect([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool DisConnect([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool LoadFile([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FileName);
        
        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool SaveFile([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FileName);
        
        /// <summary>
        /// A unit is created from a single parameter string with no separate name argument, yet
        /// DelUnit and the getters refer to units by name.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddUnit([In()] [MarshalAs(UnmanagedType.BStr)] string ParmStr);
        
        [DispId(27)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool DelUnit([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        /// <summary>
        /// A folder is always addressed through its owning unit's name, one level below AddUnit.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddFolder([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string ParmStr);
        
        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool DelFolder([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName);
        
        /// <summary>
        /// A tag needs both its unit name and its folder name, completing the unit, folder and tag
        /// chain.
        /// </summary>
        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AddTag([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string ParmStr);
        
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool DelTag([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string TagName);
        
        /// <summary>
        /// The batched form of ReadVal. Count is passed alongside the TagPaths VARIANT rather than
        /// taken from it. Values and Results are by-reference VARIANTs for the component to fill
        /// in, and the bool return is an overall status separate from Results.
        /// </summary>
        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ReadVals([In()] int Count, [In()] [MarshalAs(UnmanagedType.Struct)] object TagPaths, [MarshalAs(UnmanagedType.Struct)] ref object Values, [MarshalAs(UnmanagedType.Struct)] ref object Results);
        
        /// <summary>
        /// Mirrors ReadVals, but Values is input-only; only Results comes back by reference.
        /// </summary>
        [DispId(33)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool WriteVals([In()] int Count, [In()] [MarshalAs(UnmanagedType.Struct)] object TagPaths, [In()] [MarshalAs(UnmanagedType.Struct)] object Values, [MarshalAs(UnmanagedType.Struct)] ref object Results);
        
        /// <summary>
        /// Both arguments are optional VARIANTs, so a caller can pass a unit, a unit and a folder,
        /// or nothing.
        /// </summary>
        [DispId(34)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool AliveTest([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FolderName);
        
        /// <summary>
        /// Same optional unit and folder pair as AliveTest.
        /// </summary>
        [DispId(35)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool ReadRefresh([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FolderName);
        
        /// <summary>
        /// Write-side counterpart of ReadRefresh, taking the same optional unit and folder.
        /// </summary>
        [DispId(36)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool WriteRefresh([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object FolderName);
        
        /// <summary>
        /// The unit argument is optional, like in Connect.
        /// </summary>
        [DispId(37)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool StartUpdate([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        [DispId(38)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool StopUpdate([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object UnitName);
        
        /// <summary>
        /// Use this with GetFolderName to enumerate folders: take the count, then ask for each
        /// FolderId. The base of that index is set by the component.
        /// </summary>
        [DispId(39)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetFolderCount([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        [DispId(40)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetFolderName([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] int FolderId);
        
        [DispId(41)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetFolderParam([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName);
        
        /// <summary>
        /// Unit enumeration works the same way, with GetUnitCount followed by GetUnitName for each
        /// UnitId.
        /// </summary>
        [DispId(42)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetUnitCount();
        
        [DispId(43)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetUnitName([In()] int UnitId);
        
        [DispId(44)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetUnitParam([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        /// <summary>
        /// The component reports a unit's state as a double rather than an int or enum.
        /// </summary>
        [DispId(45)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern double GetUnitState([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName);
        
        /// <summary>
        /// Tag enumeration needs both the unit name and the folder name, then a TagId for each
        /// GetTagName call.
        /// </summary>
        [DispId(46)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern int GetTagCount([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName);
        
        [DispId(47)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTagName([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] int TagId);
        
        [DispId(48)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTagParam([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string TagName);
        
        /// <summary>
        /// Unlike ReadVal, this returns the VARIANT directly with no success flag, so a failed read
        /// cannot be told apart by status here.
        /// </summary>
        [DispId(49)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath);
        
        /// <summary>
        /// Takes the same arguments as WriteVal, with a bool status return.
        /// </summary>
        [DispId(50)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool SetVal([In()] [MarshalAs(UnmanagedType.BStr)] string TagPath, [In()] [MarshalAs(UnmanagedType.Struct)] object Value);
        
        [DispId(51)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetTagAddress([In()] [MarshalAs(UnmanagedType.BStr)] string UnitName, [In()] [MarshalAs(UnmanagedType.BStr)] string FolderName, [In()] [MarshalAs(UnmanagedType.BStr)] string TagName);
        
        /// <summary>
        /// DispId -552 is the standard COM about-box identifier, so containers can call this
        /// without knowing the other members.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// The events of _DFAEngineEvents_Event; like the methods, the runtime provides them.
        /// </summary>
        public virtual extern event DfaEngineEndAccessTimeLogHandler EndAccessTimeLog;
        
        /// <summary>
        /// Each event's delegate type fixes the argument list the component delivers. Handlers run
        /// when the component raises the matching event on its source interface.
        /// </summary>
        public virtual extern event DfaEngineValueChangedHandler ValueChanged;
        
        public virtual extern event DfaEngineErrorOccuredHandler ErrorOccured;
        
        public virtual extern event DfaEngineValueStateChangedHandler ValueStateChanged;
        
        public virtual extern event DfaEngineValueOverLimitHandler ValueOverLimit;
        
        public virtual extern event DfaEngineValueRapidChangedHandler ValueRapidChanged;
        
        public virtual extern event DfaEngineValueInitializeHandler ValueInitialize;
        
        public virtual extern event DfaEngineValueRefreshHandler ValueRefresh;
        
        public virtual extern event DfaEngineValueBitOnHandler ValueBitOn;
        
        public virtual extern event DfaEngineValueBitOffHandler ValueBitOff;
        
        /// <summary>
        /// StateChanged is the last event on the source interface.
        /// </summary>
        public virtual extern event DfaEngineStateChangedHandler StateChanged;
    }
}
