/*
 * Declares the COM contract of a grid control, and every member carries a DispId so that calls
 * made by DispId through IDispatch reach the matching member of the COM object. Properties come
 * first, with DispIds counting down, and methods follow, with DispIds counting up. Members such as
 * Cell, Range, Column or Selection return further COM interfaces, which callers use for cell-level
 * and range-level work. Strings cross as BSTR, optional or loosely typed arguments cross as
 * VARIANT, and colors cross as OLE_COLOR values held in uint.
 */
namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public partial interface _Grid
    {
        /// <summary>
        /// The properties AxGrid reaches, in the order and with the DispIds AxGrid lists them. They
        /// stand before the methods: their DispIds' low words (0x26-0x68) come before the methods'
        /// (0xa5 on).
        /// </summary>
        [DispId(0x68030068)]
        Cell ActiveCell { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x68030067)]
        bool AllowUserReorderColumn { get; set; }
        [DispId(0x68030066)]
        bool AllowUserResizing { get; set; }
        [DispId(0x68030065)]
        bool AllowUserSort { get; set; }
        [DispId(0x68030064)]
        AppearanceConstants Appearance { get; set; }
        [DispId(0x68030063)]
        bool AutoRedraw { get; set; }
        /// <summary>
        /// Every color property here is a uint aliased to stdole.OLE_COLOR, so a value is passed
        /// through as the raw 32-bit OLE color and is not a System.Drawing.Color.
        /// </summary>
        [DispId(0x68030062), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor1 { get; set; }
        [DispId(0x68030061), ComAliasName("stdole.OLE_COLOR")]
        uint BackColor2 { get; set; }
        [DispId(0x68030060), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorActiveCellSel { get; set; }
        [DispId(0x6803005f), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorBkg { get; set; }
        [DispId(0x6803005e), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorFixed { get; set; }
        [DispId(0x6803005d), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorFixedSel { get; set; }
        [DispId(0x6803005c), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorScrollBar { get; set; }
        [DispId(0x6803005b), ComAliasName("stdole.OLE_COLOR")]
        uint BackColorSel { get; set; }
        [DispId(0x6803005a)]
        bool BoldFixedCell { get; set; }
        [DispId(0x68030059), ComAliasName("stdole.OLE_COLOR")]
        uint BorderColor { get; set; }
        [DispId(0x68030058)]
        int BottomRow { get; }
        [DispId(0x68030057)]
        bool ButtonLocked { get; set; }
        /// <summary>
        /// Like ActiveCell, this is get-only and returns an interface pointer, so changes are made
        /// through the returned object's own members.
        /// </summary>
        [DispId(0x68030056)]
        Calendar Calendar { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x68030055), ComAliasName("stdole.OLE_COLOR")]
        uint CellBorderColor { get; set; }
        [DispId(0x68030054), ComAliasName("stdole.OLE_COLOR")]
        uint CellBorderColorFixed { get; set; }
        [DispId(0x68030053)]
        int Cols { get; set; }
        [DispId(0x68030052)]
        DateFormatConstants DateFormat { get; set; }
        [DispId(0x68030051)]
        stdole.StdFont DefaultFont { [return: MarshalAs(UnmanagedType.Interface)] get; [param: MarshalAs(UnmanagedType.Interface)] set; }
        /// <summary>
        /// The default row height is a 16-bit short, while get_RowHeight and set_RowHeight use int,
        /// so values above short.MaxValue fit only the per-row methods.
        /// </summary>
        [DispId(0x68030050)]
        short DefaultRowHeight { get; set; }
        [DispId(0x6803004f)]
        bool DisplayClientBorder { get; set; }
        [DispId(0x6803004e)]
        bool DisplayErrorMessage { get; set; }
        [DispId(0x6803004d)]
        bool DisplayFocusRect { get; set; }
        [DispId(0x6803004c)]
        bool DisplayRowIndex { get; set; }
        [DispId(0x6803004b)]
        bool ShowResizeTips { get; set; }
        [DispId(0x6803004a)]
        bool Enabled { get; set; }
        [DispId(0x68030049)]
        MoveToConstants EnterKeyMoveTo { get; set; }
        [DispId(0x68030048)]
        bool ExtendLastCol { get; set; }
        /// <summary>
        /// This is get-only, so the file name changes only through methods that take a file name,
        /// such as OpenFile, SaveFile or NewFile, and not by assignment.
        /// </summary>
        [DispId(0x68030047)]
        string Filename { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x68030046)]
        int FixedCols { get; set; }
        [DispId(0x68030045)]
        AppearanceConstants FixedRowColStyle { get; set; }
        [DispId(0x68030044)]
        int FixedRows { get; set; }
        [DispId(0x68030043), ComAliasName("stdole.OLE_COLOR")]
        uint ForeColorFixed { get; set; }
        [DispId(0x68030042)]
        int FrozenRows { get; set; }
        [DispId(0x68030041)]
        int FrozenCols { get; set; }
        [DispId(0x68030040), ComAliasName("stdole.OLE_COLOR")]
        uint GridColor { get; set; }
        /// <summary>
        /// GridLiness alone has a negative DispId, which sits outside the 0x68030000 run its
        /// neighbours follow, so inserting a member here does not shift that run.
        /// </summary>
        [DispId(-520)]
        bool GridLiness { get; set; }
        [DispId(0x6803003f)]
        HPageBreaks HPageBreaks { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// The window handle crosses as a 32-bit int, not IntPtr.
        /// </summary>
        [DispId(0x6803003e)]
        int hWnd { get; }
        [DispId(0x6803003d)]
        Images Images { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// This is settable as well as readable, so a caller can clear or overwrite the stored
        /// message.
        /// </summary>
        [DispId(0x6803003c)]
        string LastErrorMessage { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x6803003b)]
        int LeftCol { get; set; }
        [DispId(0x6803003a)]
        int MouseCol { get; }
        [DispId(0x68030039)]
        int MouseRow { get; }
        [DispId(0x68030038)]
        bool MultiSelect { get; set; }
        [DispId(0x68030037)]
        PageSetup PageSetup { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x68030036)]
        bool ReadOnly { get; set; }
        [DispId(0x68030035)]
        FocusrectConstants ReadOnlyFocusRect { get; set; }
        [DispId(0x68030034)]
        ReportTitles ReportTitles { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// The indexed RowHeight property, as get_/set_ methods like _ComboBox.get_ListItem. Its
        /// DispId is the one AxGrid's list leaves free between ReportTitles and RightCol.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030033)]
        int get_RowHeight([In] int Row);
        /// <summary>
        /// The setter shares the getter's DispId, and through IDispatch the two are told apart by
        /// property-get versus property-put invocation. From C#, RowHeight is not usable as a
        /// property, so callers call set_RowHeight(row, height) directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030033)]
        void set_RowHeight([In] int Row, [In] int Height);
        [DispId(0x68030032)]
        int RightCol { get; }
        [DispId(0x68030031)]
        int Rows { get; set; }
        [DispId(0x68030030)]
        ScrollBarsConstants ScrollBars { get; set; }
        [DispId(0x6803002f)]
        AppearanceConstants ScrollBarStyle { get; set; }
        [DispId(0x6803002e)]
        Selection Selection { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x6803002d)]
        SelectionModeContrants SelectionMode { get; set; }
        [DispId(0x6803002c), ComAliasName("stdole.OLE_COLOR")]
        uint SelectionBorderColor { get; set; }
        /// <summary>
        /// SelLength and SelStart are 16-bit shorts, so their range is narrower than the int row
        /// and column counts.
        /// </summary>
        [DispId(0x6803002b)]
        short SelLength { get; set; }
        [DispId(0x6803002a)]
        short SelStart { get; set; }
        [DispId(0x68030029)]
        int StartRowNumber { get; set; }
        [DispId(0x68030028)]
        int TopRow { get; set; }
        [DispId(0x68030027)]
        int TotalPages { get; }
        [DispId(0x68030026)]
        VPageBreaks VPageBreaks { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// The methods begin here, with DispIds rising by one from 0x600300a5. A new method fits
        /// most naturally at the end of this run, so that the existing DispIds are not renumbered.
        /// </summary>
        [DispId(0x600300a5), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Cell Cell([In] int Row, [In] int Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300a6)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Chart Chart([In] int Row, [In] int Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300a7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Column Column([In] int Col);
        [DispId(0x600300a8), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ComboBox ComboBox([In] int Col);
        /// <summary>
        /// A Range is given by two corners passed in the order first row, first column, last row,
        /// last column, which differs from the row-then-column pairing of Cell(Row, Col).
        /// </summary>
        [DispId(0x600300a9), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Range Range([In] int FirstRow, [In] int FirstCol, [In] int LastRow, [In] int LastCol);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300aa)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300ab)]
        void AddChart([In] int Row, [In] int Col);
        /// <summary>
        /// DrawCell defaults to true, so AddItem("a") is sent as AddItem("a", true), and a caller
        /// must pass false explicitly to skip drawing.
        /// </summary>
        [DispId(0x600300ac), MethodImpl(MethodImplOptions.InternalCall)]
        void AddItem([In, MarshalAs(UnmanagedType.BStr)] string Text, [In] bool DrawCell = true);
        /// <summary>
        /// The result is marshalled as a VARIANT and surfaces as object, so callers must check its
        /// runtime type before they use it.
        /// </summary>
        [DispId(0x600300ad), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object AutoFitRowHeight([In] int Row);
        [DispId(0x600300ae), MethodImpl(MethodImplOptions.InternalCall)]
        void ClosePrintPreviewWindow();
        /// <summary>
        /// PageNo is an optional VARIANT. When C# omits it, Type.Missing is passed, which is not
        /// the same as passing a page number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300af)]
        bool DirectPrint([MarshalAs(UnmanagedType.Struct), In, Optional] object PageNo);
        [DispId(0x600300b0), MethodImpl(MethodImplOptions.InternalCall)]
        bool ExportToHTML([In, MarshalAs(UnmanagedType.BStr)] string Filename);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300b1)]
        bool ExportToXML([In, MarshalAs(UnmanagedType.BStr)] string Filename);
        /// <summary>
        /// This returns the XML as a BSTR instead of writing a file, and LoadFromXMLString further
        /// down takes the same form of string as input.
        /// </summary>
        [DispId(0x600300b2), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExportToXMLString();
        /// <summary>
        /// Both flags are optional bools with no default value, so when C# omits them they are sent
        /// as false. ExportToCSV("a.csv") therefore passes ExportFixedRow=false and
        /// ExportFixedCol=false, and ExportToExcel behaves the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300b3)]
        bool ExportToCSV([In, MarshalAs(UnmanagedType.BStr)] string Filename, [In, Optional] bool ExportFixedRow, [In, Optional] bool ExportFixedCol);
        [DispId(0x600300b4), MethodImpl(MethodImplOptions.InternalCall)]
        bool ExportToExcel([In, MarshalAs(UnmanagedType.BStr)] string Filename, [In, Optional] bool ExportFixedRow, [In, Optional] bool ExportFixedCol);
        [DispId(0x600300b5), MethodImpl(MethodImplOptions.InternalCall)]
        bool LoadFromXML([In, MarshalAs(UnmanagedType.BStr)] string strFileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300b6)]
        bool LoadFromXMLString([MarshalAs(UnmanagedType.BStr), In] string strXML);
        [DispId(0x600300b7), MethodImpl(MethodImplOptions.InternalCall)]
        bool NewFile();
        /// <summary>
        /// X and Y are ints that are passed through as they are, and the result comes back as a
        /// Cell interface, like the Cell(Row, Col) method above.
        /// </summary>
        [DispId(0x600300b8), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Cell HitTest([In] int X, [In] int Y);
        /// <summary>
        /// The first argument is the URL and the second is the file name. Both are BSTRs of the
        /// same type, so swapping them still compiles.
        /// </summary>
        [DispId(0x600300b9), MethodImpl(MethodImplOptions.InternalCall)]
        bool HttpDownloadFile([In, MarshalAs(UnmanagedType.BStr)] string strURL, [MarshalAs(UnmanagedType.BStr), In] string strFileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300ba)]
        bool HttpOpenFile([In, MarshalAs(UnmanagedType.BStr)] string strURL);
        [DispId(0x600300bb), MethodImpl(MethodImplOptions.InternalCall)]
        bool HttpLoadFromXML([In, MarshalAs(UnmanagedType.BStr)] string strURL);
        [DispId(0x600300bc), MethodImpl(MethodImplOptions.InternalCall)]
        bool OpenFile([In, MarshalAs(UnmanagedType.BStr)] string strFileName);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300bd)]
        void InsertCol([In] int StartCol, [In] int Count);
        [DispId(0x600300be), MethodImpl(MethodImplOptions.InternalCall)]
        void InsertRow([In] int StartRow, [In] int Count);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300bf)]
        bool PrintDialog();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c0)]
        void PrintPreview([Optional, MarshalAs(UnmanagedType.Struct), In] object Zoom);
        [DispId(0x600300c1), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintPreviewVirtualGrid([Optional, In, MarshalAs(UnmanagedType.Struct)] object Zoom);
        [DispId(0x600300c2), MethodImpl(MethodImplOptions.InternalCall)]
        void Refresh();
        [DispId(0x600300c3), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveChart([In] int Row, [In] int Col);
        /// <summary>
        /// Index is a single int, unlike InsertRow, which takes a start row and a count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c4)]
        void RemoveItem([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c5)]
        bool SaveChartAsBitmap([In] int Row, [In] int Col, [MarshalAs(UnmanagedType.BStr), In] string strFileName);
        [DispId(0x600300c6), MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveFile([In, MarshalAs(UnmanagedType.BStr)] string strFileName);
        /// <summary>
        /// Both arguments are BSTR strings, passed in the order owner first and serial number
        /// second.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c7)]
        bool SetRegisterInformation([In, MarshalAs(UnmanagedType.BStr)] string RegisteredOwner, [MarshalAs(UnmanagedType.BStr), In] string SerialNumber);
    }
}
