/*
 * Declares the managed view of a COM grid control so .NET code can drive it. The enums name the
 * int option codes its properties and methods take. _DvsFlexArray is the callable interface, and
 * _DvsFlexArrayEvents is the set of callbacks the control raises; four delegates give managed
 * handler shapes for four of those callbacks. Both interfaces are dispatch-only, so each call is
 * matched to the control by its DispId, and getter/setter pairs share one DispId. Row and column
 * arguments are 16-bit shorts, strings cross as BSTRs, and optional arguments cross as VARIANTs.
 * Nothing here holds state, so calls need no particular order.
 */
namespace vsFlexLib
{
    /// <summary>
    /// Specifies the Alignment settings for a cell's contents.
    /// </summary>
    public enum AlignmentSettings : int
    {
        /// <summary>Left, top</summary>
        flexAlignLeftTop = 0,
        /// <summary>Left, center</summary>
        flexAlignLeftCenter = 1,
        /// <summary>Left, bottom</summary>
        flexAlignLeftBottom = 2,
        /// <summary>Center, top</summary>
        flexAlignCenterTop = 3,
        /// <summary>Center, center</summary>
        flexAlignCenterCenter = 4,
        /// <summary>Center, bottom</summary>
        flexAlignCenterBottom = 5,
        /// <summary>Right, top</summary>
        flexAlignRightTop = 6,
        /// <summary>Right, center</summary>
        flexAlignRightCenter = 7,
        /// <summary>Right, bottom</summary>
        flexAlignRightBottom = 8,
        /// <summary>General (usually left alignment, but right alignment is used for number-type data)</summary>
        flexAlignGeneral = 9,
    }

    /// <summary>
    /// Codes for which edges a user may drag. The combined value 3 equals flexResizeColumns (1) OR
    /// flexResizeRows (2), so 1 | 2 gives the named member flexResizeBoth even though the enum has
    /// no Flags attribute.
    /// </summary>
    public enum AllowUserResizeSettings : int
    {
        /// <summary>No user resizing</summary>
        flexResizeNone = 0,
        /// <summary>Allows users to resize columns</summary>
        flexResizeColumns = 1,
        /// <summary>Allows users to resize rows</summary>
        flexResizeRows = 2,
        /// <summary>Allows users to resize both columns and rows</summary>
        flexResizeBoth = 3,
    }

    /// <summary>
    /// Two-value code for how fixed cells are drawn. Like every enum here it is backed by int, so
    /// the number crosses the COM boundary unchanged as a 32-bit value.
    /// </summary>
    public enum AppearanceSettings : int
    {
        /// <summary>Fixed cells are drawn with 2D effect</summary>
        flexFlat = 0,
        /// <summary>Fixed cells are drawn with 3D effect</summary>
        flex3D = 1,
    }

    /// <summary>
    /// Zero selects width and one selects height. Any other int cast into this type names no
    /// member.
    /// </summary>
    public enum AutoSizeSettings : int
    {
        /// <summary>AutoSize adjusts column width to fit widest entry</summary>
        flexAutoSizeColWidth = 0,
        /// <summary>AutoSize adjusts row height to fit tallest entry</summary>
        flexAutoSizeRowHeight = 1,
    }

    /// <summary>
    /// The Clear method takes two VARIANT arguments named Where and What, and their names line up
    /// with ClearWhereSettings and this enum. Values 1 and 2 each keep one half (formats or text)
    /// that 0 clears together.
    /// </summary>
    public enum ClearWhatSettings : int
    {
        /// <summary>Clears the text and formats of cells in the specified range</summary>
        flexClearEverything = 0,
        /// <summary>Clears only the text; leaves formats</summary>
        flexClearText = 1,
        /// <summary>Clears only the formatting; leaves text</summary>
        flexClearFormatting = 2,
    }

