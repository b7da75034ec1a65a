/*
 * Declares managed bindings for COM automation interfaces, so .NET code can drive report,
 * template, section, statistics, target, tip, tool, toolkit-command and variable objects owned by
 * an external server. Each interface is imported with ComImport and InterfaceIsIDispatch, so every
 * call goes through IDispatch and is matched by the member's DispId, not by its name or its
 * position in the declaration. The methods carry InternalCall and have no managed body; the
 * runtime forwards each call to the wrapped COM object. The collection interfaces pair an Item
 * method with an _Item at DispId 0, and a plain enum of single-bit values sits alongside.
 */
namespace PCDLRN
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Casting a runtime-callable wrapper to one of these interfaces asks the COM object for the
    /// interface's Guid, so the Guid and each DispId must stay exactly as declared or the cast or
    /// the call stops reaching the server's member.
    /// </summary>
    [ComImport, Guid("709B1A9A-0E64-4255-A9AD-FC6F50508567"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IReportData
    {
        /// <summary>
        /// The VARIANT result becomes a boxed .NET object, or null for an empty VARIANT, so the
        /// caller must test or convert its runtime type before use.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetValue(ENUM_FIELD_TYPES DataType, int TypeIndex);
        /// <summary>
        /// GetValue2 takes the same field selector and index as GetValue plus two extra ints, all
        /// passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetValue2(ENUM_FIELD_TYPES DataType, int TypeIndex, int FirstArrayIndex, int SecondArrayIndex);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasCommandData();
        /// <summary>
        /// The result arrives as a raw IDispatch object; the caller must cast it to a known interop
        /// interface or use late binding to call it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetCommand();
        /// <summary>
        /// GetCount takes the same ENUM_FIELD_TYPES selector used by GetValue and returns a plain
        /// int.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetCount(ENUM_FIELD_TYPES DataType);
        /// <summary>
        /// The three doubles are sent in declared order, so swapping plustol and minustol at a call
        /// site silently changes the request.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetTolColor(double Deviation, double plustol, double minustol);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetColorList();
        /// <summary>
        /// GetReferenceValue and GetReferenceValue2 take the same arguments as GetValue and
        /// GetValue2, with refValue prepended.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetReferenceValue(int refValue, ENUM_FIELD_TYPES DataType, int TypeIndex);
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetReferenceValue2(int refValue, ENUM_FIELD_TYPES DataType, int TypeIndex, int FirstArrayIndex, int SecondArrayIndex);
        /// <summary>
        /// The expression is sent as a BSTR; a null string is passed as a null BSTR, not as an
        /// empty one.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetExpressionValue([MarshalAs(UnmanagedType.BStr)] string Expression);
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool HasToolkitCommandData();
    }

    /// <summary>
    /// Save and SaveAs hand back a bool from the server, while Close returns nothing, so only the
    /// two save calls give the caller a result to check.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), DefaultMember("_Name"), Guid("49B8EF53-B14E-4A41-A88A-733C51964712"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IReportTemplate
    {
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Save();
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SaveAs([MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        void Close();
    }

    /// <summary>
    /// DispId 0 is the dispatch default-value id, and DefaultMember names _Item, so late-bound code
    /// that indexes the collection directly lands on _Item, while Item is reached only through its
    /// own DispId 5... wait, 7.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("CEED993E-7A5F-49C5-862D-85D30DDB1EE1"), TypeLibType(TypeLibTypeFlags.FDispatchable), DefaultMember("_Item")]
    public interface IReportTemplates
    {
        /// <summary>
        /// Open, Add and Item each return the ReportTemplate wrapper marshalled as an interface
        /// pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ReportTemplate Open([MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ReportTemplate Add();
        /// <summary>
        /// NameOrNumber is marshalled as a VARIANT, so a string or an integer can be passed through
        /// the same parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ReportTemplate Item([MarshalAs(UnmanagedType.Struct)] object NameOrNumber);
        [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ReportTemplate _Item([MarshalAs(UnmanagedType.Struct)] object NameOrNumber);
    }

    /// <summary>
    /// Every method here except GetCustomReportName returns an int; GetCustomReportName returns a
    /// BSTR converted to a .NET string.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("9BA4E2E1-668C-4C94-A523-501F7515474A"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IReportWindow
    {
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int LoadReportTemplate([MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        int SetCurrentAsDefaultReport();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        int PrintReport();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        int RefreshReport();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        int FullReportMode();
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int LastExecutionReportMode();
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetCustomReportName(int index);
        /// <summary>
        /// LoadCustomReport takes a VARIANT selector, unlike GetCustomReportName, which takes only
        /// an int index.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        int LoadCustomReport([MarshalAs(UnmanagedType.Struct)] object NameOrNumber);
        /// <summary>
        /// HiPart and LoPart are passed by reference, so the caller must initialize both ints, and
        /// the server may write values back into them.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GenerateStatusReportBitmapUid([MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.BStr)] string templatename, ref int HiPart, ref int LoPart);
        /// <summary>
        /// 0x10 and 0x11 are 16 and 17 in decimal; the DispId attribute sees only the integer.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        int GenerateStatusReportBitmapId([MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.BStr)] string templatename, [MarshalAs(UnmanagedType.BStr)] string start, [MarshalAs(UnmanagedType.BStr)] string end);
        /// <summary>
        /// The start and end commands are marshalled as interface pointers, so the caller must pass
        /// Command objects wrapping server COM objects.
        /// </summary>
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GenerateStatusReportBitmap([MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.BStr)] string templatename, [MarshalAs(UnmanagedType.Interface)] Command startCmd, [MarshalAs(UnmanagedType.Interface)] Command endCmd);
    }

    [ComImport, Guid("B72DB878-07CD-4D6A-BF88-5E2DA954C2D9"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), DefaultMember("_Item"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ISections
    {
        /// <summary>
        /// Add and InsertSectionBefore take a name as a BSTR, whereas Remove, Item and _Item accept
        /// a VARIANT name-or-number.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Section Add([MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        bool Remove([MarshalAs(UnmanagedType.Struct)] object NameOrNumber);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Section Item([MarshalAs(UnmanagedType.Struct)] object NameOrNumber);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Section InsertSectionBefore([MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Section _Item([MarshalAs(UnmanagedType.Struct)] object NameOrNumber);
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("D0BC0E76-AA4C-11D2-9158-00C04F796327")]
    public interface IStatistics
    {
        /// <summary>
        /// Directories are added by string, while GetStatsDir, SetStatsDir and RemoveStatsDir
        /// address an existing entry by int index.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool AddStatsDir([MarshalAs(UnmanagedType.BStr)] string Dir);
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetStatsDir(int index);
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetStatsDir(int index, [MarshalAs(UnmanagedType.BStr)] string Dir);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        bool RemoveStatsDir(int index);
    }

    /// <summary>
    /// Each value is a distinct single bit, so members combine with bitwise OR. For example,
    /// PCD_BODY_AX | PCD_MEAS_ALL gives 1 + 4 = 5, and masking 5 with 4 recovers PCD_MEAS_ALL. The
    /// enum has no Flags attribute, so ToString on 5 prints "5" rather than the member names.
    /// </summary>
    public enum ITERATEFLAGS
    {
        PCD_BODY_AX = 1,
        PCD_AV_ERROR = 2,
        PCD_MEAS_ALL = 4,
        PCD_MEAS_ALL_ALWAYS = 8
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), DefaultMember("_Item"), Guid("2B25D782-AE2B-4EA0-BF00-E187C407A953")]
    public interface ITargets
    {
        /// <summary>
        /// ITargets addresses entries only by int, unlike ITips, which accepts a VARIANT selector.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Target Item(int Num);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Remove(int Num);
        /// <summary>
        /// Add on ITargets returns nothing, while the Add on ITips with the same two doubles
        /// returns an int.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Add(double a, double b);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Target _Item(int Num);
    }

    [ComImport, Guid("D0BC0E6D-AA4C-11D2-9158-00C04F796327"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITempComp
    {
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetOrigin(double X, double Y, double Z);
        /// <summary>
        /// The three coordinates come back through ref parameters rather than the return value, so
        /// callers must initialize X, Y and Z before the call, as C# requires for ref arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        bool GetOrigin(ref double X, ref double Y, ref double Z);
    }

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("FCCF1ACA-FA24-11D1-94DC-0060084043B5"), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface ITip
    {
        /// <summary>
        /// 0x17 is 23 in decimal; this method has no arguments and no return value.
        /// </summary>
        [DispId(0x17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ResetMeasToTheo();
    }

    [ComImport, Guid("FCCF1AC7-FA24-11D1-94DC-0060084043B5"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), DefaultMember("_Item")]
    public interface ITips
    {
        /// <summary>
        /// NameOrNum is a VARIANT, so both Item and the default _Item accept a string or a number.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Tip Item([MarshalAs(UnmanagedType.Struct)] object NameOrNum);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Remove(int Num);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int Add(double a, double b);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Tip _Item([MarshalAs(UnmanagedType.Struct)] object NameOrNum);
    }

    [ComImport, DefaultMember("_Item"), Guid("5C4DEB86-82ED-460B-9861-990503BF692D"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IToolkitInternalCommands
    {
        /// <summary>
        /// IToolkitInternalCommands offers only lookup, and both methods return a Command wrapper
        /// marshalled as an interface pointer.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Command Item([MarshalAs(UnmanagedType.Struct)] object NameOrNum);
        [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Command _Item([MarshalAs(UnmanagedType.Struct)] object NameOrNum);
    }

    [ComImport, DefaultMember("_Item"), Guid("FCCF1ADF-FA24-11D1-94DC-0060084043B5"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface ITools
    {
        /// <summary>
        /// Add and Remove take the ID as a BSTR, while Item and _Item take it as a VARIANT; the
        /// returned objects are of the interop type named tool.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        tool Add([MarshalAs(UnmanagedType.BStr)] string ID);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool Remove([MarshalAs(UnmanagedType.BStr)] string ID);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        tool Item([MarshalAs(UnmanagedType.Struct)] object ID);
        [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        tool _Item([MarshalAs(UnmanagedType.Struct)] object ID);
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("E25251FE-27E8-4D8B-8852-98C9538A6061")]
    public interface IVariable
    {
        /// <summary>
        /// GetArrayUpperBound and GetArrayLowerBound are separate dispatch calls that each return a
        /// plain int.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        int GetArrayUpperBound();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        int GetArrayLowerBound();
        /// <summary>
        /// GetArrayIndexValue returns a Variable wrapper marshalled as an interface pointer, not a
        /// boxed value.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Variable GetArrayIndexValue(int index);
        /// <summary>
        /// The Variable argument is passed as an interface pointer, so it must wrap a server COM
        /// object, and the bool result is the server's answer to the call.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        bool SetArrayIndexValue(int index, [MarshalAs(UnmanagedType.Interface)] Variable Variable);
    }
}
