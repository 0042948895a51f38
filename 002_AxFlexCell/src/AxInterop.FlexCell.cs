/*
 * Hosts a COM grid control, named by its class id, inside Windows Forms by deriving from AxHost.
 * AxHost calls AttachInterfaces to put the control's interface into ocx, then CreateSink to
 * connect an event sink built around this wrapper, and DetachSink to disconnect it later. Every
 * property and method first checks that ocx is set and throws InvalidActiveXStateException if it
 * is not. It then forwards to the COM interface, converting OLE colors and fonts to and from their
 * .NET types on the way. Events live in private delegate fields with synchronized add and remove
 * accessors and are fired through internal RaiseOn methods. A few overloads that leave out
 * optional arguments call the interface through reflection rather than through its typed
 * signature.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace AxFlexCell
{
	/// <summary>
	/// The Clsid attribute and the string passed to the base constructor hold the same class id, so
	/// designer tooling and runtime creation both name one COM class. DefaultEvent makes
	/// AfterReorderColumn the event a designer offers first for this control.
	/// </summary>
	[AxHost.Clsid("{2850a9e2-62be-46d4-a2cf-e688f7cc958c}"), DefaultEvent("AfterReorderColumn"), DesignTimeVisible(true)]
	public class AxGrid : AxHost
	{
		/// <summary>
		/// Typed view of the hosted COM object. It is null until AttachInterfaces succeeds. The
		/// null test at the top of each member turns use before attachment into
		/// InvalidActiveXStateException rather than a NullReferenceException from the forwarding
		/// call.
		/// </summary>
		private FlexCell._Grid ocx;
		
		/// <summary>
		/// Sink object created in CreateSink with this wrapper passed in. It is kept in a field for
		/// the life of the wrapper, next to the cookie that links it to the control.
		/// </summary>
		private AxGridEventMulticaster eventMulticaster;
		
		/// <summary>
		/// Connection to the control's event source. CreateSink sets it and DetachSink disconnects
		/// it. If CreateSink failed it stays null; the Disconnect call in DetachSink then throws,
		/// and that exception is reported through Debug.Fail like the others.
		/// </summary>
		private ConnectionPointCookie cookie;
		
		/// <summary>
		/// Hidden from designer serialization, so a form designer never writes this value into
		/// generated code. Browsable(false) also keeps it out of the property grid. Only a getter
		/// exists, so callers receive the control's cell object but cannot replace it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027176)]
		[Browsable(false)]
		public virtual FlexCell.Cell ActiveCell
		{
			get
			{
				// Every accessor in this class uses this guard. The exception names the member and
				// the kind of access (get, set or method call), which tells the caller exactly
				// which use ran before the control was attached.
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ActiveCell", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// Returns the object the control hands back. The wrapper caches nothing, so each
				// read is a fresh call into the COM control.
				return ocx.ActiveCell;
			}
		}
		
		/// <summary>
		/// Read-write flags like this one pass the value straight through. Neither accessor
		/// validates anything, so any range or state rule belongs to the control, and a COM error
		/// it raises surfaces from the accessor itself.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027175)]
		public virtual bool AllowUserReorderColumn
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowUserReorderColumn", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AllowUserReorderColumn;
			}
			set
			{
				if (ocx == null)
				{
					// The setter's guard passes PropertySet, so a failed write and a failed read
					// of the same property produce distinguishable exceptions.
					throw new AxHost.InvalidActiveXStateException("AllowUserReorderColumn", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AllowUserReorderColumn = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027174)]
		public virtual bool AllowUserResizing
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowUserResizing", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AllowUserResizing;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowUserResizing", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AllowUserResizing = value;
			}
		}
		
		[DispId(1745027173)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AllowUserSort
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowUserSort", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AllowUserSort;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AllowUserSort", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AllowUserSort = value;
			}
		}
		
		/// <summary>
		/// AppearanceConstants also types FixedRowColStyle and ScrollBarStyle, so the same enum
		/// values serve all three properties.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027172)]
		public virtual FlexCell.AppearanceConstants Appearance
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Appearance;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Appearance = value;
			}
		}
		
		/// <summary>
		/// Browsable(false) combined with a setter means the value can be changed from code at run
		/// time but is not offered in the property grid.
		/// </summary>
		[DispId(1745027171)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public virtual bool AutoRedraw
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AutoRedraw", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.AutoRedraw;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("AutoRedraw", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.AutoRedraw = value;
			}
		}
		
		/// <summary>
		/// ComAliasName records that the COM side is an unsigned 32-bit value, even though this
		/// wrapper exposes it as System.Drawing.Color.
		/// </summary>
		[DispId(1745027170)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color BackColor1
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColor1", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// The control stores colors as OLE color values, which are unsigned 32-bit. AxHost
				// converts them to System.Drawing.Color on the way out and back on the way in.
				return AxHost.GetColorFromOleColor(ocx.BackColor1);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColor1", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// The write path is the reverse of the getter: the Color is converted to its OLE
				// form before it reaches the control, so callers never handle raw OLE color
				// integers.
				ocx.BackColor1 = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[ComAliasName("System.UInt32")]
		[DispId(1745027169)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color BackColor2
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColor2", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// Same conversion pattern as BackColor1. Each Color property in this class
				// converts with GetColorFromOleColor on read and GetOleColorFromColor on write.
				return AxHost.GetColorFromOleColor(ocx.BackColor2);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColor2", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColor2 = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027168)]
		public virtual Color BackColorActiveCellSel
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorActiveCellSel", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BackColorActiveCellSel);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorActiveCellSel", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColorActiveCellSel = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[DispId(1745027167)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color BackColorBkg
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorBkg", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BackColorBkg);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorBkg", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColorBkg = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		[DispId(1745027166)]
		public virtual Color BackColorFixed
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorFixed", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BackColorFixed);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorFixed", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColorFixed = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027165)]
		public virtual Color BackColorFixedSel
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorFixedSel", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BackColorFixedSel);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorFixedSel", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColorFixedSel = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		[DispId(1745027164)]
		public virtual Color BackColorScrollBar
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorScrollBar", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BackColorScrollBar);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorScrollBar", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColorScrollBar = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[ComAliasName("System.UInt32")]
		[DispId(1745027163)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color BackColorSel
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorSel", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BackColorSel);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackColorSel", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackColorSel = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Plain boolean pass-through with no conversion, unlike the Color properties around it.
		/// </summary>
		[DispId(1745027162)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool BoldFixedCell
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BoldFixedCell", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BoldFixedCell;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BoldFixedCell", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BoldFixedCell = value;
			}
		}
		
		[DispId(1745027161)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color BorderColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.BorderColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Getter only. Unlike TopRow and LeftCol, the wrapper gives no way to assign it.
		/// </summary>
		[DispId(1745027160)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int BottomRow
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BottomRow", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BottomRow;
			}
		}
		
		[DispId(1745027159)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ButtonLocked
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ButtonLocked", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ButtonLocked;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ButtonLocked", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ButtonLocked = value;
			}
		}
		
		/// <summary>
		/// Read-only and hidden from both the property grid and designer serialization. Callers get
		/// the control's calendar object and work with it directly.
		/// </summary>
		[DispId(1745027158)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public virtual FlexCell.Calendar Calendar
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Calendar", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Calendar;
			}
		}
		
		[ComAliasName("System.UInt32")]
		[DispId(1745027157)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color CellBorderColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CellBorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.CellBorderColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CellBorderColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CellBorderColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[DispId(1745027156)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color CellBorderColorFixed
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CellBorderColorFixed", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.CellBorderColorFixed);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CellBorderColorFixed", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CellBorderColorFixed = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Forwarded as-is. Whether a zero, negative or shrinking column count is accepted is
		/// decided by the control, and any COM error it raises comes out of this setter.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027155)]
		public virtual int Cols
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Cols", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Cols;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Cols", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Cols = value;
			}
		}
		
		[DispId(1745027154)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual FlexCell.DateFormatConstants DateFormat
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DateFormat", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DateFormat;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DateFormat", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DateFormat = value;
			}
		}
		
		/// <summary>
		/// The COM side declares stdole.StdFont. The getter rebuilds a System.Drawing.Font from it
		/// through AxHost.GetFontFromIFont.
		/// </summary>
		[DispId(1745027153)]
		[ComAliasName("stdole.StdFont")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Font DefaultFont
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefaultFont", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetFontFromIFont(ocx.DefaultFont);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefaultFont", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// The object AxHost builds from the Font is cast to StdFont, the type the
				// interface setter declares. The cast throws if the object does not support that
				// type.
				ocx.DefaultFont = (stdole.StdFont) AxHost.GetIFontFromFont(value);
			}
		}
		
		/// <summary>
		/// Typed as short, so a height must fit the 16-bit signed range of -32768 to 32767 before
		/// it can be passed to the control.
		/// </summary>
		[DispId(1745027152)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short DefaultRowHeight
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefaultRowHeight", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DefaultRowHeight;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DefaultRowHeight", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DefaultRowHeight = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027151)]
		public virtual bool DisplayClientBorder
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayClientBorder", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DisplayClientBorder;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayClientBorder", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DisplayClientBorder = value;
			}
		}
		
		[DispId(1745027150)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DisplayErrorMessage
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayErrorMessage", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DisplayErrorMessage;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayErrorMessage", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DisplayErrorMessage = value;
			}
		}
		
		[DispId(1745027149)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DisplayFocusRect
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayFocusRect", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DisplayFocusRect;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayFocusRect", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DisplayFocusRect = value;
			}
		}
		
		[DispId(1745027148)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DisplayRowIndex
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayRowIndex", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DisplayRowIndex;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DisplayRowIndex", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DisplayRowIndex = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027147)]
		public virtual bool ShowResizeTips
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowResizeTips", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ShowResizeTips;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ShowResizeTips", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ShowResizeTips = value;
			}
		}
		
		/// <summary>
		/// The AxHost base class already has Control.Enabled, so the COM control's own enabled flag
		/// is reached through this separately named property, which reads and writes ocx.Enabled.
		/// </summary>
		[DispId(1745027146)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool CtlEnabled
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Enabled;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Enabled = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027145)]
		public virtual FlexCell.MoveToConstants EnterKeyMoveTo
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("EnterKeyMoveTo", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.EnterKeyMoveTo;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("EnterKeyMoveTo", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.EnterKeyMoveTo = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027144)]
		public virtual bool ExtendLastCol
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ExtendLastCol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ExtendLastCol;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ExtendLastCol", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ExtendLastCol = value;
			}
		}
		
		/// <summary>
		/// Getter only. The wrapper exposes no way to assign the file name directly.
		/// </summary>
		[DispId(1745027143)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Filename
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Filename", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Filename;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027142)]
		public virtual int FixedCols
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FixedCols", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FixedCols;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FixedCols", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FixedCols = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027141)]
		public virtual FlexCell.AppearanceConstants FixedRowColStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FixedRowColStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FixedRowColStyle;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FixedRowColStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FixedRowColStyle = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027140)]
		public virtual int FixedRows
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FixedRows", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FixedRows;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FixedRows", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FixedRows = value;
			}
		}
		
		[DispId(1745027139)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color ForeColorFixed
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ForeColorFixed", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.ForeColorFixed);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ForeColorFixed", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ForeColorFixed = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// FrozenRows and FrozenCols are independent integer pass-throughs. Neither setter checks
		/// the value against Rows or Cols.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027138)]
		public virtual int FrozenRows
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FrozenRows", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FrozenRows;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FrozenRows", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FrozenRows = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027137)]
		public virtual int FrozenCols
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FrozenCols", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.FrozenCols;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("FrozenCols", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.FrozenCols = value;
			}
		}
		
		[ComAliasName("System.UInt32")]
		[DispId(1745027136)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color GridColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GridColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.GridColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GridColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GridColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-520)]
		public virtual bool GridLiness
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GridLiness", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.GridLiness;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("GridLiness", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.GridLiness = value;
			}
		}
		
		[DispId(1745027135)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual FlexCell.HPageBreaks HPageBreaks
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HPageBreaks", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HPageBreaks;
			}
		}
		
		/// <summary>
		/// ComAliasName marks the COM type as a 32-bit signed integer, so the window handle arrives
		/// here as int. It is a different member from the IntPtr Handle inherited from Control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[DispId(1745027134)]
		[ComAliasName("System.Int32")]
		public virtual int hWnd
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("hWnd", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.hWnd;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[DispId(1745027133)]
		public virtual FlexCell.Images Images
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Images", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Images;
			}
		}
		
		/// <summary>
		/// Writable as well as readable, so callers can overwrite the message the control reports.
		/// Browsable(false) keeps it out of the property grid.
		/// </summary>
		[DispId(1745027132)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string LastErrorMessage
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("LastErrorMessage", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LastErrorMessage;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("LastErrorMessage", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LastErrorMessage = value;
			}
		}
		
		/// <summary>
		/// Unlike RightCol, this one has a setter that forwards the new leftmost column to the
		/// control. TopRow has the matching setter for rows.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027131)]
		[Browsable(false)]
		public virtual int LeftCol
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.LeftCol;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("LeftCol", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.LeftCol = value;
			}
		}
		
		/// <summary>
		/// Getter only. The value is read from the control on each access, not stored by the
		/// wrapper.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027130)]
		public virtual int MouseCol
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MouseCol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MouseCol;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027129)]
		public virtual int MouseRow
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MouseRow", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MouseRow;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027128)]
		public virtual bool MultiSelect
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MultiSelect", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.MultiSelect;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("MultiSelect", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.MultiSelect = value;
			}
		}
		
		[DispId(1745027127)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual FlexCell.PageSetup PageSetup
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageSetup", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PageSetup;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027126)]
		public virtual bool ReadOnly
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ReadOnly", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ReadOnly;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ReadOnly", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ReadOnly = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027125)]
		public virtual FlexCell.FocusrectConstants ReadOnlyFocusRect
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ReadOnlyFocusRect", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ReadOnlyFocusRect;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ReadOnlyFocusRect", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ReadOnlyFocusRect = value;
			}
		}
		
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027124)]
		public virtual FlexCell.ReportTitles ReportTitles
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ReportTitles", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ReportTitles;
			}
		}
		
		/// <summary>
		/// Read-only counterpart of LeftCol, with no setter in this wrapper.
		/// </summary>
		[DispId(1745027122)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int RightCol
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("RightCol", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.RightCol;
			}
		}
		
		/// <summary>
		/// Same pass-through as Cols: no range check here, and the control decides what a given row
		/// count means.
		/// </summary>
		[DispId(1745027121)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int Rows
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Rows", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Rows;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Rows", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Rows = value;
			}
		}
		
		[DispId(1745027120)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual FlexCell.ScrollBarsConstants ScrollBars
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBars", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScrollBars;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBars", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScrollBars = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027119)]
		public virtual FlexCell.AppearanceConstants ScrollBarStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBarStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ScrollBarStyle;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ScrollBarStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.ScrollBarStyle = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[DispId(1745027118)]
		public virtual FlexCell.Selection Selection
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Selection", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Selection;
			}
		}
		
		[DispId(1745027117)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual FlexCell.SelectionModeContrants SelectionMode
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelectionMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SelectionMode;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelectionMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SelectionMode = value;
			}
		}
		
		[DispId(1745027116)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color SelectionBorderColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelectionBorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.SelectionBorderColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelectionBorderColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SelectionBorderColor = AxHost.GetOleColorFromColor(value);
			}
		}
		
		/// <summary>
		/// Typed as short, like SelStart, so both values are limited to the 16-bit signed range
		/// before they reach the control.
		/// </summary>
		[DispId(1745027115)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short SelLength
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SelLength;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelLength", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SelLength = value;
			}
		}
		
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027114)]
		public virtual short SelStart
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SelStart;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SelStart", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SelStart = value;
			}
		}
		
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027113)]
		public virtual int StartRowNumber
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("StartRowNumber", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.StartRowNumber;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("StartRowNumber", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.StartRowNumber = value;
			}
		}
		
		/// <summary>
		/// Settable and hidden from the property grid. Assigning it forwards the value to the
		/// control with no bounds check here.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		[DispId(1745027112)]
		public virtual int TopRow
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TopRow", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TopRow;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TopRow", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TopRow = value;
			}
		}
		
		/// <summary>
		/// Getter only. Each read asks the control, so the result reflects its state at the moment
		/// of the call.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(1745027111)]
		[Browsable(false)]
		public virtual int TotalPages
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TotalPages", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TotalPages;
			}
		}
		
		[DispId(1745027110)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual FlexCell.VPageBreaks VPageBreaks
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VPageBreaks", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VPageBreaks;
			}
		}
		
		/// <summary>
		/// Backing delegate for AfterReorderColumn. It is null while nobody is subscribed, and
		/// RaiseOnAfterReorderColumn tests for that before invoking.
		/// </summary>
		private __Grid_AfterReorderColumnEventHandler __Grid_AfterReorderColumnEvent;
		public event __Grid_AfterReorderColumnEventHandler AfterReorderColumn
		{
			// Synchronized locks this instance for each add or remove. Two threads subscribing at
			// once therefore cannot lose a handler when += builds the new combined delegate. Every
			// event accessor in the class uses the same attribute.
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_AfterReorderColumnEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_AfterReorderColumnEvent -= value; }
		}
		
		private __Grid_AfterUserSortEventHandler __Grid_AfterUserSortEvent;
		public event __Grid_AfterUserSortEventHandler AfterUserSort
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_AfterUserSortEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_AfterUserSortEvent -= value; }
		}
		
		private __Grid_BeforeUserSortEventHandler __Grid_BeforeUserSortEvent;
		public event __Grid_BeforeUserSortEventHandler BeforeUserSort
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_BeforeUserSortEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_BeforeUserSortEvent -= value; }
		}
		
		private __Grid_ButtonClickEventHandler __Grid_ButtonClickEvent;
		public event __Grid_ButtonClickEventHandler ButtonClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_ButtonClickEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_ButtonClickEvent -= value; }
		}
		
		private __Grid_CellChangeEventHandler __Grid_CellChangeEvent;
		public event __Grid_CellChangeEventHandler CellChange
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_CellChangeEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_CellChangeEvent -= value; }
		}
		
		/// <summary>
		/// Uses the plain EventHandler type, as DblClick and Scroll do. Naming it ClickEvent leaves
		/// the Click event inherited from Control untouched.
		/// </summary>
		private EventHandler __Grid_ClickEvent;
		public event EventHandler ClickEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_ClickEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_ClickEvent -= value; }
		}
		
		private __Grid_ComboClickEventHandler __Grid_ComboClickEvent;
		public event __Grid_ComboClickEventHandler ComboClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_ComboClickEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_ComboClickEvent -= value; }
		}
		
		private __Grid_ComboDropDownEventHandler __Grid_ComboDropDownEvent;
		public event __Grid_ComboDropDownEventHandler ComboDropDown
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_ComboDropDownEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_ComboDropDownEvent -= value; }
		}
		
		private EventHandler __Grid_DblClickEvent;
		public event EventHandler DblClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_DblClickEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_DblClickEvent -= value; }
		}
		
		private __Grid_EditRowEventHandler __Grid_EditRowEvent;
		public event __Grid_EditRowEventHandler EditRow
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_EditRowEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_EditRowEvent -= value; }
		}
		
		private __Grid_EnterRowEventHandler __Grid_EnterRowEvent;
		public event __Grid_EnterRowEventHandler EnterRow
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_EnterRowEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_EnterRowEvent -= value; }
		}
		
		/// <summary>
		/// GetCellText and SetCellText each have their own handler and argument types. Any values
		/// their arguments carry come from the sink that raises them.
		/// </summary>
		private __Grid_GetCellTextEventHandler __Grid_GetCellTextEvent;
		public event __Grid_GetCellTextEventHandler GetCellText
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_GetCellTextEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_GetCellTextEvent -= value; }
		}
		
		private __Grid_SetCellTextEventHandler __Grid_SetCellTextEvent;
		public event __Grid_SetCellTextEventHandler SetCellText
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_SetCellTextEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_SetCellTextEvent -= value; }
		}
		
		/// <summary>
		/// The Event suffix, shared with KeyPressEvent, KeyUpEvent and the three mouse events,
		/// keeps these from hiding Control.KeyDown and its sibling events.
		/// </summary>
		private __Grid_KeyDownEventHandler __Grid_KeyDownEvent;
		public event __Grid_KeyDownEventHandler KeyDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_KeyDownEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_KeyDownEvent -= value; }
		}
		
		private __Grid_KeyPressEventHandler __Grid_KeyPressEvent;
		public event __Grid_KeyPressEventHandler KeyPressEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_KeyPressEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_KeyPressEvent -= value; }
		}
		
		private __Grid_KeyUpEventHandler __Grid_KeyUpEvent;
		public event __Grid_KeyUpEventHandler KeyUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_KeyUpEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_KeyUpEvent -= value; }
		}
		
		private __Grid_LeaveCellEventHandler __Grid_LeaveCellEvent;
		public event __Grid_LeaveCellEventHandler LeaveCell
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_LeaveCellEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_LeaveCellEvent -= value; }
		}
		
		private __Grid_LeaveRowEventHandler __Grid_LeaveRowEvent;
		public event __Grid_LeaveRowEventHandler LeaveRow
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_LeaveRowEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_LeaveRowEvent -= value; }
		}
		
		private __Grid_MaskErrorEventHandler __Grid_MaskErrorEvent;
		public event __Grid_MaskErrorEventHandler MaskError
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_MaskErrorEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_MaskErrorEvent -= value; }
		}
		
		private __Grid_MouseDownEventHandler __Grid_MouseDownEvent;
		public event __Grid_MouseDownEventHandler MouseDownEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_MouseDownEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_MouseDownEvent -= value; }
		}
		
		private __Grid_MouseMoveEventHandler __Grid_MouseMoveEvent;
		public event __Grid_MouseMoveEventHandler MouseMoveEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_MouseMoveEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_MouseMoveEvent -= value; }
		}
		
		private __Grid_MouseUpEventHandler __Grid_MouseUpEvent;
		public event __Grid_MouseUpEventHandler MouseUpEvent
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_MouseUpEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_MouseUpEvent -= value; }
		}
		
		private __Grid_RowColChangeEventHandler __Grid_RowColChangeEvent;
		public event __Grid_RowColChangeEventHandler RowColChange
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_RowColChangeEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_RowColChangeEvent -= value; }
		}
		
		/// <summary>
		/// Plain EventHandler like ClickEvent. RaiseOnScroll passes whatever EventArgs it receives
		/// straight to subscribers.
		/// </summary>
		private EventHandler __Grid_ScrollEvent;
		public event EventHandler Scroll
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_ScrollEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_ScrollEvent -= value; }
		}
		
		private __Grid_ColWidthChangeEventHandler __Grid_ColWidthChangeEvent;
		public event __Grid_ColWidthChangeEventHandler ColWidthChange
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_ColWidthChangeEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_ColWidthChangeEvent -= value; }
		}
		
		private __Grid_RowHeightChangeEventHandler __Grid_RowHeightChangeEvent;
		public event __Grid_RowHeightChangeEventHandler RowHeightChange
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_RowHeightChangeEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_RowHeightChangeEvent -= value; }
		}
		
		private __Grid_HyperLinkClickEventHandler __Grid_HyperLinkClickEvent;
		public event __Grid_HyperLinkClickEventHandler HyperLinkClick
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_HyperLinkClickEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_HyperLinkClickEvent -= value; }
		}
		
		/// <summary>
		/// Separate from HyperLinkClick, with its own delegate, argument type and RaiseOn method.
		/// Subscribing to one does not subscribe to the other.
		/// </summary>
		private __Grid_HyperLinkClickVBSEventHandler __Grid_HyperLinkClickVBSEvent;
		public event __Grid_HyperLinkClickVBSEventHandler HyperLinkClickVBS
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add { __Grid_HyperLinkClickVBSEvent += value; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove { __Grid_HyperLinkClickVBSEvent -= value; }
		}
		/// <summary>
		/// AxHost uses this class id to create the COM object. The body sets nothing, so ocx stays
		/// null until AxHost later calls AttachInterfaces, and touching a property right after
		/// construction throws InvalidActiveXStateException.
		/// </summary>
		public AxGrid() : base("2850a9e2-62be-46d4-a2cf-e688f7cc958c")
		{
		}
		
		/// <summary>
		/// Method wrappers use the same guard as the properties but report MethodInvoke as the kind
		/// of access.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}
		
		/// <summary>
		/// Row and column are passed unchanged. RemoveChart, Chart and SaveChartAsBitmap take the
		/// same pair to refer to the same cell.
		/// </summary>
		public virtual void AddChart(int row, int col)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AddChart", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AddChart(row, col);
		}
		
		/// <summary>
		/// The one-argument form always passes true for drawCell, so AddItem("a") behaves exactly
		/// like AddItem("a", true).
		/// </summary>
		public virtual void AddItem(string text)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AddItem(text, true);
		}
		
		public virtual void AddItem(string text, bool drawCell)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AddItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AddItem(text, drawCell);
		}
		
		/// <summary>
		/// Returns object because that is what the interface returns. The caller must cast whatever
		/// value the control produces.
		/// </summary>
		public virtual object AutoFitRowHeight(int row)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AutoFitRowHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.AutoFitRowHeight(row);
		}
		
		public virtual void ClosePrintPreviewWindow()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ClosePrintPreviewWindow", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ClosePrintPreviewWindow();
		}
		
		/// <summary>
		/// Calls DirectPrint through reflection so the optional page argument can be sent as
		/// Missing.Value, which COM interop treats as an omitted argument. The typed overload below
		/// always supplies one.
		/// </summary>
		public virtual bool DirectPrint()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("DirectPrint", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
            // The array holds one element because the interface method takes one parameter. Invoke
            // throws TargetParameterCountException if the counts differ.
            object[] args = new object[] { System.Reflection.Missing.Value };
			Type t = typeof(FlexCell._Grid);
            System.Reflection.MethodInfo m = t.GetMethod("DirectPrint");
            // MethodInfo.Invoke wraps any exception from the control in TargetInvocationException,
            // so this overload reports failures differently from DirectPrint(object). The boxed
            // result is unboxed to bool.
            return (bool)m.Invoke(ocx, args);
		}
		
		/// <summary>
		/// The parameter is object to match the interface signature. Callers can pass a page number
		/// or Missing.Value themselves.
		/// </summary>
		public virtual bool DirectPrint(object pageNo)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("DirectPrint", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.DirectPrint(pageNo);
		}
		
		/// <summary>
		/// Returns the control's own success flag. The wrapper adds no checks on the file name.
		/// </summary>
		public virtual bool ExportToHTML(string filename)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ExportToHTML", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ExportToHTML(filename);
		}
		
		public virtual bool ExportToXML(string filename)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ExportToXML", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ExportToXML(filename);
		}
		
		/// <summary>
		/// Returns the XML as a string instead of writing a file. LoadFromXMLString takes text in
		/// the same direction back.
		/// </summary>
		public virtual string ExportToXMLString()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ExportToXMLString", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ExportToXMLString();
		}
		
		/// <summary>
		/// Same effect as the three-argument overload with both flags false, but reached through
		/// reflection. For example, ExportToCSV("out.csv") invokes the interface with {"out.csv",
		/// false, false}.
		/// </summary>
		public virtual bool ExportToCSV(string filename)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ExportToCSV", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
            object[] args = new object[] { filename, false, false };
			Type t = typeof(FlexCell._Grid);
            // The method is looked up by name on the interface type on every call. Nothing is
            // cached between invocations.
            System.Reflection.MethodInfo m = t.GetMethod("ExportToCSV");
            // As with DirectPrint(), control errors arrive wrapped in TargetInvocationException,
            // and the boxed result is unboxed to bool.
            return (bool)m.Invoke(ocx, args);
		}
		
		public virtual bool ExportToCSV(string filename, bool exportFixedRow, bool exportFixedCol)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ExportToCSV", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ExportToCSV(filename, exportFixedRow, exportFixedCol);
		}
		
		/// <summary>
		/// Mirrors ExportToCSV(string). ExportToExcel("out.xls") invokes the interface with
		/// {"out.xls", false, false} through reflection.
		/// </summary>
		public virtual bool ExportToExcel(string filename)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ExportToExcel", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
            object[] args = new object[] {filename, false, false};
			Type t = typeof(FlexCell._Grid);
            System.Reflection.MethodInfo m = t.GetMethod("ExportToExcel");            
			return (bool)m.Invoke(ocx, args);
		}
		
		/// <summary>
		/// Typed call with both flags chosen by the caller. Exceptions from the control surface
		/// directly rather than wrapped.
		/// </summary>
		public virtual bool ExportToExcel(string filename, bool exportFixedRow, bool exportFixedCol)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ExportToExcel", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ExportToExcel(filename, exportFixedRow, exportFixedCol);
		}
		
		/// <summary>
		/// Reads from a file path. LoadFromXMLString reads from text, and both return the control's
		/// bool result.
		/// </summary>
		public virtual bool LoadFromXML(string strFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadFromXML", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.LoadFromXML(strFileName);
		}
		
		public virtual bool LoadFromXMLString(string strXML)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LoadFromXMLString", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.LoadFromXMLString(strXML);
		}
		
		public virtual bool NewFile()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("NewFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.NewFile();
		}
		
		/// <summary>
		/// Coordinates are passed unchanged, with no conversion between coordinate systems in this
		/// wrapper. The result is the control's cell object.
		/// </summary>
		public virtual FlexCell.Cell HitTest(int x, int y)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("HitTest", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.HitTest(x, y);
		}
		
		/// <summary>
		/// The URL and target path are forwarded as given. Any network transfer happens inside the
		/// control, and its bool result is returned.
		/// </summary>
		public virtual bool HttpDownloadFile(string strURL, string strFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("HttpDownloadFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.HttpDownloadFile(strURL, strFileName);
		}
		
		public virtual bool HttpOpenFile(string strURL)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("HttpOpenFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.HttpOpenFile(strURL);
		}
		
		/// <summary>
		/// Same forwarding as HttpOpenFile, but the URL goes to the control's XML loader.
		/// </summary>
		public virtual bool HttpLoadFromXML(string strURL)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("HttpLoadFromXML", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.HttpLoadFromXML(strURL);
		}
		
		public virtual bool OpenFile(string strFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("OpenFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.OpenFile(strFileName);
		}
		
		/// <summary>
		/// Start column and count are forwarded without range checks. InsertRow has the same shape
		/// for rows.
		/// </summary>
		public virtual void InsertCol(int startCol, int count)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("InsertCol", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.InsertCol(startCol, count);
		}
		
		public virtual void InsertRow(int startRow, int count)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("InsertRow", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.InsertRow(startRow, count);
		}
		
		/// <summary>
		/// Returns the control's bool from the dialog call.
		/// </summary>
		public virtual bool PrintDialog()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PrintDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.PrintDialog();
		}
		
		public virtual void PrintPreview()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PrintPreview", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
            // Missing.Value stands in for the optional zoom argument so the control uses its own
            // default zoom. The typed overload cannot express "not supplied".
            object[] args = new object[] { System.Reflection.Missing.Value };
			Type t = typeof(FlexCell._Grid);
			System.Reflection.MethodInfo m = t.GetMethod("PrintPreview");
			// Invoke returns null for a method with no result, so nothing is read from it. Control
			// errors arrive wrapped in TargetInvocationException.
			m.Invoke(ocx, args);
		}
		
		public virtual void PrintPreview(object zoom)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PrintPreview", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.PrintPreview(zoom);
		}
		
		/// <summary>
		/// Same reflection route as PrintPreview(), leaving the zoom argument omitted so the
		/// control chooses it.
		/// </summary>
		public virtual void PrintPreviewVirtualGrid()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PrintPreviewVirtualGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
            object[] args = new object[] { System.Reflection.Missing.Value };
			Type t = typeof(FlexCell._Grid);
			System.Reflection.MethodInfo m = t.GetMethod("PrintPreviewVirtualGrid");
			m.Invoke(ocx, args);
		}
		
		public virtual void PrintPreviewVirtualGrid(object zoom)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PrintPreviewVirtualGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.PrintPreviewVirtualGrid(zoom);
		}
		
		/// <summary>
		/// Declared without override, so it hides Control.Refresh. A call through a Control or
		/// AxHost reference runs the inherited method instead of forwarding to the grid.
		/// </summary>
		public virtual void Refresh()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Refresh", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Refresh();
		}
		
		public virtual void RemoveChart(int row, int col)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("RemoveChart", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.RemoveChart(row, col);
		}
		
		/// <summary>
		/// The index is passed unchanged. AddItem is the matching way to add.
		/// </summary>
		public virtual void RemoveItem(int index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("RemoveItem", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.RemoveItem(index);
		}
		
		public virtual bool SaveChartAsBitmap(int row, int col, string strFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SaveChartAsBitmap", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.SaveChartAsBitmap(row, col, strFileName);
		}
		
		public virtual bool SaveFile(string strFileName)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SaveFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.SaveFile(strFileName);
		}
		
		/// <summary>
		/// Both strings are forwarded unchanged, and the control's bool result is returned.
		/// </summary>
		public virtual bool SetRegisterInformation(string registeredOwner, string serialNumber)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetRegisterInformation", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.SetRegisterInformation(registeredOwner, serialNumber);
		}
		
		/// <summary>
		/// Arguments are ordered first row, first column, last row, last column. For example,
		/// Range(1, 1, 3, 2) covers rows 1–3 of columns 1–2.
		/// </summary>
		public virtual FlexCell.Range Range(int firstRow, int firstCol, int lastRow, int lastCol)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Range", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.Range(firstRow, firstCol, lastRow, lastCol);
		}
		
		/// <summary>
		/// An indexed COM property exposed as a get/set method pair, because C# cannot declare a
		/// named property with a parameter. get_RowHeight(3) reads the height of row 3.
		/// </summary>
		public virtual int get_RowHeight(int row)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("get_RowHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.get_RowHeight(row);
		}
		
		/// <summary>
		/// Write half of the pair. set_RowHeight(3, 20) forwards row 3 and height 20 with no checks
		/// here.
		/// </summary>
		public virtual void set_RowHeight(int row, int height)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("set_RowHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.set_RowHeight(row, height);
		}
		
		public virtual FlexCell.Cell Cell(int row, int col)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Cell", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.Cell(row, col);
		}
		
		public virtual FlexCell.Chart Chart(int row, int col)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Chart", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.Chart(row, col);
		}
		
		public virtual FlexCell.Column Column(int col)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Column", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.Column(col);
		}
		
		/// <summary>
		/// Takes only a column index, so the control returns one combo box object per column rather
		/// than per cell.
		/// </summary>
		public virtual FlexCell.ComboBox ComboBox(int col)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ComboBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ComboBox(col);
		}
		
		/// <summary>
		/// Builds the event sink and attaches it to the control's event source. An exception is
		/// reported in debug builds and otherwise swallowed.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				// The multicaster is created first because the cookie needs it as the sink object,
				// and it receives this wrapper so events can be routed back here.
				eventMulticaster = new AxGridEventMulticaster(this);
				// ConnectionPointCookie connects eventMulticaster to the control's connection
				// point for the __Grid interface. If ocx is null or the connection fails, the
				// constructor throws and cookie stays null.
				cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(FlexCell.__Grid));
			}
			catch (Exception ex)
			{
				// Debug.Fail is compiled only into builds with DEBUG defined. In other builds the
				// failure is swallowed and the grid keeps working, just without events.
				Debug.Fail(ex.ToString());
			}
		}
		
		protected override void DetachSink()
		{
			try
			{
				// Disconnect ends the connection made in CreateSink, so the control stops calling
				// the sink.
				cookie.Disconnect();
			}
			catch (Exception ex)
			{
				// A failure here, including a null cookie left by a failed CreateSink, is reported
				// the same way and not rethrown.
				Debug.Fail(ex.ToString());
			}
		}
		
		protected override void AttachInterfaces()
		{
			try
			{
				// GetOcx returns the underlying COM object, and the cast asks it for _Grid. The
				// cast throws InvalidCastException if the object does not support that interface.
				ocx = (FlexCell._Grid) GetOcx();
			}
			catch (Exception ex)
			{
				// On failure ocx stays null, so the error shows up later as
				// InvalidActiveXStateException from whichever member is used first.
				Debug.Fail(ex.ToString());
			}
		}
		
		/// <summary>
		/// Internal entry points that fire the public events. The sender and arguments pass through
		/// unchanged, and with no subscribers the call does nothing.
		/// </summary>
		internal void RaiseOnAfterReorderColumn(object sender, __Grid_AfterReorderColumnEvent e)
		{
			if (__Grid_AfterReorderColumnEvent != null)
			{
				__Grid_AfterReorderColumnEvent(sender, e);
			}
		}
		
		internal void RaiseOnAfterUserSort(object sender, __Grid_AfterUserSortEvent e)
		{
			if (__Grid_AfterUserSortEvent != null)
			{
				__Grid_AfterUserSortEvent(sender, e);
			}
		}
		
		internal void RaiseOnBeforeUserSort(object sender, __Grid_BeforeUserSortEvent e)
		{
			if (__Grid_BeforeUserSortEvent != null)
			{
				__Grid_BeforeUserSortEvent(sender, e);
			}
		}
		
		internal void RaiseOnButtonClick(object sender, __Grid_ButtonClickEvent e)
		{
			if (__Grid_ButtonClickEvent != null)
			{
				__Grid_ButtonClickEvent(sender, e);
			}
		}
		
		internal void RaiseOnCellChange(object sender, __Grid_CellChangeEvent e)
		{
			if (__Grid_CellChangeEvent != null)
			{
				__Grid_CellChangeEvent(sender, e);
			}
		}
		
		/// <summary>
		/// Uses plain EventArgs, matching the EventHandler type of ClickEvent. DblClick and Scroll
		/// follow the same shape.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, EventArgs e)
		{
			if (__Grid_ClickEvent != null)
			{
				__Grid_ClickEvent(sender, e);
			}
		}
		
		internal void RaiseOnComboClick(object sender, __Grid_ComboClickEvent e)
		{
			if (__Grid_ComboClickEvent != null)
			{
				__Grid_ComboClickEvent(sender, e);
			}
		}
		
		internal void RaiseOnComboDropDown(object sender, __Grid_ComboDropDownEvent e)
		{
			if (__Grid_ComboDropDownEvent != null)
			{
				__Grid_ComboDropDownEvent(sender, e);
			}
		}
		
		internal void RaiseOnDblClick(object sender, EventArgs e)
		{
			if (__Grid_DblClickEvent != null)
			{
				__Grid_DblClickEvent(sender, e);
			}
		}
		
		internal void RaiseOnEditRow(object sender, __Grid_EditRowEvent e)
		{
			if (__Grid_EditRowEvent != null)
			{
				__Grid_EditRowEvent(sender, e);
			}
		}
		
		internal void RaiseOnEnterRow(object sender, __Grid_EnterRowEvent e)
		{
			if (__Grid_EnterRowEvent != null)
			{
				__Grid_EnterRowEvent(sender, e);
			}
		}
		
		/// <summary>
		/// Handlers receive the same argument object passed in here, so anything they set on it is
		/// visible to the caller after this returns.
		/// </summary>
		internal void RaiseOnGetCellText(object sender, __Grid_GetCellTextEvent e)
		{
			if (__Grid_GetCellTextEvent != null)
			{
				__Grid_GetCellTextEvent(sender, e);
			}
		}
		
		/// <summary>
		/// Same pass-through as RaiseOnGetCellText, with the SetCellText argument type.
		/// </summary>
		internal void RaiseOnSetCellText(object sender, __Grid_SetCellTextEvent e)
		{
			if (__Grid_SetCellTextEvent != null)
			{
				__Grid_SetCellTextEvent(sender, e);
			}
		}
		
		internal void RaiseOnKeyDownEvent(object sender, __Grid_KeyDownEvent e)
		{
			if (__Grid_KeyDownEvent != null)
			{
				__Grid_KeyDownEvent(sender, e);
			}
		}
		
		internal void RaiseOnKeyPressEvent(object sender, __Grid_KeyPressEvent e)
		{
			if (__Grid_KeyPressEvent != null)
			{
				__Grid_KeyPressEvent(sender, e);
			}
		}
		
		internal void RaiseOnKeyUpEvent(object sender, __Grid_KeyUpEvent e)
		{
			if (__Grid_KeyUpEvent != null)
			{
				__Grid_KeyUpEvent(sender, e);
			}
		}
		
		internal void RaiseOnLeaveCell(object sender, __Grid_LeaveCellEvent e)
		{
			if (__Grid_LeaveCellEvent != null)
			{
				__Grid_LeaveCellEvent(sender, e);
			}
		}
		
		internal void RaiseOnLeaveRow(object sender, __Grid_LeaveRowEvent e)
		{
			if (__Grid_LeaveRowEvent != null)
			{
				__Grid_LeaveRowEvent(sender, e);
			}
		}
		
		internal void RaiseOnMaskError(object sender, __Grid_MaskErrorEvent e)
		{
			if (__Grid_MaskErrorEvent != null)
			{
				__Grid_MaskErrorEvent(sender, e);
			}
		}
		
		internal void RaiseOnMouseDownEvent(object sender, __Grid_MouseDownEvent e)
		{
			if (__Grid_MouseDownEvent != null)
			{
				__Grid_MouseDownEvent(sender, e);
			}
		}
		
		internal void RaiseOnMouseMoveEvent(object sender, __Grid_MouseMoveEvent e)
		{
			if (__Grid_MouseMoveEvent != null)
			{
				__Grid_MouseMoveEvent(sender, e);
			}
		}
		
		internal void RaiseOnMouseUpEvent(object sender, __Grid_MouseUpEvent e)
		{
			if (__Grid_MouseUpEvent != null)
			{
				__Grid_MouseUpEvent(sender, e);
			}
		}
		
		internal void RaiseOnRowColChange(object sender, __Grid_RowColChangeEvent e)
		{
			if (__Grid_RowColChangeEvent != null)
			{
				__Grid_RowColChangeEvent(sender, e);
			}
		}
		
		/// <summary>
		/// No subscriber means no call. Otherwise every handler attached to Scroll runs, in
		/// subscription order, on the calling thread.
		/// </summary>
		internal void RaiseOnScroll(object sender, EventArgs e)
		{
			if (__Grid_ScrollEvent != null)
			{
				__Grid_ScrollEvent(sender, e);
			}
		}
		
		internal void RaiseOnColWidthChange(object sender, __Grid_ColWidthChangeEvent e)
		{
			if (__Grid_ColWidthChangeEvent != null)
			{
				__Grid_ColWidthChangeEvent(sender, e);
			}
		}
		
		internal void RaiseOnRowHeightChange(object sender, __Grid_RowHeightChangeEvent e)
		{
			if (__Grid_RowHeightChangeEvent != null)
			{
				__Grid_RowHeightChangeEvent(sender, e);
			}
		}
		
		internal void RaiseOnHyperLinkClick(object sender, __Grid_HyperLinkClickEvent e)
		{
			if (__Grid_HyperLinkClickEvent != null)
			{
				__Grid_HyperLinkClickEvent(sender, e);
			}
		}
		
		/// <summary>
		/// Fires HyperLinkClickVBS only. HyperLinkClick subscribers are raised separately through
		/// RaiseOnHyperLinkClick.
		/// </summary>
		internal void RaiseOnHyperLinkClickVBS(object sender, __Grid_HyperLinkClickVBSEvent e)
		{
			if (__Grid_HyperLinkClickVBSEvent != null)
			{
				__Grid_HyperLinkClickVBSEvent(sender, e);
			}
		}
	}
}