    /// <summary>
    /// Scope code for clearing. 0 covers fixed and nonfixed cells, 1 narrows to the scrollable
    /// area, and 2 narrows to the current selection.
    /// </summary>
    public enum ClearWhereSettings : int
    {
        /// <summary>Everywhere: Clears text in both fixed and nonfixed cells</summary>
        flexClearEverywhere = 0,
        /// <summary>Scrollable cells: Clears only the scrollable area</summary>
        flexClearScrollable = 1,
        /// <summary>Selected cells: Clears only the selected area</summary>
        flexClearSelection = 2,
    }

    /// <summary>
    /// Outline state of a row. It is read and written through get_IsCollapsed and set_IsCollapsed
    /// on _DvsFlexArray with a 16-bit row index.
    /// </summary>
    public enum CollapsedSettings : int
    {
        /// <summary>Item is expanded</summary>
        flexOutlineExpanded = 0,
        /// <summary>Item is expanded to show subtotal</summary>
        flexOutlineSubtotals = 1,
        /// <summary>Item is collapsed</summary>
        flexOutlineCollapsed = 2,
    }

    /// <summary>
    /// Decides whether a formatting or merge change touches one cell (0) or the whole selection
    /// (1).
    /// </summary>
    public enum FillStyleSettings : int
    {
        /// <summary>Changes apply to current cell only (Formatting and merging)</summary>
        flexFillSingle = 0,
        /// <summary>Changes apply to all selected cells</summary>
        flexFillRepeat = 1,
    }

    /// <summary>
    /// Focus rectangle weight, ordered from none (0) to heavy (2), so a larger value draws a
    /// thicker outline.
    /// </summary>
    public enum FocusRectSettings : int
    {
        /// <summary>No Focus Rectangle is drawn</summary>
        flexFocusNone = 0,
        /// <summary>A thin-lined focus rectangle is drawn around the current cell or cells</summary>
        flexFocusLight = 1,
        /// <summary>A thick-lined focus rectangle is drawn around the current cell or cells</summary>
        flexFocusHeavy = 2,
    }

    /// <summary>
    /// Gridline styles. Values 4–7 are horizontal-only and 8–11 vertical-only, and each vertical
    /// member sits 4 above its horizontal partner: flexGridInsetHorz 5 + 4 = flexGridInsetVert 9.
    /// </summary>
    public enum GridStyleSettings : int
    {
        /// <summary>No gridlines</summary>
        flexGridNone = 0,
        /// <summary>
        /// Values 1–3 carry no horizontal or vertical qualifier, unlike 4–11. Their order (flat,
        /// inset, raised) matches the order within both directional groups.
        /// </summary>
        flexGridFlat = 1,
        flexGridInset = 2,
        flexGridRaised = 3,
        /// <summary>Horizontal gridlines, flat</summary>
        flexGridFlatHorz = 4,
        /// <summary>Horizontal gridlines, inset</summary>
        flexGridInsetHorz = 5,
        /// <summary>Horizontal gridlines, raised</summary>
        flexGridRaisedHorz = 6,
        /// <summary>Horizontal gridlines, skipped</summary>
        flexGridSkipHorz = 7,
        /// <summary>Vertical gridlines, flat</summary>
        flexGridFlatVert = 8,
        /// <summary>Vertical gridlines, inset</summary>
        flexGridInsetVert = 9,
        /// <summary>Vertical gridlines, raised</summary>
        flexGridRaisedVert = 10,
        /// <summary>Vertical gridlines, skipped</summary>
        flexGridSkipVert = 11,
    }

    /// <summary>
    /// Merge rules running from off (0), through free merging (1), to rules that merge neighbours
    /// holding equal data. _DvsFlexArray also exposes boolean MergeRow and MergeCol properties,
    /// indexed by a 16-bit row or column number.
    /// </summary>
    public enum MergeSettings : int
    {
        /// <summary>Merged cells not allowed; no cells are merged</summary>
        flexMergeNever = 0,
        /// <summary>Freehand. Individual merging allowed</summary>
        flexMergeFree = 1,
        /// <summary>Consecutive cells in a row with identical data are merged</summary>
        flexMergeRestrictRows = 2,
        /// <summary>Consecutive cells in a column with identical data are merged</summary>
        flexMergeRestrictColumns = 3,
        /// <summary>Adjacent cells that contain identical data are merged together</summary>
        flexMergeRestrictAll = 4,
    }

