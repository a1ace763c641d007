/*
 * Declares the .NET side of two COM controls from one type library: a grid and a string-processing
 * control. Each coclass interface carries a CoClass attribute, so creating it with new builds the
 * matching ComImport class. That class's extern members are bound by the runtime to the COM object
 * and reached through IDispatch by the DispId on each member. The delegates fix the signatures of
 * the grid's source-interface events, and the empty _Event interfaces join those events to the
 * coclass interfaces. No type here declares a field, so all state lives in the COM object.
 */
namespace vsFlexLib
{
	using System.Reflection;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// Delegates for the grid's events. ComVisible(false) keeps them out of any type library
	/// exported from this assembly, so they serve only .NET handlers. The parameterless ones carry
	/// no data with the event.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_ClickEventHandler();

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_CollapsedEventHandler();

	/// <summary>
	/// All three arguments are passed by reference, so a value the handler writes into Cmp reaches
	/// the control when the handler returns.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_CompareEventHandler(ref short Row1, ref short Row2, ref short Cmp);

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_DblClickEventHandler();

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_EnterCellEventHandler();

	/// <summary>
	/// KeyCode is by reference and Shift by value, so a handler can change the key code the control
	/// sees but not the modifier state. KeyUp below has the same shape.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

	/// <summary>
	/// Row and Col, as short, identify a cell within -32768..32767. Only KeyAscii is by reference,
	/// so it is the one value a handler can alter.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_KeyPressEditEventHandler(short Row, short Col, ref short KeyAscii);

	/// <summary>
	/// A single by-reference KeyAscii, so a change the handler makes is handed back to the control.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_KeyPressEventHandler(ref short KeyAscii);

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_LeaveCellEventHandler();

	/// <summary>
	/// ComAliasName tags X and Y with the OLE pixel coordinate types from the standard type
	/// library, while in .NET they are plain int. MouseMove and MouseUp share this exact signature.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_RowColChangeEventHandler();

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_ScrollEventHandler();

	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_SelChangeEventHandler();

	/// <summary>
	/// Row and Col are by value, so the handler learns which row and column are involved but cannot
	/// change them.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_UserResizedEventHandler(short Row, short Col);

	/// <summary>
	/// Cancel is by reference. Setting it to true in the handler passes that value back to the
	/// control for the cell at Row and Col.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DvsFlexArrayEvents_ValidateEventHandler(short Row, short Col, ref bool Cancel);

	/// <summary>
	/// IDispatch-only interface, so calls are resolved by DispId at run time. _Text, DispId 0, is
	/// the default member.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[Guid("CB5103A5-C04E-11CF-91F7-C2863C385E30")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[DefaultMember("_Text")]
	public interface _DvsFlexString
	{
		/// <summary>
		/// IDispatch finds each property by its DispId, so declaration order does not matter.
		/// Changing a DispId would send calls to a different member of the control.
		/// </summary>
		[DispId(3)]
		string Text { get; set; }

		[DispId(2)]
		short Version { get; set; }

		[DispId(4)]
		string Pattern { get; set; }

		[DispId(5)]
		string Replace { get; set; }

		[DispId(6)]
		short MatchCount { get; set; }

		[DispId(7)]
		short MatchIndex { get; set; }

		[DispId(8)]
		short MatchStart { get; set; }

		[DispId(9)]
		short MatchLength { get; set; }

		[DispId(10)]
		string MatchString { get; set; }

		[DispId(11)]
		short TagCount { get; set; }

		[DispId(12)]
		short TagIndex { get; set; }

		[DispId(13)]
		short TagStart { get; set; }

		[DispId(14)]
		short TagLength { get; set; }

		[DispId(15)]
		string TagString { get; set; }

		[DispId(16)]
		StringErrorSettings Error { get; set; }

		[DispId(17)]
		string Soundex { get; set; }

		/// <summary>
		/// The DispIds in this interface run 0 through 17 with none repeated, and CaseSensitive
		/// takes 1.
		/// </summary>
		[DispId(1)]
		bool CaseSensitive { get; set; }

		/// <summary>
		/// DispId 0 is the standard DISPID_VALUE. With DefaultMember, this makes _Text the member
		/// used when the object is read or assigned without a member name, while Text sits
		/// separately at DispId 3.
		/// </summary>
		[DispId(0)]
		string _Text { get; set; }

		/// <summary>
		/// DispId -552 is the standard DISPID_ABOUTBOX id used by OLE controls. The grid class uses
		/// the same id.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(-552)]
		void AboutBox();
	}

