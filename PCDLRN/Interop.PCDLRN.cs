/*
 * Declares managed wrappers for coclasses of a COM type library, along with the plain int
 * enumerations that its methods exchange. Each class is a ComImport shell: constructing one asks
 * COM to create the object registered under the class's Guid. Every extern member then forwards to
 * that COM object instead of running managed code. Classes whose default member is _Item look
 * objects up by a VARIANT key and return them. For example, LabelTemplatesClass returns the
 * LabelTemplate interface, which LabelTemplateClass implements. None of the enums carries a
 * [Flags] attribute.
 */
#pragma warning disable 1591

namespace PCDLRN
{
    /// <summary>
    /// ComImport with ClassInterfaceType.None means no managed class interface is generated, so
    /// callers reach these members through the implemented interfaces or through this class type.
    /// DefaultMember names _Item as the member that default-member lookups resolve to, which
    /// matches its DispId of 0. FCanCreate records that the type library marks this coclass as
    /// creatable.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("F83B63E2-876F-4157-ABC4-1EC69703DE34")]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Reflection.DefaultMemberAttribute("_Item")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class LabelControlsClass : PCDLRN.ILabelControls, PCDLRN.LabelControls
    {
        
        /// <summary>
        /// The key is marshalled as a VARIANT (UnmanagedType.Struct), so a string or an integer can
        /// be passed as it is. The result comes back as an IDispatch pointer wrapped in a plain
        /// object, so callers must cast it to the interface they expect or call it late-bound. Item
        /// has DispId 1, while _Item has DispId 0. Late-bound default-member calls therefore reach
        /// _Item, not this method.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern object Item([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object NameOrNumber);
        
        /// <summary>
        /// The enum argument is passed as its underlying integer, and the four ints cross to COM as
        /// 32-bit values with no managed range check. Any ordering or sign of Left, Top, Right and
        /// Bottom reaches the COM side unchanged, and only that side can reject it. As with Item,
        /// the created object comes back as an untyped IDispatch object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern object Add(PCDLRN.ENUM_REPORT_TEMPLATE_OBJECTS ObjectType, int Left, int Top, int Right, int Bottom);
        
        /// <summary>
        /// The int result is the COM method's declared return value, and its meaning is set on the
        /// COM side. Check it rather than assuming an item was removed. DispId 7 only has to be
        /// unique within this class's dispatch interface, so LabelTemplateClass.Save can also use 7
        /// without conflict.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern int Remove([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object NameOrNumber);
        
        /// <summary>
        /// DispId 0 is the dispatch default value, so an indexer-style late-bound call such as
        /// coll(key) lands here. It takes the same VARIANT key as Item and also returns IDispatch.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        public virtual extern object _Item([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object NameOrNumber);
    }
    
    /// <summary>
    /// Follows the same ComImport pattern as LabelControlsClass, with _Name given as the default
    /// member. This class implements LabelTemplate, which is the interface type that
    /// LabelTemplatesClass.Open, Add, Item and _Item return.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("D7954947-6BB2-4576-B613-FB08D0F24668")]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Reflection.DefaultMemberAttribute("_Name")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class LabelTemplateClass : PCDLRN.ILabelTemplate, PCDLRN.LabelTemplate
    {
        
        /// <summary>
        /// The bool comes straight back from the COM method. A false result arrives as a value
        /// rather than as an exception, so the caller must check it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern bool Save();
        
        /// <summary>
        /// FileName is marshalled as a BSTR, so a null string crosses as a null BSTR. As with Save,
        /// the outcome is reported through the returned bool, which the caller has to check.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern bool SaveAs([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Takes no argument and returns nothing, so unlike Save and SaveAs it gives the caller no
        /// result to check.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern void Close();
    }
    