    /// <summary>
    /// Cursor codes. Values 0–15 are contiguous and flexCustom jumps to 99, so code that loops over
    /// 0..15 or treats the range as dense never reaches the custom value.
    /// </summary>
    public enum MousePointerSettings : int
    {
        /// <summary>Standard Arrow</summary>
        flexDefault = 0,
        /// <summary>Arrow</summary>
        flexArrow = 1,
        /// <summary>Cross hair</summary>
        flexCross = 2,
        /// <summary>I-Beam</summary>
        flexIBeam = 3,
        /// <summary>Icon (small square within a square)</summary>
        flexIcon = 4,
        /// <summary>Size (same as SizeAll)</summary>
        flexSize = 5,
        /// <summary>Size NE, SW</summary>
        flexSizeNESW = 6,
        /// <summary>Size N, S</summary>
        flexSizeNS = 7,
        /// <summary>Size NW, SE</summary>
        flexSizeNWSE = 8,
        /// <summary>Size W, E</summary>
        flexSizeEW = 9,
        /// <summary>Up Arrow</summary>
        flexUpArrow = 10,
        /// <summary>Hourglass</summary>
        flexHourglass = 11,
        /// <summary>No drop</summary>
        flexNoDrop = 12,
        /// <summary>Arrow and hourglass</summary>
        flexArrowHourGlass = 13,
        /// <summary>Arrow and question mark</summary>
        flexArrowQuestion = 14,
        /// <summary>Size in all directions -- arrows pointing N, E, S, W</summary>
        flexSizeAll = 15,
        /// <summary>Custom</summary>
        flexCustom = 99,
    }

    /// <summary>
    /// Outline bar display: none (0), the full bar (1), or only the collapse and expand indicators
    /// (2).
    /// </summary>
    public enum OutlineBarSettings : int
    {
        /// <summary>No outline bar</summary>
        flexOutlineBarNone = 0,
        /// <summary>All of the Outline bar is displayed</summary>
        flexOutlineBarComplete = 1,
        /// <summary>Only the collapse/expand indicators are drawn</summary>
        flexOutlineBarSimple = 2,
    }

    /// <summary>
    /// Picture placement codes. Values 0–8 follow the same order as AlignmentSettings, but 9 means
    /// stretch here while 9 in AlignmentSettings means general. Casting one enum to the other by
    /// number is therefore only meaningful for 0–8.
    /// </summary>
    public enum PictureAlignmentSettings : int
    {
        /// <summary>
        /// Values 0–8 use the same formula as cell alignment: horizontal index (left 0, center 1,
        /// right 2) times 3 plus vertical index (top 0, center 1, bottom 2). For example,
        /// flexPicAlignCenterBottom is 1 * 3 + 2 = 5.
        /// </summary>
        flexPicAlignLeftTop = 0,
        flexPicAlignLeftCenter = 1,
        flexPicAlignLeftBottom = 2,
        flexPicAlignCenterTop = 3,
        flexPicAlignCenterCenter = 4,
        flexPicAlignCenterBottom = 5,
        flexPicAlignRightTop = 6,
        flexPicAlignRightCenter = 7,
        flexPicAlignRightBottom = 8,
        /// <summary>
        /// Stretch (9) and Tile (10) lie outside the 3-by-3 grid of positions, so they have no
        /// horizontal or vertical part and the formula above does not apply.
        /// </summary>
        flexPicAlignStretch = 9,
        flexPicAlignTile = 10,
    }

