/*
 * Maps a COM grid control and its helper objects into .NET types so C# can create and drive them.
 * Enums carry the numeric codes that the control reads and returns. Interfaces such as Grid or
 * Cell inherit an underscore-prefixed interface and, through CoClass, let new Grid() build the
 * matching Class type. The Class types declare only extern members, so the runtime forwards each
 * call to the COM object, found by interface id or, for late-bound calls, by DispId. A caller
 * creates a Grid and reaches cells, columns, ranges, charts, page breaks and images through the
 * objects that its methods and properties return. Strings cross as BSTRs, colors as OLE_COLOR
 * values held in uint, and optional object arguments as VARIANTs.
 */
#pragma warning disable CS1591

namespace FlexCell
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using stdole;
    using IObjectSafetyTLB;
    
    
    /// <summary>
    /// Each name pairs a horizontal part (General, Left, Center, Right as 0 to 3) with a vertical
    /// part (General, Top, Center, Bottom as 0 to 3), and the value is horizontal times 4 plus
    /// vertical. For example, cellCenterBottom is 2*4+3 = 11 and cellRightCenter is 3*4+2 = 14. The
    /// Guid only records the type library identity; the numbers sent to the control are the member
    /// values.
    /// </summary>
    [Guid("B3579008-2587-4B55-B0BC-9ABB29268F24")]
    public enum AlignmentConstants
    {
        
        /// <summary>
        /// Zero is general on both axes, and it is also what default(AlignmentConstants) yields.
        /// </summary>
        cellGeneralGeneral = 0,
        
        cellGeneralTop = 1,
        
        cellGeneralCenter = 2,
        
        cellGeneralBottom = 3,
        
        cellLeftGeneral = 4,
        
        cellLeftTop = 5,
        
        cellLeftCenter = 6,
        
        cellLeftBottom = 7,
        
        cellCenterGeneral = 8,
        
        cellCenterTop = 9,
        
        cellCenterCenter = 10,
        
        cellCenterBottom = 11,
        
        cellRightGeneral = 12,
        
        cellRightTop = 13,
        
        cellRightCenter = 14,
        
        cellRightBottom = 15,
    }
    
    
    /// <summary>
    /// Shared by three Grid properties: Appearance, FixedRowColStyle and ScrollBarStyle.
    /// </summary>
    [Guid("80C7016D-5FCF-4CBE-B3B8-28EFAD51AF64")]
    public enum AppearanceConstants
    {
        
        Flat = 0,
        
        Fixed3D = 1,
    }
    
    
    /// <summary>
    /// Neither a CalendarClass nor a _Calendar is declared in these files, so this GUID stands in
    /// for the type library's one and there is no CoClass.
    /// </summary>
    [ComImport()]
    [Guid("8DA4715D-C5F1-4D19-81A7-65622032BB50")]
    public interface Calendar
    {
    }
    
    
    /// <summary>
    /// Because CoClass points at CellClass, writing new Cell() in C# compiles to new CellClass(),
    /// which activates the COM class under CellClass's Guid; that Guid is the same as the one on
    /// this interface.
    /// </summary>
    [ComImport()]
    [Guid("CDDC9CF5-21FD-4CA4-A94D-9FF4FCDAA685")]
    [CoClass(typeof(CellClass))]
    public interface Cell : _Cell
    {
    }
    
    
    /// <summary>
    /// Follows the same pattern as Cell, with new Chart() resolving to ChartClass; Grid.Chart(Row,
    /// Col) also hands these out for a chart placed at a cell.
    /// </summary>
    [ComImport()]
    [Guid("3801344D-E08E-4A7D-B0A1-9374813C9317")]
    [CoClass(typeof(ChartClass))]
    public interface Chart : _Chart
    {
    }
    
    
    /// <summary>
    /// Each 3D type is its 2D counterpart plus 3; for example, cellLine is 1 and cell3DLine is 4.
    /// </summary>
    [Guid("C31A673B-C408-4FC7-AD7A-FA8C89ACF7D2")]
    public enum ChartTypeConstants
    {
        
        cellColumnClustered = 0,
        
        cellLine = 1,
        
        cellPie = 2,
        
        cell3DColumnClustered = 3,
        
        cell3DLine = 4,
        
        cell3DPie = 5,
    }
    
    
    /// <summary>
    /// Returned by Grid.Column(Col); this interface, _Column and ColumnClass all carry the same
    /// Guid, so one id serves as both interface id and class id.
    /// </summary>
    [ComImport()]
    [Guid("D1EAAB1C-AFE4-4425-844D-14A7CAB6500C")]
    [CoClass(typeof(ColumnClass))]
    public interface Column : _Column
    {
    }
    
    
    /// <summary>
    /// Returned by Grid.ComboBox(Col), which takes a column number and no row.
    /// </summary>
    [ComImport()]
    [Guid("672BD086-6DFF-412C-A6F4-02738192FDB5")]
    [CoClass(typeof(ComboBoxClass))]
    public interface ComboBox : _ComboBox
    {
    }
    
    
    /// <summary>
    /// Type of Grid.DateFormat; cellYMD is 0 and so is also the default(DateFormatConstants) value.
    /// </summary>
    [Guid("971BBBAE-F486-4AEB-844E-92BA8913558B")]
    public enum DateFormatConstants
    {
        
        cellYMD = 0,
        
        cellMDY = 1,
        
        cellDMY = 2,
    }
    
    
    /// <summary>
    /// Values 0 to 3 name the four outer edges, 4 and 5 the inside lines, and 6 and 7 the two
    /// diagonals.
    /// </summary>
    [Guid("5C6F9E78-3571-40EF-ABCF-336B81F9B001")]
    public enum EdgeConstants
    {
        
        cellEdgeLeft = 0,
        
        cellEdgeRight = 1,
        
        cellEdgeTop = 2,
        
        cellEdgeBottom = 3,
        
        cellInsideVertical = 4,
        
        cellInsideHorizontal = 5,
        
        cellDiagonalUp = 6,
        
        cellDiagonalDown = 7,
    }
    
    
    /// <summary>
    /// Type of Grid.ReadOnlyFocusRect; Solid is 0 and therefore the default value.
    /// </summary>
    [Guid("7EA078EE-08ED-46D9-B567-266A1A37F543")]
    public enum FocusrectConstants
    {
        
        Solid = 0,
        
        Dot = 1,
    }
    
    
    /// <summary>
    /// new Grid() creates GridClass. Most other objects in this file come back from a Grid
    /// instance's methods and properties rather than being created on their own.
    /// </summary>
    [ComImport()]
    [Guid("2850A9E2-62BE-46D4-A2CF-E688F7CC958C")]
    [CoClass(typeof(GridClass))]
    public interface Grid : _Grid
    {
    }
    
    
    /// <summary>
    /// Obtained from Grid.HPageBreaks; its Item method returns PageBreak objects.
    /// </summary>
    [ComImport()]
    [Guid("12BA5ABC-6321-4970-A5CD-FD26D7FDA5D6")]
    [CoClass(typeof(HPageBreaksClass))]
    public interface HPageBreaks : _HPageBreaks
    {
    }
    
    
    [Guid("00AC4033-40AC-475E-83B8-EA1F5420F9CB")]
    public enum HeaderFooterAlignmentConstants
    {
        
        cellLeft = 0,
        
        cellCenter = 1,
        
        cellRight = 2,
    }
    
    
    /// <summary>
    /// Element type of the Images collection; ImagesClass.Item returns this interface.
    /// </summary>
    [ComImport()]
    [Guid("91099799-4639-4D2A-A3AD-1B61121AF9A3")]
    [CoClass(typeof(ImageClass))]
    public interface Image : _Image
    {
    }
    
    
    /// <summary>
    /// Obtained from Grid.Images. CellClass.SetImage names an image by a string key, the same type
    /// of value that Add and AddPicture store pictures under.
    /// </summary>
    [ComImport()]
    [Guid("B5872FF3-2688-4FE9-865A-F7500E930D58")]
    [CoClass(typeof(ImagesClass))]
    public interface Images : _Images
    {
    }
    
    
    /// <summary>
    /// cellNone is 0, so default(LineStyleConstants) is cellNone.
    /// </summary>
    [Guid("AD87448E-BAAE-49C3-9E3E-3AFA9F5DC08E")]
    public enum LineStyleConstants
    {
        
        cellNone = 0,
        
        cellThin = 1,
        
        cellThick = 2,
        
        cellDot = 3,
    }
    
    
    /// <summary>
    /// cellNoMask, not cellDefaultMask, is the zero and default value; cellDefaultMask is a
    /// separate member with value 6.
    /// </summary>
    [Guid("7083A258-7658-42C2-AA62-87A274D52A15")]
    public enum MaskConstants
    {
        
        cellNoMask = 0,
        
        cellNumeric = 1,
        
        cellLetter = 2,
        
        cellUpper = 3,
        
        cellLower = 4,
        
        cellValue = 5,
        
        cellDefaultMask = 6,
    }
    
    
    /// <summary>
    /// Type of Grid.EnterKeyMoveTo: next column is 0 and next row is 1.
    /// </summary>
    [Guid("3F84987D-7493-4344-95F9-50AC109632F0")]
    public enum MoveToConstants
    {
        
        cellNextCol = 0,
        
        cellNextRow = 1,
    }
    
    
    /// <summary>
    /// Numbering starts at 1, so default(OrientationConstants), which is 0, matches no named
    /// member; assign a named value explicitly.
    /// </summary>
    [Guid("0B98C0B0-A081-43CD-9916-C7D1F8EC3873")]
    public enum OrientationConstants
    {
        
        cellPortrait = 1,
        
        cellLandscape = 2,
    }
    
    
    /// <summary>
    /// No PageBreakClass is declared, so there is no CoClass here; the GUID is that of _PageBreak.
    /// </summary>
    [ComImport()]
    [Guid("7F9A31B0-A16A-4F02-8234-A040FA8DC89B")]
    public interface PageBreak : _PageBreak
    {
    }
    
    
    /// <summary>
    /// Neither a PageSetupClass nor a _PageSetup is declared in these files, so this GUID stands in
    /// for the type library's one and there is no CoClass.
    /// </summary>
    [ComImport()]
    [Guid("E3489EE0-2343-42DA-80D1-C803DD0223E2")]
    public interface PageSetup
    {
    }
    
    
    /// <summary>
    /// Numbering starts at 1 and skips ahead at the end, so 0 and 42 to 255 match no member, and
    /// cellPaperUser sits alone at 256.
    /// </summary>
    [Guid("D583477E-E311-4192-908A-6359ABBCDB98")]
    public enum PaperSizeConstants
    {
        
        cellPaperLetter = 1,
        
        cellPaperLetterSmall = 2,
        
        cellPaperTabloid = 3,
        
        cellPaperLedger = 4,
        
        cellPaperLegal = 5,
        
        cellPaperStatement = 6,
        
        cellPaperExecutive = 7,
        
        cellPaperA3 = 8,
        
        cellPaperA4 = 9,
        
        cellPaperA4Small = 10,
        
        cellPaperA5 = 11,
        
        cellPaperB4 = 12,
        
        cellPaperB5 = 13,
        
        cellPaperFolio = 14,
        
        cellPaperQuarto = 15,
        
        cellPaper10x14 = 16,
        
        cellPaper11x17 = 17,
        
        cellPaperNote = 18,
        
        cellPaperEnv9 = 19,
        
        cellPaperEnv10 = 20,
        
        cellPaperEnv11 = 21,
        
        cellPaperEnv12 = 22,
        
        cellPaperEnv14 = 23,
        
        cellPaperCSheet = 24,
        
        cellPaperDSheet = 25,
        
        cellPaperESheet = 26,
        
        cellPaperEnvDL = 27,
        
        cellPaperEnvC3 = 29,
        
        cellPaperEnvC4 = 30,
        
        /// <summary>
        /// cellPaperEnvC5 takes 28, the value between cellPaperEnvDL (27) and cellPaperEnvC3 (29),
        /// even though it is declared after cellPaperEnvC4. Map these members by value, not by
        /// their position in the list.
        /// </summary>
        cellPaperEnvC5 = 28,
        
        cellPaperEnvC6 = 31,
        
        cellPaperEnvC65 = 32,
        
        cellPaperEnvB4 = 33,
        
        cellPaperEnvB5 = 34,
        
        cellPaperEnvB6 = 35,
        
        cellPaperEnvItaly = 36,
        
        cellPaperEnvMonarch = 37,
        
        cellPaperEnvPersonal = 38,
        
        cellPaperFanfoldUS = 39,
        
        cellPaperFanfoldStdGerman = 40,
        
        cellPaperFanfoldLglGerman = 41,
        
        cellPaperUser = 256,
    }
    
    
    [Guid("22FB9B5A-C5AA-4B27-B9C8-A82F842A7195")]
    public enum PlotTypeConstants
    {
        
        cellColumns = 0,
        
        cellRows = 1,
    }
    
    
    /// <summary>
    /// Returned by Grid.Range(FirstRow, FirstCol, LastRow, LastCol). The corner order matches
    /// ChartClass.SetDataSource.
    /// </summary>
    [ComImport()]
    [Guid("F46680EB-3F45-4A61-ABF2-2E0EB720B5F5")]
    [CoClass(typeof(RangeClass))]
    public interface Range : _Range
    {
    }
    
    
    /// <summary>
    /// Neither a ReportTitleClass nor a _ReportTitle is declared in these files, so this GUID
    /// stands in for the type library's one and there is no CoClass.
    /// </summary>
    [ComImport()]
    [Guid("7D514FE4-9781-4C0A-91EF-456F640BCAA5")]
    public interface ReportTitle
    {
    }
    
    
    /// <summary>
    /// Obtained from the read-only Grid.ReportTitles property.
    /// </summary>
    [ComImport()]
    [Guid("418CE2D9-3BB0-4861-AFC9-0AF4D3C4C7C8")]
    [CoClass(typeof(ReportTitlesClass))]
    public interface ReportTitles : _ReportTitles
    {
    }
    
    
    /// <summary>
    /// Obtained from the read-only Grid.Selection property.
    /// </summary>
    [ComImport()]
    [Guid("1EBF2BE1-DCBA-433E-96F1-8543350C2FB3")]
    [CoClass(typeof(SelectionClass))]
    public interface Selection : _Selection
    {
    }
    
    
    /// <summary>
    /// Counterpart of HPageBreaks, obtained from Grid.VPageBreaks.
    /// </summary>
    [ComImport()]
    [Guid("7F1320EF-193B-48C7-8B46-590FEACCC999")]
    [CoClass(typeof(VPageBreaksClass))]
    public interface VPageBreaks : _VPageBreaks
    {
    }
    
    
    [ComImport()]
    [Guid("D1EAAB1C-AFE4-4425-844D-14A7CAB6500C")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public partial interface _Column
    {
    }
    
    
    /// <summary>
    /// FHidden flags the interface as hidden in type-library browsers. DefaultMember names
    /// Properties as the member that a reflection or VB-style default-member call reaches.
    /// </summary>
    [ComImport()]
    [Guid("02B796E3-CD3B-4560-8AB3-994E4ED04006")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public interface _Columns
    {
    }
    
    
    [ComImport()]
    [Guid("0B903735-73B8-4AF0-9DD2-C3022152E257")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public interface _GridColumns
    {
    }
    
    
    /// <summary>
    /// Its default member is Item rather than Properties; _Rows, _Chart and _ComboBox are declared
    /// the same way.
    /// </summary>
    [ComImport()]
    [Guid("1D4DD422-EA82-48C0-822D-88664516316E")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Item")]
    public interface _ComboBoxItems
    {
    }
    
    
    [ComImport()]
    [Guid("1E4B72A1-BC1F-4545-86DC-B4C79AAFF001")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public partial interface _Cell
    {
    }
    
    
    [ComImport()]
    [Guid("2406CE21-7FE1-4D07-8E57-D72C93B350F3")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Item")]
    public interface _Rows
    {
    }
    
    
    [ComImport()]
    [Guid("2894AAD9-F6F6-4B68-9A51-9CBB7B537B25")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public interface _Row
    {
    }
    
    
    [ComImport()]
    [Guid("298BFB59-A198-40A0-9C47-198D3CABA5B5")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Item")]
    public partial interface _Chart
    {
    }
    
    
    [ComImport()]
    [Guid("37DEE75F-D6C1-40C1-A205-8F240B9D2AF5")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public partial interface _Range
    {
    }
    
    
    [ComImport()]
    [Guid("39F677F8-1D83-44BD-A9C1-A86679011BB7")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Value")]
    public partial interface _Image
    {
    }
    
    
    [ComImport()]
    [Guid("69640177-CE15-42B9-B4D0-C9849207C34B")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public partial interface _HPageBreaks
    {
    }
    
    
    [ComImport()]
    [Guid("6BC64FAE-E65A-4953-B527-9807DD12DCF3")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Item")]
    public partial interface _ComboBox
    {
    }
    
    
    [ComImport()]
    [Guid("6BD28295-650E-485A-8BF2-57CA372E0B48")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public partial interface _Grid
    {
    }
    
    
    /// <summary>
    /// Shares its Guid with PageBreak, so casting a COM object to either interface queries the same
    /// interface id.
    /// </summary>
    [ComImport()]
    [Guid("7F9A31B0-A16A-4F02-8234-A040FA8DC89B")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public interface _PageBreak
    {
    }
    
    
    [ComImport()]
    [Guid("BCA3BA62-A49B-4A02-97E9-FE6189AB6F90")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("Properties")]
    public partial interface _Images
    {
    }
    
    /// <summary>
    /// Each extern member is an InternalCall whose body the runtime supplies by forwarding to the
    /// wrapped COM object; no managed code runs here. Grid hands out Cell objects from ActiveCell,
    /// Cell(Row, Col) and HitTest(X, Y).
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CDDC9CF5-21FD-4CA4-A94D-9FF4FCDAA685")]
    public class CellClass : _Cell, Cell
    {
        /// <summary>
        /// The DispId is the dispatch id used when the call goes through IDispatch, for example
        /// from dynamic code, so it has to match the id that the control publishes for this member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809370)]
        public virtual extern void SetFocus();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        public virtual extern void EnsureVisible();
        
        /// <summary>
        /// ImageKey is marshaled as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809373)]
        public virtual extern void SetImage([In()] [MarshalAs(UnmanagedType.BStr)] string ImageKey);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809374)]
        public virtual extern void Refresh();
    }
    
    [ComImport()]
    [Guid("3801344D-E08E-4A7D-B0A1-9374813C9317")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ChartClass : _Chart, Chart
    {
        /// <summary>
        /// Takes the block's corners as first row, first column, last row and last column, the same
        /// order that Grid.Range uses.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809371)]
        public virtual extern void SetDataSource([In()] int FirstRow, [In()] int FirstCol, [In()] int LastRow, [In()] int LastCol);
        
        /// <summary>
        /// Color is an OLE_COLOR held in a uint. For plain RGB colors the low three bytes are red,
        /// green and blue from the lowest byte up, so pure red is 0x000000FF and pure blue is
        /// 0x00FF0000. ColorTranslator.ToOle produces this form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809372)]
        public virtual extern void SetSeriesColor([In()] int Series, [In()] [ComAliasName("stdole.OLE_COLOR")] uint Color);
    }
    
    [ComImport()]
    [Guid("D1EAAB1C-AFE4-4425-844D-14A7CAB6500C")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ColumnClass : _Column, Column
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        public virtual extern void Sort([In()] SortConstants Order);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809358)]
        public virtual extern void AutoFit();
    }
    
    [ComImport()]
    [Guid("672BD086-6DFF-412C-A6F4-02738192FDB5")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ComboBoxClass : _ComboBox, ComboBox
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809355)]
        public virtual extern void AddItem([In()] [MarshalAs(UnmanagedType.BStr)] string Item);
        
        /// <summary>
        /// ListIndex is a short, so positions above 32767 cannot be addressed; get_ListItem uses
        /// the same type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809356)]
        public virtual extern void RemoveItem([In()] short ListIndex);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809357)]
        public virtual extern void Clear();
        
        /// <summary>
        /// When Length and MatchCase are left out, the C# compiler fills in 0 and false before the
        /// call crosses to COM, so FindItem("x") sends three arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809358)]
        public virtual extern int FindItem([In()] [MarshalAs(UnmanagedType.BStr)] string Item, [In()] int Length = 0, [In()] bool MatchCase = false);
        
        /// <summary>
        /// SpecialName and the get_ prefix mark this as the getter of an indexed property,
        /// ListItem, which C# cannot declare by name, so it is called as a method: get_ListItem(0).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027076)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ListItem([In()] short ListIndex);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809359)]
        public virtual extern void DropDown();
    }
    
    /// <summary>
    /// FControl flags the class as an ActiveX control in type-library terms. ComSourceInterfaces
    /// names the event source interface by full name in a null-separated list ended by a double
    /// null, and the control's events arrive through that interface. Besides _Grid and Grid, the
    /// class lists __Grid_Event and IObjectSafety.
    /// </summary>
    [ComImport()]
    [Guid("2850A9E2-62BE-46D4-A2CF-E688F7CC958C")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FControl)]
    [ComSourceInterfaces("FlexCell.__Grid\0\0")]
    public class GridClass : _Grid, Grid, __Grid_Event, IObjectSafety
    {
        
        #region Methods
        
        // Interface: _Grid
        // Base interface for Grid
        #region _Grid Interface
        [DispId(1745027176)]
        public virtual extern Cell ActiveCell { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(1745027175)]
        public virtual extern bool AllowUserReorderColumn { get; set; }
        
        [DispId(1745027174)]
        public virtual extern bool AllowUserResizing { get; set; }
        
        [DispId(1745027173)]
        public virtual extern bool AllowUserSort { get; set; }
        
        [DispId(1745027172)]
        public virtual extern AppearanceConstants Appearance { get; set; }
        
        [DispId(1745027171)]
        public virtual extern bool AutoRedraw { get; set; }
        
        /// <summary>
        /// This and the other color properties hold OLE_COLOR values in a uint, as ComAliasName
        /// records. Use ColorTranslator.ToOle and FromOle rather than Color.ToArgb: ToArgb gives
        /// red as 0xFFFF0000, while the OLE form is 0x000000FF.
        /// </summary>
        [DispId(1745027170)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColor1 { get; set; }
        
        [DispId(1745027169)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColor2 { get; set; }
        
        [DispId(1745027168)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColorActiveCellSel { get; set; }
        
        [DispId(1745027167)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColorBkg { get; set; }
        
        [DispId(1745027166)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColorFixed { get; set; }
        
        [DispId(1745027165)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColorFixedSel { get; set; }
        
        [DispId(1745027164)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColorScrollBar { get; set; }
        
        [DispId(1745027163)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BackColorSel { get; set; }
        
        [DispId(1745027162)]
        public virtual extern bool BoldFixedCell { get; set; }
        
        [DispId(1745027161)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint BorderColor { get; set; }
        
        /// <summary>
        /// Read-only, as are RightCol, MouseRow and MouseCol. TopRow and LeftCol are the settable
        /// position properties.
        /// </summary>
        [DispId(1745027160)]
        public virtual extern int BottomRow { get; }
        
        [DispId(1745027159)]
        public virtual extern bool ButtonLocked { get; set; }
        
        [DispId(1745027158)]
        public virtual extern Calendar Calendar { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(1745027157)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint CellBorderColor { get; set; }
        
        [DispId(1745027156)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint CellBorderColorFixed { get; set; }
        
        /// <summary>
        /// Both Cols and Rows have setters, so the grid is resized by assignment; InsertCol and
        /// InsertRow add columns or rows at a given position instead.
        /// </summary>
        [DispId(1745027155)]
        public virtual extern int Cols { get; set; }
        
        [DispId(1745027154)]
        public virtual extern DateFormatConstants DateFormat { get; set; }
        
        /// <summary>
        /// Typed as stdole.StdFont, so assignment needs an OLE font object rather than a
        /// System.Drawing.Font.
        /// </summary>
        [DispId(1745027153)]
        public virtual extern stdole.StdFont DefaultFont { [return: MarshalAs(UnmanagedType.Interface)] get; [param: MarshalAs(UnmanagedType.Interface)] set; }
        
        /// <summary>
        /// This is a short, while the per-row get_RowHeight and set_RowHeight use int.
        /// </summary>
        [DispId(1745027152)]
        public virtual extern short DefaultRowHeight { get; set; }
        
        [DispId(1745027151)]
        public virtual extern bool DisplayClientBorder { get; set; }
        
        [DispId(1745027150)]
        public virtual extern bool DisplayErrorMessage { get; set; }
        
        [DispId(1745027149)]
        public virtual extern bool DisplayFocusRect { get; set; }
        
        [DispId(1745027148)]
        public virtual extern bool DisplayRowIndex { get; set; }
        
        [DispId(1745027147)]
        public virtual extern bool ShowResizeTips { get; set; }
        
        [DispId(1745027146)]
        public virtual extern bool Enabled { get; set; }
        
        [DispId(1745027145)]
        public virtual extern MoveToConstants EnterKeyMoveTo { get; set; }
        
        [DispId(1745027144)]
        public virtual extern bool ExtendLastCol { get; set; }
        
        /// <summary>
        /// Has no setter; OpenFile, SaveFile and the export methods take a file name as an argument
        /// instead.
        /// </summary>
        [DispId(1745027143)]
        public virtual extern string Filename { [return: MarshalAs(UnmanagedType.BStr)] get; }
        
        [DispId(1745027142)]
        public virtual extern int FixedCols { get; set; }
        
        [DispId(1745027141)]
        public virtual extern AppearanceConstants FixedRowColStyle { get; set; }
        
        [DispId(1745027140)]
        public virtual extern int FixedRows { get; set; }
        
        [DispId(1745027139)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint ForeColorFixed { get; set; }
        
        [DispId(1745027138)]
        public virtual extern int FrozenRows { get; set; }
        
        [DispId(1745027137)]
        public virtual extern int FrozenCols { get; set; }
        
        [DispId(1745027136)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint GridColor { get; set; }
        
        [DispId(-520)]
        public virtual extern bool GridLiness { get; set; }
        
        /// <summary>
        /// HPageBreaks, Images, PageSetup, ReportTitles, Selection, VPageBreaks, Calendar and
        /// ActiveCell are get-only and return interface wrappers. They cannot be replaced, only
        /// changed through their own members.
        /// </summary>
        [DispId(1745027135)]
        public virtual extern HPageBreaks HPageBreaks { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(1745027134)]
        public virtual extern int hWnd { get; }
        
        [DispId(1745027133)]
        public virtual extern Images Images { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        /// <summary>
        /// Readable and writable, with the text marshaled as a BSTR in both directions.
        /// </summary>
        [DispId(1745027132)]
        public virtual extern string LastErrorMessage { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        
        [DispId(1745027131)]
        public virtual extern int LeftCol { get; set; }
        
        [DispId(1745027130)]
        public virtual extern int MouseCol { get; }
        
        [DispId(1745027129)]
        public virtual extern int MouseRow { get; }
        
        [DispId(1745027128)]
        public virtual extern bool MultiSelect { get; set; }
        
        [DispId(1745027127)]
        public virtual extern PageSetup PageSetup { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(1745027126)]
        public virtual extern bool ReadOnly { get; set; }
        
        [DispId(1745027125)]
        public virtual extern FocusrectConstants ReadOnlyFocusRect { get; set; }
        
        [DispId(1745027124)]
        public virtual extern ReportTitles ReportTitles { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        /// <summary>
        /// get_RowHeight and set_RowHeight share DispId 1745027123 because they are the getter and
        /// setter of one indexed property, RowHeight, written as methods since C# cannot declare a
        /// named property with a parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027123)]
        public virtual extern int get_RowHeight([In()] int Row);
        
        /// <summary>
        /// The row index comes first and the new value last; for example, set_RowHeight(3, 400)
        /// writes the height of row 3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1745027123)]
        public virtual extern void set_RowHeight([In()] int Row, [In()] int Height);
        
        [DispId(1745027122)]
        public virtual extern int RightCol { get; }
        
        [DispId(1745027121)]
        public virtual extern int Rows { get; set; }
        
        [DispId(1745027120)]
        public virtual extern ScrollBarsConstants ScrollBars { get; set; }
        
        [DispId(1745027119)]
        public virtual extern AppearanceConstants ScrollBarStyle { get; set; }
        
        [DispId(1745027118)]
        public virtual extern Selection Selection { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        [DispId(1745027117)]
        public virtual extern SelectionModeContrants SelectionMode { get; set; }
        
        [DispId(1745027116)]
        [ComAliasName("stdole.OLE_COLOR")]
        public virtual extern uint SelectionBorderColor { get; set; }
        
        /// <summary>
        /// SelLength and SelStart are shorts, limited to 0 to 32767 on the positive side.
        /// </summary>
        [DispId(1745027115)]
        public virtual extern short SelLength { get; set; }
        
        [DispId(1745027114)]
        public virtual extern short SelStart { get; set; }
        
        [DispId(1745027113)]
        public virtual extern int StartRowNumber { get; set; }
        
        [DispId(1745027112)]
        public virtual extern int TopRow { get; set; }
        
        [DispId(1745027111)]
        public virtual extern int TotalPages { get; }
        
        [DispId(1745027110)]
        public virtual extern VPageBreaks VPageBreaks { [return: MarshalAs(UnmanagedType.Interface)] get; }
        
        /// <summary>
        /// Row comes before Col here, as in Chart, AddChart and HitTest's X, Y pattern of two int
        /// coordinates.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809509)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Cell Cell([In()] int Row, [In()] int Col);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809510)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Chart Chart([In()] int Row, [In()] int Col);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809511)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Column Column([In()] int Col);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809512)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ComboBox ComboBox([In()] int Col);
        
        /// <summary>
        /// Rows and columns interleave in the arguments, so Range(1, 2, 5, 4) spans rows 1 to 5 and
        /// columns 2 to 4.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809513)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Range Range([In()] int FirstRow, [In()] int FirstCol, [In()] int LastRow, [In()] int LastCol);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809514)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// AddChart, Chart, RemoveChart and SaveChartAsBitmap all address a chart by the same Row
        /// and Col pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809515)]
        public virtual extern void AddChart([In()] int Row, [In()] int Col);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809516)]
        public virtual extern void AddItem([In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] bool DrawCell = true);
        
        /// <summary>
        /// Returns a VARIANT unwrapped to object, so callers check its runtime type before use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809517)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object AutoFitRowHeight([In()] int Row);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809518)]
        public virtual extern void ClosePrintPreviewWindow();
        
        /// <summary>
        /// PageNo is an optional VARIANT. Left out in C#, it is passed as Type.Missing, which
        /// reaches COM as a missing-parameter VARIANT rather than 0 or null.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809519)]
        public virtual extern bool DirectPrint([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object PageNo);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809520)]
        public virtual extern bool ExportToHTML([In()] [MarshalAs(UnmanagedType.BStr)] string Filename);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809521)]
        public virtual extern bool ExportToXML([In()] [MarshalAs(UnmanagedType.BStr)] string Filename);
        
        /// <summary>
        /// Returns the XML text itself; LoadFromXMLString takes that kind of string back, while
        /// ExportToXML and LoadFromXML work with a file name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809522)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ExportToXMLString();
        
        /// <summary>
        /// The two [Optional] bool flags have no C# default value, so an omitted flag is passed as
        /// false; ExportToExcel behaves the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809523)]
        public virtual extern bool ExportToCSV([In()] [MarshalAs(UnmanagedType.BStr)] string Filename, [In()] [Optional()] bool ExportFixedRow, [In()] [Optional()] bool ExportFixedCol);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809524)]
        public virtual extern bool ExportToExcel([In()] [MarshalAs(UnmanagedType.BStr)] string Filename, [In()] [Optional()] bool ExportFixedRow, [In()] [Optional()] bool ExportFixedCol);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809525)]
        public virtual extern bool LoadFromXML([In()] [MarshalAs(UnmanagedType.BStr)] string strFileName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809526)]
        public virtual extern bool LoadFromXMLString([In()] [MarshalAs(UnmanagedType.BStr)] string strXML);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809527)]
        public virtual extern bool NewFile();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809528)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Cell HitTest([In()] int X, [In()] int Y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809529)]
        public virtual extern bool HttpDownloadFile([In()] [MarshalAs(UnmanagedType.BStr)] string strURL, [In()] [MarshalAs(UnmanagedType.BStr)] string strFileName);
        
        /// <summary>
        /// Takes a URL where OpenFile takes a local file name; HttpLoadFromXML mirrors LoadFromXML
        /// in the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809530)]
        public virtual extern bool HttpOpenFile([In()] [MarshalAs(UnmanagedType.BStr)] string strURL);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809531)]
        public virtual extern bool HttpLoadFromXML([In()] [MarshalAs(UnmanagedType.BStr)] string strURL);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809532)]
        public virtual extern bool OpenFile([In()] [MarshalAs(UnmanagedType.BStr)] string strFileName);
        
        /// <summary>
        /// StartCol comes first, then Count; InsertRow uses the same order for rows.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809533)]
        public virtual extern void InsertCol([In()] int StartCol, [In()] int Count);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809534)]
        public virtual extern void InsertRow([In()] int StartRow, [In()] int Count);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809535)]
        public virtual extern bool PrintDialog();

        /// <summary>
        /// Zoom is an optional VARIANT handled the same way as DirectPrint's PageNo.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809536)]
        public virtual extern void PrintPreview([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Zoom);
        
        /// <summary>
        /// Takes the same optional Zoom VARIANT as PrintPreview.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809537)]
        public virtual extern void PrintPreviewVirtualGrid([In()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Zoom);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809538)]
        public virtual extern void Refresh();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809539)]
        public virtual extern void RemoveChart([In()] int Row, [In()] int Col);
        
        /// <summary>
        /// Takes an int Index, in contrast with the short ListIndex on ComboBoxClass.RemoveItem.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809540)]
        public virtual extern void RemoveItem([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809541)]
        public virtual extern bool SaveChartAsBitmap([In()] int Row, [In()] int Col, [In()] [MarshalAs(UnmanagedType.BStr)] string strFileName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809542)]
        public virtual extern bool SaveFile([In()] [MarshalAs(UnmanagedType.BStr)] string strFileName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809543)]
        public virtual extern bool SetRegisterInformation([In()] [MarshalAs(UnmanagedType.BStr)] string RegisteredOwner, [In()] [MarshalAs(UnmanagedType.BStr)] string SerialNumber);
        
        // Interface: IObjectSafety
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetInterfaceSafetyOptions([In()] int riid, [In()] ref int pdwSupportedOptions, [In()] ref int pdwEnabledOptions);
        
        /// <summary>
        /// Unlike the _Grid members above, these two IObjectSafety members carry no DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetInterfaceSafetyOptions([In()] int riid, [In()] int dwOptionsSetMask, [In()] int dwEnabledOptions);
        #endregion
        #endregion
    }
    
    /// <summary>
    /// Obtained from Grid.HPageBreaks rather than created directly.
    /// </summary>
    [ComImport()]
    [Guid("12BA5ABC-6321-4970-A5CD-FD26D7FDA5D6")]
    [ClassInterface(ClassInterfaceType.None)]
    public class HPageBreaksClass : _HPageBreaks, HPageBreaks
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809346)]
        public virtual extern void Add([In()] int Row);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809347)]
        public virtual extern void Remove([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809348)]
        public virtual extern void Clear();
        
        /// <summary>
        /// Count is a method here, not a property, so it is called as Count(); ImagesClass uses the
        /// same shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809349)]
        public virtual extern int Count();
        
        /// <summary>
        /// Item is an ordinary method, so C# reaches elements with Item(i) rather than an indexer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PageBreak Item([In()] int Index);
    }
    
    [ComImport()]
    [Guid("91099799-4639-4D2A-A3AD-1B61121AF9A3")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ImageClass : _Image, Image
    {
        /// <summary>
        /// The target file name crosses as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809347)]
        public virtual extern void SaveAs([In()] [MarshalAs(UnmanagedType.BStr)] string Filename);
    }
    
    [ComImport()]
    [Guid("B5872FF3-2688-4FE9-865A-F7500E930D58")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ImagesClass : _Images, Images
    {
        /// <summary>
        /// Add takes a file path, while AddPicture takes an in-memory StdPicture; both store the
        /// picture under a string Key.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809346)]
        public virtual extern void Add([In()] [MarshalAs(UnmanagedType.BStr)] string FilePath, [In()] [MarshalAs(UnmanagedType.BStr)] string Key);
        
        /// <summary>
        /// The picture is passed as a COM interface pointer, so it must be a stdole.StdPicture
        /// rather than a System.Drawing.Image.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809347)]
        public virtual extern void AddPicture([In()] [MarshalAs(UnmanagedType.Interface)] StdPicture Picture, [In()] [MarshalAs(UnmanagedType.BStr)] string Key);
        
        /// <summary>
        /// Key is a VARIANT, so Remove and Item can carry a string or a number in the same
        /// parameter, whereas Add and AddPicture accept only a string key.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809348)]
        public virtual extern void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object Key);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809349)]
        public virtual extern int Count();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern Image Item([In()] [MarshalAs(UnmanagedType.Struct)] object Key);
    }
    
    /// <summary>
    /// GridClass lists this interface among its bases, and its CoClass points back at GridClass,
    /// which links the two in both directions.
    /// </summary>
    [CoClass(typeof(GridClass))]
    [Guid("B4FD3FE9-9C8B-4180-A384-F962A55918F9")]
    public interface __Grid_Event
    {
    }
}

#pragma warning restore CS1591