    /// <summary>
    /// Unlike LabelControlsClass, each member here returns the typed LabelTemplate interface
    /// (UnmanagedType.Interface) rather than a bare IDispatch object. Results can therefore be used
    /// without a cast.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("D1B75762-12F4-43FF-917D-DEDBB93BA3BB")]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Reflection.DefaultMemberAttribute("_Item")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class LabelTemplatesClass : PCDLRN.ILabelTemplates, PCDLRN.LabelTemplates
    {
        
        /// <summary>
        /// FileName crosses as a BSTR. The returned interface pointer is wrapped in a runtime
        /// callable wrapper, which keeps the COM object alive until that wrapper is released or
        /// collected.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern PCDLRN.LabelTemplate Open([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Takes no arguments, unlike LabelControlsClass.Add, and returns the new object already
        /// typed as LabelTemplate.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern PCDLRN.LabelTemplate Add();
        
        /// <summary>
        /// Item (DispId 7) and _Item (DispId 0) share the VARIANT key parameter and the
        /// LabelTemplate return type. Only _Item is the dispatch default member named by
        /// DefaultMember.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern PCDLRN.LabelTemplate Item([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object NameOrNumber);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        public virtual extern PCDLRN.LabelTemplate _Item([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object NameOrNumber);
    }
    
    /// <summary>
    /// These are plain int codes starting at 1. So default(MOVEDIRECTION), which is also the value
    /// of a zero-initialised field of this type, is 0 and matches no named member, and
    /// Enum.IsDefined returns false for it.
    /// </summary>
    public enum MOVEDIRECTION
    {
        
        PCD_CLOCKWISE = 1,
        
        PCD_COUNTERCLOCKWISE = 2,
        
        /// <summary>
        /// With no [Flags] attribute, the values are not bit flags. PCD_CLOCKWISE |
        /// PCD_COUNTERCLOCKWISE is 1 | 2 = 3, which cannot be told apart from PCD_SHORTEST, so pass
        /// exactly one member.
        /// </summary>
        PCD_SHORTEST = 3,
    }
    
    /// <summary>
    /// Values run from 90 to 94 rather than starting at 0 or 1, so 0 matches no member here either.
    /// These numbers are not the same codes as OBTYPE's move members.
    /// </summary>
    public enum MOVETYPE
    {
        
        PCD_CLEARPLANE = 90,
        
        PCD_INCREMENT = 91,
        
        /// <summary>
        /// Casting across enums changes the meaning. (OBTYPE)MOVETYPE.PCD_CIRCULAR is 92, which is
        /// OBTYPE.CASE_COMMAND, not OBTYPE.MOVE_CIRCULAR (155).
        /// </summary>
        PCD_CIRCULAR = 92,
        
        /// <summary>
        /// In the same way, (OBTYPE)MOVETYPE.PCD_POINT is 93, which reads back as
        /// OBTYPE.SELECT_COMMAND rather than OBTYPE.MOVE_POINT (150).
        /// </summary>
        PCD_POINT = 93,
        
        PCD_ROTAB = 94,
    }
    