    /// <summary>
    /// Color depth of a picture: 0 keeps color or grayscale, and 1 reduces it to monochrome.
    /// </summary>
    public enum PictureTypeSettings : int
    {
        /// <summary>(Default) Color or grayscale picture</summary>
        flexPictureColor = 0,
        /// <summary>Monochrome picture</summary>
        flexPictureMonochrome = 1,
    }

    /// <summary>
    /// Scroll bar codes where Both (3) equals Horizontal (1) OR Vertical (2), the same bit pattern
    /// as AllowUserResizeSettings.
    /// </summary>
    public enum ScrollBarsSettings : int
    {
        /// <summary>No scroll bars</summary>
        flexScrollBarNone = 0,
        /// <summary>Horizontal scroll bar only</summary>
        flexScrollBarHorizontal = 1,
        /// <summary>Vertical scroll bar only</summary>
        flexScrollBarVertical = 2,
        /// <summary>Both Horizontal and Vertical scroll bars</summary>
        flexScrollBarBoth = 3,
    }

    /// <summary>
    /// Selection modes. 0 lets a free marquee choose the range, 1 and 2 widen any selection to
    /// whole rows or whole columns, and 3 selects every cell of the current row.
    /// </summary>
    public enum SelModeSettings : int
    {
        /// <summary>A marquee can be drawn to select the current cell range</summary>
        flexSelectionFree = 0,
        /// <summary>Only rows will be selected, not individual cells</summary>
        flexSelectionByRow = 1,
        /// <summary>Only columns will be selected, not individual cells</summary>
        flexSelectionByColumn = 2,
        /// <summary>All cells in the current row will be selected</summary>
        flexSelectionListBox = 3,
    }

    /// <summary>
    /// When the selection is highlighted: never (0), always (1), or only while the grid has focus
    /// (2).
    /// </summary>
    public enum ShowSelSettings : int
    {
        /// <summary>Never highlight the selection</summary>
        flexHighlightNever = 0,
        /// <summary>Always highlight the selection</summary>
        flexHighlightAlways = 1,
        /// <summary>Highlight the selection only while the grid has focus</summary>
        flexHighlightWithFocus = 2,
    }

    /// <summary>
    /// Sort codes. From 1 to 8 each kind comes as an odd ascending value followed by its even
    /// descending partner, for example numeric ascending 3 and descending 4, so adding 1 turns an
    /// ascending code into its descending form. For flexSortCustom (9), the Compare event's Cmp
    /// argument is passed by reference so the handler's result returns to the control.
    /// </summary>
    public enum SortSettings : int
    {
        /// <summary>No sorting; leave the rows in their current order</summary>
        flexSortNone = 0,
        /// <summary>Generic sort, ascending (numbers and strings)</summary>
        flexSortGenericAscending = 1,
        /// <summary>Generic sort, descending (numbers and strings)</summary>
        flexSortGenericDescending = 2,
        /// <summary>Sorts rows in ascending order based on the value of the column; numeric sort: -1, 0, 1, 2, 10</summary>
        flexSortNumericAscending = 3,
        /// <summary>Sorts rows in descending order based on the value of the column; numeric sort: 10, 2, 1, 0, -1</summary>
        flexSortNumericDescending = 4,
        /// <summary>Sorts rows in ascending order based on the value of the column, but ignores case: A, a, B, b, C, c</summary>
        flexSortStringNoCaseAscending = 5,
        /// <summary>Sorts rows in descending order based on the value of the column, but ignores case: c, C, b, B, a, A</summary>
        flexSortStringNoCaseDescending = 6,
        /// <summary>Sorts rows in ascending order based on the value of the column: A, B, C, a, b, c</summary>
        flexSortStringAscending = 7,
        /// <summary>Sorts rows in descending order based on the value of the column: c, b, a, C, B, A</summary>
        flexSortStringDescending = 8,
        /// <summary>Custom sort order supplied through the Compare event</summary>
        flexSortCustom = 9,
    }