	/// <summary>
	/// The string control's source dispinterface. It declares no events that .NET code handles.
	/// </summary>
	[ComImport]
	[Guid("CB5103A6-C04E-11CF-91F7-C2863C385E30")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _DvsFlexStringEvents
	{
	}

	/// <summary>
	/// .NET event side of each control's source interface. Events reach .NET code through the Ax
	/// wrappers' multicasters, so nothing is declared here.
	/// </summary>
	[ComVisible(false)]
	public interface _DvsFlexArrayEvents_Event
	{
	}

	[ComVisible(false)]
	public interface _DvsFlexStringEvents_Event
	{
	}

	/// <summary>
	/// Coclass interfaces: each joins the control's dispatch interface and its event side, and
	/// creates the class named in CoClass.
	/// </summary>
	[ComImport]
	[Guid("CB5103A2-C04E-11CF-91F7-C2863C385E30")]
	[CoClass(typeof(vsFlexArrayClass))]
	public interface vsFlexArray : _DvsFlexArray, _DvsFlexArrayEvents_Event
	{
	}

	/// <summary>
	/// Shares its Guid with _DvsFlexString, so this coclass interface and the dispatch interface it
	/// extends have one IID.
	/// </summary>
	[ComImport]
	[Guid("CB5103A5-C04E-11CF-91F7-C2863C385E30")]
	[CoClass(typeof(vsFlexStringClass))]
	public interface vsFlexString : _DvsFlexString, _DvsFlexStringEvents_Event
	{
	}

	/// <summary>
	/// FCanCreate lets instances be created, FLicensed marks creation as needing a license, and
	/// FControl marks the class as a control. ClassInterface None means no class interface is
	/// generated, so callers go through the implemented interfaces. The ComSourceInterfaces string
	/// lists source interface names separated by null characters and ended by a double null; here
	/// it names only _DvsFlexArrayEvents. Every member is extern with InternalCall, so the runtime
	/// supplies bodies that forward to the COM object.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("vsFlexLib._DvsFlexArrayEvents\0\0")]
	[Guid("CB5103A4-C04E-11CF-91F7-C2863C385E30")]
	public class vsFlexArrayClass : _DvsFlexArray, vsFlexArray, _DvsFlexArrayEvents_Event
	{
		/// <summary>
		/// Indexed properties appear here as get_/set_ method pairs marked SpecialName, with getter
		/// and setter sharing one DispId, as ColWidth does with 100. A short index limits rows and
		/// columns to -32768..32767.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(100)]
		[SpecialName]
		public virtual extern int get_ColWidth(short index);

		/// <summary>
		/// Setters take the index first and the new value last, named p1. For example,
		/// set_ColWidth(2, 1440) assigns 1440 at index 2 through DispId 100.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(100)]
		[SpecialName]
		public virtual extern void set_ColWidth(short index, int p1);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(101)]
		[SpecialName]
		public virtual extern int get_RowHeight(short index);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(101)]
		[SpecialName]
		public virtual extern void set_RowHeight(short index, int p1);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(102)]
		[SpecialName]
		public virtual extern bool get_MergeRow(short index);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(102)]
		[SpecialName]
		public virtual extern void set_MergeRow(short index, bool p1);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(103)]
		[SpecialName]
		public virtual extern bool get_MergeCol(short index);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		[DispId(103)]
		public virtual extern void set_MergeCol(short index, bool p1);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(104)]
		[SpecialName]
		public virtual extern short get_RowPosition(short index);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(104)]
		[SpecialName]
		public virtual extern void set_RowPosition(short index, short p1);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(105)]
		[SpecialName]
		public virtual extern short get_ColPosition(short index);

		[DispId(105)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public virtual extern void set_ColPosition(short index, short p1);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(106)]
		[SpecialName]
		public virtual extern int get_RowData(short index);

		[DispId(106)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		public virtual extern void set_RowData(short index, int p1);

		[DispId(107)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		public virtual extern int get_ColData(short index);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(107)]
		[SpecialName]
		public virtual extern void set_ColData(short index, int p1);

		/// <summary>
		/// Item is marshalled as a BSTR. An optional object parameter goes out as a VARIANT; when
		/// the caller omits it, interop passes Type.Missing, which COM receives as a missing
		/// argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(90)]
		public virtual extern void AddItem([MarshalAs(UnmanagedType.BStr)] string Item, [Optional][MarshalAs(UnmanagedType.Struct)] object index);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(91)]
		public virtual extern void RemoveItem(short index);

		/// <summary>
		/// TextMatrix is indexed by both Row and Col and returns a BSTR converted to a .NET string.
		/// set_TextMatrix, at the same DispId 108, takes the text as its third argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(108)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_TextMatrix(short Row, short Col);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		[DispId(108)]
		public virtual extern void set_TextMatrix(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string p2);

		/// <summary>
		/// Both arguments are optional VARIANTs, so calling Clear() with no arguments sends two
		/// missing arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(92)]
		public virtual extern void Clear([Optional][MarshalAs(UnmanagedType.Struct)] object Where, [MarshalAs(UnmanagedType.Struct)][Optional] object What);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(93)]
		public virtual extern void EditCell();

		/// <summary>
		/// ValueMatrix has only a getter at DispId 109, so .NET code cannot assign it.
		/// </summary>
		[DispId(109)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public virtual extern double get_ValueMatrix(short Row, short Col);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		[DispId(110)]
		public virtual extern bool get_IsSubtotal(short Row);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		[DispId(110)]
		public virtual extern void set_IsSubtotal(short Row, bool p1);

		/// <summary>
		/// Only Function is required, typed as SubtotalSettings. The seven VARIANT arguments after
		/// it are optional, and C# named arguments can supply a later one without the earlier ones.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(94)]
		public virtual extern void Subtotal(SubtotalSettings Function, [Optional][MarshalAs(UnmanagedType.Struct)] object GroupOn, [MarshalAs(UnmanagedType.Struct)][Optional] object TotalOn, [MarshalAs(UnmanagedType.Struct)][Optional] object Format, [Optional][MarshalAs(UnmanagedType.Struct)] object BackColor, [Optional][MarshalAs(UnmanagedType.Struct)] object ForeColor, [Optional][MarshalAs(UnmanagedType.Struct)] object FontBold, [MarshalAs(UnmanagedType.Struct)][Optional] object Caption);

		/// <summary>
		/// DispId -550 is the standard DISPID_REFRESH id for OLE controls.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(-550)]
		public virtual extern void Refresh();

		[DispId(95)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public virtual extern void Outline(short Level);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(111)]
		[SpecialName]
		public virtual extern AlignmentSettings get_FixedAlignment(short Column);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		[DispId(111)]
		public virtual extern void set_FixedAlignment(short Column, AlignmentSettings p1);

		/// <summary>
		/// RowIsVisible, ColIsVisible, RowPos and ColPos declare only getters, at DispIds 112 to
		/// 115, so none of them can be assigned.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(112)]
		public virtual extern bool get_RowIsVisible(short Row);

		[DispId(113)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		public virtual extern bool get_ColIsVisible(short Column);

		[DispId(114)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		public virtual extern int get_RowPos(short Row);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(115)]
		[SpecialName]
		public virtual extern int get_ColPos(short Column);

		[SpecialName]
		[DispId(116)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public virtual extern bool get_IsSelected(short Row);

		[DispId(116)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[SpecialName]
		public virtual extern void set_IsSelected(short Row, bool p1);

		/// <summary>
		/// TextArray takes a single int index rather than a short row and column, so its index
		/// range is wider than the short-indexed accessors. How that index maps to a cell is up to
		/// the control.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(117)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string get_TextArray(int index);

		[SpecialName]
		[DispId(117)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public virtual extern void set_TextArray(int index, [MarshalAs(UnmanagedType.BStr)] string p1);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(118)]
		[SpecialName]
		public virtual extern CollapsedSettings get_IsCollapsed(short Row);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(118)]
		[SpecialName]
		public virtual extern void set_IsCollapsed(short Row, CollapsedSettings p1);

		/// <summary>
		/// Row and Col are required, and RowSel and ColSel are optional VARIANTs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(96)]
		public virtual extern void Select(short Row, short Col, [Optional][MarshalAs(UnmanagedType.Struct)] object RowSel, [MarshalAs(UnmanagedType.Struct)][Optional] object ColSel);

		/// <summary>
		/// Col1 is required, while Col2 and Equal are optional VARIANTs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(97)]
		public virtual extern void AutoSize(short Col1, [MarshalAs(UnmanagedType.Struct)][Optional] object Col2, [MarshalAs(UnmanagedType.Struct)][Optional] object Equal);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(98)]
		public virtual extern void DataRefresh();

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(-552)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// Uses the same creation flags and null-delimited source list as the grid class, here naming
	/// _DvsFlexStringEvents. DefaultMember repeats the interface's, so _Text is the class's default
	/// member as well. Its members are ordinary properties because none takes an index.
	/// </summary>
	[ComImport]
	[Guid("CB5103A7-C04E-11CF-91F7-C2863C385E30")]
	[ComSourceInterfaces("vsFlexLib._DvsFlexStringEvents\0\0")]
	[DefaultMember("_Text")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
	[ClassInterface(ClassInterfaceType.None)]
	public class vsFlexStringClass : _DvsFlexString, vsFlexString, _DvsFlexStringEvents_Event
	{
		/// <summary>
		/// Unlike the grid class's methods, InternalCall sits on each accessor here and PreserveSig
		/// is not used. The DispIds match _DvsFlexString member for member.
		/// </summary>
		[DispId(3)]
		public virtual extern string Text { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(2)]
		public virtual extern short Version { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(4)]
		public virtual extern string Pattern { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(5)]
		public virtual extern string Replace { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(6)]
		public virtual extern short MatchCount { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(7)]
		public virtual extern short MatchIndex { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(8)]
		public virtual extern short MatchStart { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(9)]
		public virtual extern short MatchLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(10)]
		public virtual extern string MatchString { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(11)]
		public virtual extern short TagCount { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(12)]
		public virtual extern short TagIndex { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(13)]
		public virtual extern short TagStart { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(14)]
		public virtual extern short TagLength { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(15)]
		public virtual extern string TagString { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(16)]
		public virtual extern StringErrorSettings Error { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		[DispId(17)]
		public virtual extern string Soundex { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(1)]
		public virtual extern bool CaseSensitive { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		/// <summary>
		/// _Text is the default member at DispId 0, so late-bound callers that read or assign the
		/// object itself reach this property, not Text.
		/// </summary>
		[DispId(0)]
		public virtual extern string _Text { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		/// <summary>
		/// AboutBox is this class's only method and the only member here marked PreserveSig.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(-552)]
		public virtual extern void AboutBox();
	}
}
