namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Declaration order in a ComImport interface decides the vtable slot each call uses, so
    /// reordering, inserting or removing members in this or any interface below sends calls to the
    /// wrong native method.
    /// </summary>
    public partial interface _Image
    {
        /// <summary>
        /// The file name goes over as a BSTR. Any file format or overwrite behaviour is up to the
        /// control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Filename);
    }

    /// <summary>
    /// DispIds here repeat values used on other interfaces. They only have to be unique within one
    /// interface, so copying an id between interfaces proves nothing.
    /// </summary>
    public partial interface _Cell
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        void EnsureVisible();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        void SetImage([In, MarshalAs(UnmanagedType.BStr)] string ImageKey);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001e)]
        void Refresh();
    }

    public partial interface _Chart
    {
        /// <summary>
        /// The four ints bound the cell rectangle the chart reads its data from, in the same
        /// FirstRow, FirstCol, LastRow, LastCol order as _Grid.Range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        void SetDataSource([In] int FirstRow, [In] int FirstCol, [In] int LastRow, [In] int LastCol);
        /// <summary>
        /// The ComAliasName marks this as an OLE_COLOR. Passing it as a uint keeps the high byte
        /// that OLE_COLOR uses alongside the RGB bytes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        void SetSeriesColor([In] int Series, [In, ComAliasName("stdole.OLE_COLOR")] uint Color);
    }

    public partial interface _Column
    {
        /// <summary>
        /// The SortConstants value goes across as its integer, so that enum's member order matters
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000d)]
        void Sort([In] SortConstants Order);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000e)]
        void AutoFit();
    }

    public partial interface _ComboBox
    {
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall)]
        void AddItem([In, MarshalAs(UnmanagedType.BStr)] string Item);
        /// <summary>
        /// The index is a 16-bit short, unlike the int row and column arguments on _Grid, so lists
        /// longer than short.MaxValue cannot be addressed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000c)]
        void RemoveItem([In] short ListIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000d)]
        void Clear();
        /// <summary>
        /// The defaults make this callable with just the item text. Length 0 and a case-insensitive
        /// match are what the control receives when they are left out.
        /// </summary>
        [DispId(0x6003000e), MethodImpl(MethodImplOptions.InternalCall)]
        int FindItem([In, MarshalAs(UnmanagedType.BStr)] string Item, [In] int Length = 0, [In] bool MatchCase = false);
        /// <summary>
        /// This is the getter of an indexed ListItem property exposed as a plain method. The
        /// SpecialName and the 0x68 DispId prefix mark it as a property accessor, so it must keep
        /// that name and DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ListItem([In] short ListIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        void DropDown();
    }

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
        [DispId(-520)]
        bool GridLiness { get; set; }
        [DispId(0x6803003f)]
        HPageBreaks HPageBreaks { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x6803003e)]
        int hWnd { get; }
        [DispId(0x6803003d)]
        Images Images { [return: MarshalAs(UnmanagedType.Interface)] get; }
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
        /// Each accessor here returns a fresh COM wrapper. Callers holding many of them keep the
        /// native objects alive until the runtime callable wrappers are released.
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
        [DispId(0x600300a9), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Range Range([In] int FirstRow, [In] int FirstCol, [In] int LastRow, [In] int LastCol);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300aa)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300ab)]
        void AddChart([In] int Row, [In] int Col);
        [DispId(0x600300ac), MethodImpl(MethodImplOptions.InternalCall)]
        void AddItem([In, MarshalAs(UnmanagedType.BStr)] string Text, [In] bool DrawCell = true);
        /// <summary>
        /// The result is a VARIANT marshalled as object, so its runtime type depends on what the
        /// control puts in it.
        /// </summary>
        [DispId(0x600300ad), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object AutoFitRowHeight([In] int Row);
        [DispId(0x600300ae), MethodImpl(MethodImplOptions.InternalCall)]
        void ClosePrintPreviewWindow();
        /// <summary>
        /// PageNo is an optional VARIANT. Leaving it out passes Type.Missing, which the control
        /// receives as an omitted argument rather than as zero.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300af)]
        bool DirectPrint([MarshalAs(UnmanagedType.Struct), In, Optional] object PageNo);
        [DispId(0x600300b0), MethodImpl(MethodImplOptions.InternalCall)]
        bool ExportToHTML([In, MarshalAs(UnmanagedType.BStr)] string Filename);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300b1)]
        bool ExportToXML([In, MarshalAs(UnmanagedType.BStr)] string Filename);
        [DispId(0x600300b2), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ExportToXMLString();
        /// <summary>
        /// The Optional bools default to false in C#, so fixed rows and columns are left out of the
        /// export unless asked for.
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
        [DispId(0x600300b8), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Cell HitTest([In] int X, [In] int Y);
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
        /// <summary>
        /// Zoom is an optional VARIANT in the same way as DirectPrint's PageNo. Omitting it lets
        /// the control pick its own zoom.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c0)]
        void PrintPreview([Optional, MarshalAs(UnmanagedType.Struct), In] object Zoom);
        [DispId(0x600300c1), MethodImpl(MethodImplOptions.InternalCall)]
        void PrintPreviewVirtualGrid([Optional, In, MarshalAs(UnmanagedType.Struct)] object Zoom);
        [DispId(0x600300c2), MethodImpl(MethodImplOptions.InternalCall)]
        void Refresh();
        [DispId(0x600300c3), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveChart([In] int Row, [In] int Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c4)]
        void RemoveItem([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c5)]
        bool SaveChartAsBitmap([In] int Row, [In] int Col, [MarshalAs(UnmanagedType.BStr), In] string strFileName);
        [DispId(0x600300c6), MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveFile([In, MarshalAs(UnmanagedType.BStr)] string strFileName);
        /// <summary>
        /// Both strings go to the control as BSTRs. The bool result is the only sign of whether
        /// they were accepted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600300c7)]
        bool SetRegisterInformation([In, MarshalAs(UnmanagedType.BStr)] string RegisteredOwner, [MarshalAs(UnmanagedType.BStr), In] string SerialNumber);
    }

    public partial interface _HPageBreaks
    {
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In] int Row);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        void Remove([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        void Clear();
        /// <summary>
        /// Count is declared as a method, not a property, so it must be called with parentheses.
        /// Its DispId also sits between Clear and Item, and the slot at 0x60030006 is not declared.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall)]
        int Count();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PageBreak Item([In] int Index);
    }

    /// <summary>
    /// A ComImport class with ClassInterfaceType.None has no managed body. Every extern member is
    /// dispatched through the interfaces it lists, and the CLSID in the Guid is what gets created.
    /// </summary>
    [ComImport, Guid("F46680EB-3F45-4A61-ABF2-2E0EB720B5F5"), ClassInterface(ClassInterfaceType.None)]
    public class RangeClass : _Range, Range
    {
        /// <summary>
        /// Selected, like the other void members, returns nothing. Any result from it is only
        /// visible on the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        public virtual extern void Selected();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        public virtual extern void ClearAll();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        public virtual extern void ClearText();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        public virtual extern void ClearFormat();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        public virtual extern void Merge();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001e)]
        public virtual extern void DeleteByRow();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001f)]
        public virtual extern void DeleteByCol();
    }

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("418CE2D9-3BB0-4861-AFC9-0AF4D3C4C7C8")]
    public class ReportTitlesClass : _ReportTitles, ReportTitles
    {
        /// <summary>
        /// The title object is passed as an interface pointer, so the collection holds a reference
        /// to the caller's object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030002)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] ReportTitle ReportTitle);
        /// <summary>
        /// Index and Count use short here while the page-break collections use int. The two kinds
        /// of collection are not interchangeable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        public virtual extern void Remove([In] short Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        public virtual extern void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        public virtual extern short Count();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ReportTitle Item([In] short Index);
    }

    [Guid("897F2518-C35D-4DFE-ADC1-23954B69452C")]
    public enum ScrollBarsConstants
    {
        cellScrollBarNone,
        cellScrollBarHorizontal,
        cellScrollBarVertical,
        cellScrollBarBoth
    }

    [Guid("A3AAE8F2-26AD-4F68-BAB0-0C2EF2D09D02")]
    public enum SearchConstants
    {
        /// <summary>
        /// cellBinarySearch is listed after cellLinearSearch, so their integer values are 0 then 1.
        /// </summary>
        cellLinearSearch,
        cellBinarySearch
    }

    [ComImport, Guid("1EBF2BE1-DCBA-433E-96F1-8543350C2FB3"), ClassInterface(ClassInterfaceType.None)]
    public class SelectionClass : _Selection, Selection
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030015)]
        public virtual extern void ClearAll();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030016)]
        public virtual extern void ClearText();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030017)]
        public virtual extern void ClearFormat();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030018)]
        public virtual extern void DeleteByRow();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        public virtual extern void DeleteByCol();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        public virtual extern void Merge();
        /// <summary>
        /// The Copy, Cut and Paste members return a VARIANT as object, so the caller has to check
        /// its runtime type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object CopyData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object CutData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object PasteData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001e)]
        public virtual extern void InsertRows();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001f)]
        public virtual extern void InsertCols();
    }

    [Guid("F349E766-0494-4B95-B1E5-1520C1DECE93")]
    public enum SelectionModeContrants
    {
        cellSelectionFree,
        cellSelectionByRow,
        cellSelectionByColumn,
        cellSelectionNone
    }

    [Guid("3C72A40B-F05A-4DA0-A3F5-57D009C467F3")]
    public enum SortConstants
    {
        cellAscending,
        cellDescending
    }

    [Guid("4755A5D2-B677-4B66-9730-03270CAF0920")]
    public enum SortIndicatorConstants
    {
        cellSortIndicatorNone,
        cellSortIndicatorAscending,
        cellSortIndicatorDescending,
        cellSortIndicatorDisabled
    }

    [Guid("EFA5EB10-2488-43F5-A982-86794D8CC196")]
    public enum TypeConstants
    {
        cellTextBox,
        cellComboBox,
        cellCheckBox,
        cellCalendar,
        cellButton,
        cellHyperLink,
        /// <summary>
        /// cellDefault comes last at value 6, so adding a type before it would shift its value.
        /// </summary>
        cellDefault
    }

    [ComImport, Guid("7F1320EF-193B-48C7-8B46-590FEACCC999"), ClassInterface(ClassInterfaceType.None)]
    public class VPageBreaksClass : _VPageBreaks, VPageBreaks
    {
        /// <summary>
        /// Add takes a column index, where _HPageBreaks.Add takes a row.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030002)]
        public virtual extern void Add([In] int Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        public virtual extern void Remove([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        public virtual extern void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        public virtual extern int Count();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PageBreak Item([In] int Index);
    }
}