    /// <summary>
    /// Result codes for pattern-based string operations. 0 means success and every other value
    /// names a failure, so a caller can test for nonzero rather than list each error.
    /// </summary>
    public enum StringErrorSettings : int
    {
        /// <summary>Successful execution: No error</summary>
        flexErrNone = 0,
        /// <summary>Out of memory</summary>
        flexErrOutOfMemory = 1,
        /// <summary>Square brackets ([ ]) in pattern aren't balanced</summary>
        flexErrSquareB = 2,
        /// <summary>Curly brackets ({ }) in pattern aren't balanced</summary>
        flexErrCurlyB = 3,
        /// <summary>Error in pattern</summary>
        flexErrBadPattern = 4,
        /// <summary>Bad tag index</summary>
        flexErrBadTagIndex = 5,
        /// <summary>No match was found</summary>
        flexErrNoMatch = 6,
        /// <summary>Invalid match index</summary>
        flexErrInvalidMatchIndex = 7,
    }

    /// <summary>
    /// Placement of a subtotal row relative to its group: below (0) or above (1).
    /// </summary>
    public enum SubtotalPositionSettings : int
    {
        /// <summary>Subtotal is placed below the row</summary>
        flexSTBelow = 0,
        /// <summary>Subtotal is placed above the row</summary>
        flexSTAbove = 1,
    }

    /// <summary>
    /// Aggregate to compute, taken as the first and only strongly typed argument of Subtotal. 0
    /// computes nothing and 1 removes existing subtotal rows, while each of 2–9 names a statistic
    /// over the group.
    /// </summary>
    public enum SubtotalSettings : int
    {
        /// <summary>No calculation is performed</summary>
        flexSTNone = 0,
        /// <summary>Removes all subtotals</summary>
        flexSTClear = 1,
        /// <summary>Sum of values for each group</summary>
        flexSTSum = 2,
        /// <summary>Percent of values for each group</summary>
        flexSTPercent = 3,
        /// <summary>Count of values for each group</summary>
        flexSTCount = 4,
        /// <summary>Mean of values for each group</summary>
        flexSTAverage = 5,
        /// <summary>Maximum of values for each group</summary>
        flexSTMax = 6,
        /// <summary>Minimum of values for each group</summary>
        flexSTMin = 7,
        /// <summary>Standard deviation of values for each group</summary>
        flexSTStd = 8,
        /// <summary>Variance of values for each group</summary>
        flexSTVar = 9,
    }

    /// <summary>
    /// Text drawing effects. 1 and 2 are raised and inset, and 3 and 4 are the light forms of those
    /// same two in the same order.
    /// </summary>
    public enum TextStyleSettings : int
    {
        flexTextFlat = 0,
        flexTextRaised = 1,
        flexTextInset = 2,
        flexTextRaisedLight = 3,
        flexTextInsetLight = 4,
    }

    /// <summary>
    /// Handler shape for AfterDataRefresh, which has no arguments. ComVisible(false) keeps this
    /// managed delegate out of what is exported to COM, so it serves only .NET subscribers.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DvsFlexArrayEvents_AfterDataRefreshEventHandler();

    /// <summary>
    /// Matches the AfterEdit event (DispId 9). Row and column arrive as 16-bit values, the same
    /// width the interfaces use for every row and column index.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DvsFlexArrayEvents_AfterEditEventHandler(short Row, short Col);

    /// <summary>
    /// Matches BeforeDataRefresh (DispId 13). Cancel is passed by reference, so a value the handler
    /// stores in it is what the control sees after the handler returns.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DvsFlexArrayEvents_BeforeDataRefreshEventHandler(ref bool Cancel);

    /// <summary>
    /// Matches BeforeEdit (DispId 10), combining the row and column of AfterEdit with the
    /// by-reference Cancel flag. Only these four of the event interface's members have delegates
    /// declared here.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DvsFlexArrayEvents_BeforeEditEventHandler(short Row, short Col, ref bool Cancel);