    /// <summary>
    /// ComSourceInterfaces names PCDLRN.IMachineEvents as the outgoing event interface; the
    /// attribute string is a null-separated list ending in a double null. Because the class
    /// implements IMachineEvents_Event, C# code can subscribe with +=, and the runtime connects to
    /// the COM event source when a handler is added.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("72555406-EC03-11D1-94C4-0060084043B5")]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfaces("PCDLRN.IMachineEvents\0\0")]
    [global::System.Reflection.DefaultMemberAttribute("_Name")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class MachineClass : PCDLRN.IMachine, PCDLRN.Machine, PCDLRN.IMachineEvents_Event
    {
        
        /// <summary>
        /// Returns a VariableArray interface, the same type that ExecuteCustomCommand expects for
        /// each of its four array arguments. Arrays for that call can therefore be obtained here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern PCDLRN.VariableArray GetArray();
        
        /// <summary>
        /// CommandNumber and the four array interfaces are passed to COM as they are, and no
        /// managed check ties the arrays to the command number. The bool result arrives as a value
        /// rather than as an exception when it is false, so the caller must check it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern bool ExecuteCustomCommand(int CommandNumber, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] PCDLRN.VariableArray InputIntArray, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] PCDLRN.VariableArray InputDoubleArray, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] PCDLRN.VariableArray OutputIntArray, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] PCDLRN.VariableArray OutputDoubleArray);
        
        /// <summary>
        /// InsertMovePoint, DeletePoint and PressDone take no arguments and return nothing. Any
        /// state they act on lives in the COM object, and these wrappers give no result that would
        /// confirm a call took effect.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern void InsertMovePoint();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern void DeletePoint();
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern void PressDone();
    }
    
    /// <summary>
    /// Follows the same pattern as the other classes keyed by _Item. Lookups here return the typed
    /// Machine interface, which MachineClass implements, so no cast is needed.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("72555409-EC03-11D1-94C4-0060084043B5")]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Reflection.DefaultMemberAttribute("_Item")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class MachinesClass : PCDLRN.IMachines, PCDLRN.Machines
    {
        
        /// <summary>
        /// NameOrNum is a VARIANT key, so a string or an integer may be passed. Item uses DispId 5,
        /// while _Item uses DispId 0, the dispatch default.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern PCDLRN.Machine Item([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object NameOrNum);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        [global::System.Runtime.InteropServices.DispIdAttribute(0)]
        public virtual extern PCDLRN.Machine _Item([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] object NameOrNum);
    }
    
    /// <summary>
    /// Unlike the other classes here, it carries neither a DefaultMember nor a ComSourceInterfaces
    /// attribute, and Calibrate is its only declared member.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("112BE1A6-C99B-11D5-ACCD-004005A2DBB9")]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class MasterSlaveDlgClass : PCDLRN.IMasterSlaveDialog, PCDLRN.MasterSlaveDlg
    {
        
        /// <summary>
        /// The int result comes straight from the COM method, and its meaning is defined there.
        /// DispId 11 is the dispatch id that late-bound callers use to reach it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern int Calibrate();
    }
    
    /// <summary>
    /// These int codes have wide, uneven gaps, with values running from 1 to 12355, and there is no
    /// [Flags] attribute. Members must not be OR-ed together: START_ALIGN | LEVEL_ALIGN is 1 | 2 =
    /// 3, which reads back as ROTATE_ALIGN. Numbers in the gaps still cast to OBTYPE without error,
    /// but Enum.IsDefined returns false for them and ToString returns the bare number.
    /// </summary>
    public enum OBTYPE
    {
        
        /// <summary>
        /// The first member is 1, so 0, which is the default of any OBTYPE field, names no member.
        /// </summary>
        START_ALIGN = 1,
        
        LEVEL_ALIGN = 2,
        
        ROTATE_ALIGN = 3,
        
        TRANS_ALIGN = 4,
        
        TRANSOFF_ALIGN = 5,
        
        ROTATEOFF_ALIGN = 6,
        
        /// <summary>
        /// The values 7 and 8 are skipped between ROTATEOFF_ALIGN and SAVE_ALIGN, so (OBTYPE)7
        /// casts without error but has no name.
        /// </summary>
        SAVE_ALIGN = 9,
        
        RECALL_ALIGN = 10,
        
        EQUATE_ALIGN = 11,
        
        ITER_ALIGN = 12,
        
        BF2D_ALIGN = 13,
        
        ROTATE_CIRCLE_ALIGN = 14,
        
        BF3D_ALIGN = 15,
        
        POINTCLOUD_ALIGN = 16,
        
        BFUSER_ALIGN = 17,
        
        END_ALIGN = 19,
        
        SET_WORKPLANE = 21,
        
        ATTACH_PROGRAM = 22,
        
        CURVE_FEATURE = 38,
        
        SURFACE_FEATURE = 39,
        
        MOVE_SPEED = 45,
        
        TOUCH_SPEED = 46,
        
        SCAN_SPEED = 47,
        
        VIEWSET = 50,
        
        RECALL_VIEWSET = 51,
        
        SET_ACTIVE_TIP = 60,
        
        GET_PROBE_DATA = 61,
        
        TEMP_COMP = 62,
        
        LOOP_START = 70,
        
        LOOP_END = 71,
        
        LABEL_CMD = 72,
        
        GOTO_COMMAND = 73,
        
        IF_GOTO_COMMAND = 74,
        
        START_SUBROUTINE = 75,
        
        CALL_SUBROUTINE = 76,
        
        END_SUBROUTINE = 77,
        
        ONERROR = 78,
        
        WHILE_COMMAND = 79,
        
        ENDWHILE_COMMAND = 80,
        
        DO_COMMAND = 81,
        
        END_IF_COMMAND = 82,
        
        END_ELSE_IF_COMMAND = 83,
        
        END_ELSE_COMMAND = 84,
        
        END_CASE_COMMAND = 85,
        
        END_SELECT_COMMAND = 86,
        
        END_DEFAULT_CASE_COMMAND = 87,
        
        UNTIL_COMMAND = 88,
        
        IF_BLOCK_COMMAND = 89,
        
        ELSE_IF_COMMAND = 90,
        
        ELSE_COMMAND = 91,
        
        CASE_COMMAND = 92,
        
        SELECT_COMMAND = 93,
        
        DEFAULT_CASE_COMMAND = 94,
        
        ARRAY_INDEX = 95,
        
        FILE_IO_OBJECT = 96,
        
        CLAMP = 99,
        
        PREHIT_DISTANCE = 100,
        
        RETRACT_DISTANCE = 101,
        
        CHECK_DISTANCE = 102,
        
        MAN_DCC_MODE = 103,
        
        BASIC_HIT = 104,
        
        VECTOR_HIT = 105,
        
        CORNER_HIT = 106,
        
        ANGLE_HIT = 107,
        
        SURFACE_HIT = 108,
        
        EDGE_HIT = 109,
        
        RMEAS_MODE = 110,
        
        OPTIONPROBE = 111,
        
        OPTIONMOTION = 112,
        
        POLARVECTORCOMP = 113,
        
        DISPLAYPRECISION = 114,
        
        LEAPFROG = 115,
        
        AUTOTRIGGERCOMMAND = 116,
        
        MANRETRACT = 117,
        
        VIDEOSETUP = 118,
        
        IGNOREMOTIONERRORS = 119,
        
        IOCHANNELCOMMAND = 120,
        
        BUNDLE_ALIGN = 123,
        
        CLEARANCE_PLANE = 130,
        
        PROBE_COMPENSATION = 140,
        
        CALIB_SPHERE = 141,
        
        CALIB_ASSEMBLY = 142,
        
        AUTOCALIB_PROBE_COMMAND = 143,
        
        AUTOCALIB_MASTERSLAVE_COMMAND = 144,
        
        /// <summary>
        /// The codes from MOVE_POINT (150) to MOVE_ALL (162) are OBTYPE's own numbering and have no
        /// arithmetic link to MOVETYPE's 90 to 94. Converting between the two therefore needs an
        /// explicit mapping rather than a cast.
        /// </summary>
        MOVE_POINT = 150,
        
        MOVE_CLEARP = 151,
        
        MOVE_ROTAB = 153,
        
        MOVE_INCREMENT = 154,
        
        MOVE_CIRCULAR = 155,
        
        MOVE_PH9_OFFSET = 156,
        
        MOVE_SYNC = 157,
        
        START_MOVE_SWEEP = 158,
        
        END_MOVE_SWEEP = 159,
        
        MOVE_SWEEP_POINT = 160,
        
        MOVE_EXCLUSIVE = 161,
        
        MOVE_ALL = 162,
        
        FLY_MODE = 168,
        
        END_PROGRAM = 169,
        
        SET_COMMENT = 170,
        
        LOAD_MACHINE = 171,
        
        LOAD_FIXTURE = 172,
        
        LOAD_COLUMN = 173,
        
        EXTERNAL_COMMAND = 175,
        
        ANALYSIS_VIEW = 176,
        
        TABLE_FORMAT = 179,
        
        DIMENSION_FORMAT = 180,
        
        COLUMN132_DISPLAY = 181,
        
        DIMENSION_INFORMATION = 182,
        
        POINT_INFO = 183,
        
        FEATURE_CONTROL_FRAME = 184,
        
        STATISTICS = 190,
        
        TRACEFIELD = 191,
        
        READ_POINT = 192,
        
        GAP_ONLY = 193,
        
        RETROLINEAR_ONLY = 194,
        
        ASSIGNMENT = 195,
        
        POSITIVE_REPORTING = 196,
        
        MEASURED_POINT = 201,
        
        MEASURED_CIRCLE = 202,
        
        MEASURED_SPHERE = 203,
        
        MEASURED_LINE = 204,
        
        MEASURED_CONE = 205,
        
        MEASURED_CYLINDER = 206,
        
        MEASURED_PLANE = 207,
        
        MEASURED_ROUND_SLOT = 208,
        
        MEASURED_SQUARE_SLOT = 209,
        
        MEASURED_SET = 210,
        
        DCCSCAN_OBJECT = 211,
        
        MANSCAN_OBJECT = 212,
        
        END_MEASURED_FEATURE = 213,
        
        BASIC_SCAN_OBJECT = 214,
        
        ANYORDER_EXECUTETOL = 215,
        
        TRIGGER_TOLERANCE = 231,
        
        TRIGGER_PLANE_COMMAND = 232,
        
        TRACKER_LEVEL_TO_GRAVITY = 233,
        
        VISION_SURFACE_POINT_FEATURE = 241,
        
        VISION_EDGE_POINT_FEATURE = 242,
        
        VISION_LINE_FEATURE = 243,
        
        VISION_ELLIPSE_FEATURE = 244,
        
        VISION_CIRCLE_FEATURE = 245,
        
        VISION_SLOT_ROUND_FEATURE = 246,
        
        VISION_PROFILE_2D_FEATURE = 247,
        
        VISION_SLOT_SQUARE_FEATURE = 248,
        
        VISION_ANGLE_POINT_FEATURE = 249,
        
        VISION_SLOT_NOTCH_FEATURE = 250,
        
        VISION_POLYGON_FEATURE = 251,
        
        GET_PROBECHANGER_DATA = 262,
        
        LASER_CIRCLE_FEATURE = 270,
        
        LASER_SURFACE_POINT_FEATURE = 271,
        
        LASER_PLANE_FEATURE = 272,
        
        LASER_SLOT_FEATURE = 273,
        
        LASER_FLUSH_AND_GAP_FEATURE = 274,
        
        LASER_SPHERE_FEATURE = 275,
        
        LASER_EDGE_POINT_FEATURE = 276,
        
        LASER_LINE_FEATURE = 277,
        
        LASER_SLOT_SQUARE_FEATURE = 278,
        
        LASER_CYLINDER_FEATURE = 279,
        
        LASER_POLYGON_FEATURE = 280,
        
        /// <summary>
        /// The CONST_ codes fill 505 to 591 with holes, for example at 509, 535, 537 and 538. A
        /// range test over that span would therefore also accept numbers that name no member.
        /// </summary>
        CONST_ROUND_SLOT = 505,
        
        CONST_BF_SLOT = 506,
        
        CONST_BFRE_SLOT = 507,
        
        CONST_PROJ_SLOT = 508,
        
        CONST_ORIG_POINT = 510,
        
        CONST_OFF_POINT = 511,
        
        CONST_PROJ_POINT = 512,
        
        CONST_MID_POINT = 513,
        
        CONST_DROP_POINT = 514,
        
        CONST_PIERCE_POINT = 515,
        
        CONST_INT_POINT = 516,
        
        CONST_CAST_POINT = 517,
        
        CONST_CORNER_POINT = 518,
        
        CONST_VECT_DIST_POINT = 519,
        
        CONST_BFRE_CIRCLE = 520,
        
        CONST_BF_CIRCLE = 521,
        
        CONST_PROJ_CIRCLE = 522,
        
        CONST_REV_CIRCLE = 523,
        
        CONST_CONE_CIRCLE = 524,
        
        CONST_CAST_CIRCLE = 525,
        
        CONST_INT_CIRCLE = 526,
        
        CONST_SCAN_SEG_ARC = 527,
        
        CONST_MIN_CIRCLE_SCAN = 528,
        
        CONST_TANLINES_CIRCLE = 529,
        
        CONST_BFRE_SPHERE = 530,
        
        CONST_BF_SPHERE = 531,
        
        CONST_PROJ_SPHERE = 532,
        
        CONST_REV_SPHERE = 533,
        
        CONST_CAST_SPHERE = 534,
        
        CONST_TANCIRCLES_CIRCLE = 536,
        
        CONST_SCAN_SEG_LINE = 539,
        
        CONST_BFRE_LINE = 540,
        
        CONST_BF_LINE = 541,
        
        CONST_PROJ_LINE = 542,
        
        CONST_REV_LINE = 543,
        
        CONST_MID_LINE = 544,
        
        CONST_CAST_LINE = 545,
        
        CONST_INT_LINE = 546,
        
        CONST_OFF_LINE = 547,
        
        CONST_ALN_LINE = 548,
        
        CONST_PRTO_LINE = 549,
        
        CONST_PLTO_LINE = 550,
        
        CONST_BFRE_CONE = 551,
        
        CONST_BF_CONE = 552,
        
        CONST_PROJ_CONE = 553,
        
        CONST_REV_CONE = 554,
        
        CONST_CAST_CONE = 555,
        
        CONST_BFRE_CYLINDER = 560,
        
        CONST_BF_CYLINDER = 561,
        
        CONST_PROJ_CYLINDER = 562,
        
        CONST_REV_CYLINDER = 563,
        
        CONST_CAST_CYLINDER = 564,
        
        CONST_BFRE_PLANE = 570,
        
        CONST_BF_PLANE = 571,
        
        CONST_REV_PLANE = 572,
        
        CONST_MID_PLANE = 573,
        
        CONST_CAST_PLANE = 574,
        
        CONST_OFF_PLANE = 575,
        
        CONST_ALN_PLANE = 576,
        
        CONST_PRTO_PLANE = 577,
        
        CONST_PLTO_PLANE = 578,
        
        CONST_HIPNT_PLANE = 579,
        
        CONST_BFRE_ELLIPSE = 580,
        
        CONST_BF_ELLIPSE = 581,
        
        CONST_PROJ_ELLIPSE = 582,
        
        CONST_REV_ELLIPSE = 583,
        
        CONST_CAST_ELLIPSE = 584,
        
        CONST_INT_ELLIPSE = 585,
        
        CONST_BF_SQSLOT = 590,
        
        CONST_BFRE_SQSLOT = 591,
        
        ADJUST_FILTER = 595,
        
        CONST_SET = 596,
        
        GENERIC_CONSTRUCTION = 597,
        
        FILTER_SET = 598,
        
        AUTO_VECTOR_FEATURE = 602,
        
        AUTO_SURFACE_FEATURE = 603,
        
        AUTO_EDGE_FEATURE = 604,
        
        AUTO_ANGLE_FEATURE = 605,
        
        AUTO_CORNER_FEATURE = 606,
        
        AUTO_HIGH_POINT_FEATURE = 607,
        
        AUTO_CIRCLE = 612,
        
        AUTO_SPHERE = 613,
        
        AUTO_LINE = 614,
        
        AUTO_CONE = 615,
        
        AUTO_CYLINDER = 616,
        
        AUTO_PLANE = 617,
        
        AUTO_ROUND_SLOT = 618,
        
        AUTO_SQUARE_SLOT = 619,
        
        AUTO_ELLIPSE = 621,
        
        AUTO_NOTCH = 622,
        
        AUTO_PROFILE_2D = 623,
        
        AUTO_SLOT = 624,
        
        AUTO_FLUSH_GAP = 625,
        
        AUTO_BLOB = 626,
        
        AUTO_POLYGON = 627,
        
        CONTACT_VECTOR_POINT_FEATURE = 640,
        
        CONTACT_SURFACE_POINT_FEATURE = 641,
        
        CONTACT_EDGE_POINT_FEATURE = 642,
        
        CONTACT_ANGLE_POINT_FEATURE = 643,
        
        CONTACT_CORNER_POINT_FEATURE = 644,
        
        CONTACT_HIGH_POINT_FEATURE = 645,
        
        CONTACT_LINE_FEATURE = 646,
        
        CONTACT_PLANE_FEATURE = 647,
        
        CONTACT_CIRCLE_FEATURE = 648,
        
        CONTACT_ELLIPSE_FEATURE = 649,
        
        CONTACT_SLOT_ROUND_FEATURE = 650,
        
        CONTACT_SLOT_SQUARE_FEATURE = 651,
        
        CONTACT_SLOT_NOTCH_FEATURE = 652,
        
        CONTACT_SLOT_FEATURE = 653,
        
        CONTACT_POLYGON_FEATURE = 654,
        
        CONTACT_CONE_FEATURE = 655,
        
        CONTACT_CYLINDER_FEATURE = 656,
        
        CONTACT_SPHERE_FEATURE = 657,
        
        DISPLAY_METAFILE = 702,
        
        PRINT_FORM_FEED = 750,
        
        PRINT_REPORT = 751,
        
        EW_GROUP_START = 752,
        
        EW_GROUP_END = 753,
        
        SPC_QUERY = 780,
        
        CNC_UPDATE_WORKOFSET = 800,
        
        CNC_USE_WORKOFSET = 801,
        
        CNC_SET_PROTECTION_COMMAND = 803,
        
        CNC_UPDATE_TOOLOFSET = 804,
        
        CNC_WRITE_VARIABLE = 805,
        
        CNC_READ_VARIABLE = 806,
        
        CNC_PASS_THRU_COMMAND = 807,
        
        CNC_SELECT_TABLE_COMMAND = 808,
        
        IGNOREROTAB_COMMAND = 900,
        
        CALIBRATEROTAB_COMMAND = 901,
        
        /// <summary>
        /// The DIMENSION_*_LOCATION codes form a consecutive block from 1000 to 1020, and the
        /// DIMENSION_TRUE_ codes a block from 1200 to 1219. Subtracting 200 does not map one block
        /// onto the other: 1005 is DIMENSION_D_LOCATION, but 1205 is DIMENSION_TRUE_DD_LOCATION.
        /// </summary>
        DIMENSION_START_LOCATION = 1000,
        
        DIMENSION_END_LOCATION = 1001,
        
        DIMENSION_X_LOCATION = 1002,
        
        DIMENSION_Y_LOCATION = 1003,
        
        DIMENSION_Z_LOCATION = 1004,
        
        DIMENSION_D_LOCATION = 1005,
        
        DIMENSION_R_LOCATION = 1006,
        
        DIMENSION_A_LOCATION = 1007,
        
        DIMENSION_T_LOCATION = 1008,
        
        DIMENSION_PR_LOCATION = 1009,
        
        DIMENSION_PA_LOCATION = 1010,
        
        DIMENSION_V_LOCATION = 1011,
        
        DIMENSION_L_LOCATION = 1012,
        
        DIMENSION_PD_LOCATION = 1013,
        
        DIMENSION_RT_LOCATION = 1014,
        
        DIMENSION_S_LOCATION = 1015,
        
        DIMENSION_RS_LOCATION = 1016,
        
        DIMENSION_H_LOCATION = 1017,
        
        DIMENSION_FLATNESS_LOCATION = 1018,
        
        DIMENSION_ROUNDNESS_LOCATION = 1019,
        
        DIMENSION_STRAIGHTNESS_LOCATION = 1020,
        
        DIMENSION_STRAIGHTNESS = 1100,
        
        DIMENSION_ROUNDNESS = 1101,
        
        /// <summary>
        /// DIMENSION_CIRCULARITY shares 1101 with DIMENSION_ROUNDNESS, so the two compare equal. A
        /// switch cannot list both as separate case labels, and ToString on 1101 may return either
        /// name.
        /// </summary>
        DIMENSION_CIRCULARITY = 1101,
        
        DIMENSION_FLATNESS = 1102,
        
        DIMENSION_PERPENDICULARITY = 1103,
        
        DIMENSION_PARALLELISM = 1104,
        
        DIMENSION_PROFILE = 1105,
        
        /// <summary>
        /// DIMENSION_PROFILE_SURFACE and DIMENSION_PROFILE are both 1105, with the same
        /// consequences as the 1101 pair: the values are equal, only one case label can be used,
        /// and ToString gives no guaranteed name.
        /// </summary>
        DIMENSION_PROFILE_SURFACE = 1105,
        
        DIMENSION_3D_DISTANCE = 1106,
        
        DIMENSION_2D_DISTANCE = 1107,
        
        DIMENSION_3D_ANGLE = 1108,
        
        DIMENSION_2D_ANGLE = 1109,
        
        DIMENSION_RUNOUT = 1110,
        
        /// <summary>
        /// DIMENSION_TOTAL_RUNOUT repeats 1110 from DIMENSION_RUNOUT, so code keyed on the number
        /// cannot tell them apart. DIMENSION_CIRCULAR_RUNOUT, by contrast, has its own value, 1117.
        /// </summary>
        DIMENSION_TOTAL_RUNOUT = 1110,
        
        DIMENSION_CONCENTRICITY = 1111,
        
        DIMENSION_ANGULARITY = 1112,
        
        DIMENSION_KEYIN = 1113,
        
        DIMENSION_COAXIALITY = 1114,
        
        DIMENSION_SYMMETRY = 1115,
        
        DIMENSION_CYLINDRICITY = 1116,
        
        DIMENSION_CIRCULAR_RUNOUT = 1117,
        
        DIMENSION_PROFILE_LINE = 1118,
        
        DIMENSION_TRUE_START_POSITION = 1200,
        
        DIMENSION_TRUE_END_POSITION = 1201,
        
        DIMENSION_TRUE_X_LOCATION = 1202,
        
        DIMENSION_TRUE_Y_LOCATION = 1203,
        
        DIMENSION_TRUE_Z_LOCATION = 1204,
        
        DIMENSION_TRUE_DD_LOCATION = 1205,
        
        DIMENSION_TRUE_DF_LOCATION = 1206,
        
        DIMENSION_TRUE_PR_LOCATION = 1207,
        
        DIMENSION_TRUE_PA_LOCATION = 1208,
        
        DIMENSION_TRUE_DIAM_LOCATION = 1209,
        
        DIMENSION_TRUE_LD_LOCATION = 1210,
        
        DIMENSION_TRUE_WD_LOCATION = 1211,
        
        DIMENSION_TRUE_LF_LOCATION = 1212,
        
        DIMENSION_TRUE_WF_LOCATION = 1213,
        
        DIMENSION_TRUE_D1_LOCATION = 1214,
        
        DIMENSION_TRUE_D2_LOCATION = 1215,
        
        DIMENSION_TRUE_D3_LOCATION = 1216,
        
        DIMENSION_TRUE_FLATNESS_LOCATION = 1217,
        
        DIMENSION_TRUE_ROUNDNESS_LOCATION = 1218,
        
        DIMENSION_TRUE_STRAIGHTNESS_LOCATION = 1219,
        
        DATDEF_COMMAND = 1299,
        
        SIMULTANEOUS_EVALUATION = 1300,
        
        INBETWEEN_TOL = 1301,
        
        POINTCLOUD = 2001,
        
        POINTCLOUD_OPER = 2002,
        
        /// <summary>
        /// BASIC_SCRIPT jumps to 12346, far above the preceding POINTCLOUD_OPER (2002). The run up
        /// to HYPER_REPORT also skips 12354, so (OBTYPE)12354 has no name.
        /// </summary>
        BASIC_SCRIPT = 12346,
        
        END_SCRIPT = 12347,
        
        HYPER_LEGACY = 12348,
        
        END_HYPER_REPORT = 12349,
        
        HYPER_FORM = 12350,
        
        END_HYPER_FORM = 12351,
        
        HYPER_CUSTOM = 12352,
        
        HYPER_TEMPLATE = 12353,
        
        HYPER_REPORT = 12355,
    }
}