    /// <summary>
    /// Dispatch-only interface: InterfaceIsIDispatch means every call goes through
    /// IDispatch::Invoke using the member's DispId. Member order is irrelevant, but each DispId
    /// must match the control's. ComImport marks it as an existing COM type, and FHidden marks it
    /// hidden in type library browsers. Methods use DispIds 90–98, properties use 100–118, and
    /// Refresh and AboutBox use stock identifiers.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.Guid("CB5103A2-C04E-11CF-91F7-C2863C385E30")]
    public interface _DvsFlexArray
    {
        #region vsFlex 8 Methods

        /// <summary>
        /// get_ and set_ pairs share one DispId (100 here), so both name the same dispatch member.
        /// InternalCall means there is no managed body; the runtime's COM interop routes the call.
        /// The index is a short, so an int column above 32767 must be narrowed by the caller, and
        /// unchecked narrowing turns 40000 into -25536.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_ColWidth(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_ColWidth(short index, int p1);

        /// <summary>
        /// RowHeight (DispId 101) mirrors ColWidth for rows, with the same int value type and the
        /// same 16-bit index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_RowHeight(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_RowHeight(short index, int p1);

        /// <summary>
        /// A boolean merge switch per row at DispId 102. MergeCol at 103 is the column counterpart
        /// with the same shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(102)]
        [System.Runtime.CompilerServices.SpecialName()]
        bool get_MergeRow(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(102)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_MergeRow(short index, bool p1);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(103)]
        [System.Runtime.CompilerServices.SpecialName()]
        bool get_MergeCol(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(103)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_MergeCol(short index, bool p1);

        /// <summary>
        /// RowPosition (DispId 104) reads and writes a short and is distinct from RowPos (DispId
        /// 114), which only reads and returns an int. Both take a short row, so picking the wrong
        /// one still compiles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(104)]
        [System.Runtime.CompilerServices.SpecialName()]
        short get_RowPosition(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(104)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_RowPosition(short index, short p1);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(105)]
        [System.Runtime.CompilerServices.SpecialName()]
        short get_ColPosition(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(105)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_ColPosition(short index, short p1);

        /// <summary>
        /// RowData and ColData (106, 107) hold one value per row or column. The type is a plain
        /// int, so only a 32-bit value fits in each slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(106)]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_RowData(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(106)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_RowData(short index, int p1);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(107)]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_ColData(short index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(107)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_ColData(short index, int p1);

        /// <summary>
        /// Item crosses as a BSTR, and index crosses as a VARIANT because it is an Optional object.
        /// A caller leaving index out passes Type.Missing, which interop sends as a
        /// missing-argument VARIANT rather than zero.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(90)]
        void AddItem([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Item, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object index);

        /// <summary>
        /// RemoveItem takes a required 16-bit index, unlike AddItem, whose index is optional.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(91)]
        void RemoveItem(short index);

        /// <summary>
        /// TextMatrix (DispId 108) addresses cell text by row and column. Both directions marshal
        /// the string as a BSTR, so a null managed string reaches the control as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(108)]
        [System.Runtime.CompilerServices.SpecialName()]
        string get_TextMatrix(short Row, short Col);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(108)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_TextMatrix(short Row, short Col, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p2);

        /// <summary>
        /// Both arguments are optional VARIANTs, so a value from each matching enum must be boxed
        /// into an object. Leaving both out sends two missing arguments for the control to resolve.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(92)]
        void Clear([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object Where, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object What);

        /// <summary>
        /// Takes no arguments, so the call itself does not choose which cell is edited.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(93)]
        void EditCell();

        /// <summary>
        /// ValueMatrix (109) has only a getter and returns a double for the same row and column
        /// pair that TextMatrix uses. The cell writers declared in this interface all take strings.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(109)]
        [System.Runtime.CompilerServices.SpecialName()]
        double get_ValueMatrix(short Row, short Col);

        #endregion

        /// <summary>
        /// IsSubtotal (110) is a per-row boolean that can be both read and written.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(110)]
        [System.Runtime.CompilerServices.SpecialName()]
        bool get_IsSubtotal(short Row);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(110)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_IsSubtotal(short Row, bool p1);

        /// <summary>
        /// Only Function is strongly typed. The other seven arguments are optional VARIANTs, so a
        /// call can name just the aggregate and leave GroupOn, TotalOn, Format, the colors,
        /// FontBold and Caption as missing arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(94)]
        void Subtotal(vsFlexLib.SubtotalSettings Function, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object GroupOn, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object TotalOn, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object Format, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object BackColor, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object ForeColor, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object FontBold, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object Caption);

        /// <summary>
        /// DispId -550 is the standard OLE stock identifier for Refresh, so this call reaches the
        /// control's stock member rather than one of its numbered ones. The attribute order differs
        /// from the other members, but attribute order has no effect.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-550)]
        [System.Runtime.InteropServices.PreserveSig]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Refresh();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(95)]
        void Outline(short Level);

        /// <summary>
        /// Alignment of a column's fixed cells, typed as AlignmentSettings so managed callers pass
        /// the enum directly. It crosses as an int, and an int such as 10 cast to this type names
        /// no member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(111)]
        [System.Runtime.CompilerServices.SpecialName()]
        vsFlexLib.AlignmentSettings get_FixedAlignment(short Column);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(111)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_FixedAlignment(short Column, vsFlexLib.AlignmentSettings p1);

        /// <summary>
        /// RowIsVisible and ColIsVisible (112, 113) are read-only; this interface declares no set_
        /// counterpart for either.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(112)]
        [System.Runtime.CompilerServices.SpecialName()]
        bool get_RowIsVisible(short Row);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(113)]
        [System.Runtime.CompilerServices.SpecialName()]
        bool get_ColIsVisible(short Column);

        /// <summary>
        /// RowPos and ColPos (114, 115) return an int and have no setter. They differ from the
        /// writable, short-valued RowPosition and ColPosition at 104 and 105.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(114)]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_RowPos(short Row);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(115)]
        [System.Runtime.CompilerServices.SpecialName()]
        int get_ColPos(short Column);

        /// <summary>
        /// IsSelected (116) is per row, not per cell: both get and set take only a row index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(116)]
        [System.Runtime.CompilerServices.SpecialName()]
        bool get_IsSelected(short Row);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(116)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_IsSelected(short Row, bool p1);

        /// <summary>
        /// TextArray (117) is the one indexed member taking an int rather than a short. Its single
        /// index can therefore exceed any 16-bit row or column number; the string still crosses as
        /// a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(117)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_TextArray(int index);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(117)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_TextArray(int index, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string p1);

        /// <summary>
        /// IsCollapsed (118), the highest property DispId here, returns and accepts
        /// CollapsedSettings rather than a raw int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(118)]
        [System.Runtime.CompilerServices.SpecialName()]
        vsFlexLib.CollapsedSettings get_IsCollapsed(short Row);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(118)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_IsCollapsed(short Row, vsFlexLib.CollapsedSettings p1);

        /// <summary>
        /// Row and Col are required 16-bit values, while RowSel and ColSel are optional VARIANTs.
        /// Passing only Row and Col sends the other two as missing arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(96)]
        void Select(short Row, short Col, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object RowSel, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object ColSel);

        /// <summary>
        /// Col1 is required. Col2 and Equal are optional VARIANTs that can be left out as missing
        /// arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(97)]
        void AutoSize(short Col1, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object Col2, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] [System.Runtime.InteropServices.Optional()] object Equal);

        /// <summary>
        /// DataRefresh (98) closes the contiguous method range 90–98 and, like EditCell, takes no
        /// arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        [System.Runtime.InteropServices.DispId(98)]
        void DataRefresh();

        /// <summary>
        /// DispId -552 is the stock About box identifier, the second stock member besides Refresh.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552)]
        [System.Runtime.InteropServices.PreserveSig]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
    }

    /// <summary>
    /// Callback interface for the control's events, matched by DispId through IDispatch like
    /// _DvsFlexArray. The control's own events use 1–14, and the standard mouse and keyboard events
    /// use stock identifiers -600 to -607. Unlike _DvsFlexArray it has no FHidden flag.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("CB5103A3-C04E-11CF-91F7-C2863C385E30")]
    public interface _DvsFlexArrayEvents
    {
        /// <summary>
        /// Events 1–5 carry no arguments, so any new selection, cell or scroll position has to be
        /// read back from _DvsFlexArray.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void SelChange();

        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void RowColChange();

        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void EnterCell();

        [System.Runtime.InteropServices.DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void LeaveCell();
        
        [System.Runtime.InteropServices.DispId(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Scroll();

        /// <summary>
        /// All three arguments are by reference. Row1 and Row2 name the rows being compared, and
        /// Cmp carries the handler's result back to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispId(6)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Compare(ref short Row1, ref short Row2, ref short Cmp);
        
        /// <summary>
        /// -600 and -601 are the stock Click and DblClick identifiers, and neither event has
        /// arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-600)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Click();
        
        [System.Runtime.InteropServices.DispId(-601)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void DblClick();
        
        /// <summary>
        /// Stock identifiers -602 to -604 cover KeyDown, KeyPress and KeyUp. KeyCode is passed by
        /// reference, so a handler's change is returned to the control, while Shift is passed by
        /// value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-602)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void KeyDown(ref short KeyCode, short Shift);
        
        /// <summary>
        /// KeyPress passes only a by-reference KeyAscii, unlike KeyDown and KeyUp, which also carry
        /// Shift.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-603)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void KeyPress(ref short KeyAscii);
        
        [System.Runtime.InteropServices.DispId(-604)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void KeyUp(ref short KeyCode, short Shift);

        /// <summary>
        /// Stock mouse events -605 to -607 share one shape: Button and Shift as shorts, and X and Y
        /// as ints that ComAliasName marks as OLE pixel coordinates.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-605)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseDown(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [System.Runtime.InteropServices.ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        
        [System.Runtime.InteropServices.DispId(-606)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseMove(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [System.Runtime.InteropServices.ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        
        [System.Runtime.InteropServices.DispId(-607)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void MouseUp(short Button, short Shift, [System.Runtime.InteropServices.ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [System.Runtime.InteropServices.ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
                
        /// <summary>
        /// UserResized (7) reports both a row and a column as 16-bit values in a single call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void UserResized(short Row, short Col);
        
        /// <summary>
        /// Collapsed (8) has no arguments, so the affected row is not identified by the event
        /// itself.
        /// </summary>
        [System.Runtime.InteropServices.DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Collapsed();
        
        [System.Runtime.InteropServices.DispId(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void AfterEdit(short Row, short Col);
        
        /// <summary>
        /// BeforeEdit (10) and Validate (12) both pass the cell plus a by-reference Cancel, while
        /// AfterEdit (9) passes only the cell.
        /// </summary>
        [System.Runtime.InteropServices.DispId(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void BeforeEdit(short Row, short Col, ref bool Cancel);
        
        /// <summary>
        /// KeyPressEdit (11) adds the cell coordinates to the by-reference KeyAscii that KeyPress
        /// carries.
        /// </summary>
        [System.Runtime.InteropServices.DispId(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void KeyPressEdit(short Row, short Col, ref short KeyAscii);
        
        [System.Runtime.InteropServices.DispId(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void Validate(short Row, short Col, ref bool Cancel);
        
        /// <summary>
        /// BeforeDataRefresh (13) and AfterDataRefresh (14) are the last two events, and both have
        /// matching delegate shapes declared above.
        /// </summary>
        [System.Runtime.InteropServices.DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void BeforeDataRefresh(ref bool Cancel);
        
        [System.Runtime.InteropServices.DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.PreserveSig()]
        void AfterDataRefresh();
    }
}
