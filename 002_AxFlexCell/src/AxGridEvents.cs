using System;
using System.Runtime.InteropServices;

namespace AxFlexCell
{
	/// <summary>
	/// Arguments and handlers of AxGrid's events that carry values: one class and one delegate
	/// for each member of FlexCell.__Grid that has arguments. Arguments the control passes by
	/// reference are fields a handler may change; the multicaster hands them back.
	/// </summary>
	public delegate void __Grid_AfterReorderColumnEventHandler(object sender, __Grid_AfterReorderColumnEvent e);
	
	public class __Grid_AfterReorderColumnEvent
	{
		public int originalPosition;
		public int newPosition;
		
		public __Grid_AfterReorderColumnEvent(int originalPosition, int newPosition)
		{
			this.originalPosition = originalPosition;
			this.newPosition = newPosition;
		}
	}
	
	public delegate void __Grid_AfterUserSortEventHandler(object sender, __Grid_AfterUserSortEvent e);
	
	public class __Grid_AfterUserSortEvent
	{
		public int col;
		
		public __Grid_AfterUserSortEvent(int col)
		{
			this.col = col;
		}
	}
	
	public delegate void __Grid_BeforeUserSortEventHandler(object sender, __Grid_BeforeUserSortEvent e);
	
	public class __Grid_BeforeUserSortEvent
	{
		public int col;
		
		public __Grid_BeforeUserSortEvent(int col)
		{
			this.col = col;
		}
	}
	
	public delegate void __Grid_ButtonClickEventHandler(object sender, __Grid_ButtonClickEvent e);
	
	public class __Grid_ButtonClickEvent
	{
		public int row;
		public int col;
		
		public __Grid_ButtonClickEvent(int row, int col)
		{
			this.row = row;
			this.col = col;
		}
	}
	
	public delegate void __Grid_CellChangeEventHandler(object sender, __Grid_CellChangeEvent e);
	
	public class __Grid_CellChangeEvent
	{
		public int row;
		public int col;
		
		public __Grid_CellChangeEvent(int row, int col)
		{
			this.row = row;
			this.col = col;
		}
	}
	
	public delegate void __Grid_ComboClickEventHandler(object sender, __Grid_ComboClickEvent e);
	
	public class __Grid_ComboClickEvent
	{
		public short index;
		
		public __Grid_ComboClickEvent(short index)
		{
			this.index = index;
		}
	}
	
	public delegate void __Grid_ComboDropDownEventHandler(object sender, __Grid_ComboDropDownEvent e);
	
	public class __Grid_ComboDropDownEvent
	{
		public int row;
		public int col;
		
		public __Grid_ComboDropDownEvent(int row, int col)
		{
			this.row = row;
			this.col = col;
		}
	}
	
	public delegate void __Grid_EditRowEventHandler(object sender, __Grid_EditRowEvent e);
	
	public class __Grid_EditRowEvent
	{
		public int row;
		
		public __Grid_EditRowEvent(int row)
		{
			this.row = row;
		}
	}
	
	public delegate void __Grid_EnterRowEventHandler(object sender, __Grid_EnterRowEvent e);
	
	public class __Grid_EnterRowEvent
	{
		public int row;
		
		public __Grid_EnterRowEvent(int row)
		{
			this.row = row;
		}
	}
	
	public delegate void __Grid_GetCellTextEventHandler(object sender, __Grid_GetCellTextEvent e);
	
	public class __Grid_GetCellTextEvent
	{
		public int row;
		public int col;
		public string text;
		public bool changed;
		
		public __Grid_GetCellTextEvent(int row, int col, string text, bool changed)
		{
			this.row = row;
			this.col = col;
			this.text = text;
			this.changed = changed;
		}
	}
	
	public delegate void __Grid_SetCellTextEventHandler(object sender, __Grid_SetCellTextEvent e);
	
	public class __Grid_SetCellTextEvent
	{
		public int row;
		public int col;
		public string text;
		public bool cancel;
		
		public __Grid_SetCellTextEvent(int row, int col, string text, bool cancel)
		{
			this.row = row;
			this.col = col;
			this.text = text;
			this.cancel = cancel;
		}
	}
	
	public delegate void __Grid_KeyDownEventHandler(object sender, __Grid_KeyDownEvent e);
	
	public class __Grid_KeyDownEvent
	{
		public short keyCode;
		public short shift;
		
		public __Grid_KeyDownEvent(short keyCode, short shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}
	
	public delegate void __Grid_KeyPressEventHandler(object sender, __Grid_KeyPressEvent e);
	
	public class __Grid_KeyPressEvent
	{
		public short keyAscii;
		
		public __Grid_KeyPressEvent(short keyAscii)
		{
			this.keyAscii = keyAscii;
		}
	}
	
	public delegate void __Grid_KeyUpEventHandler(object sender, __Grid_KeyUpEvent e);
	
	public class __Grid_KeyUpEvent
	{
		public short keyCode;
		public short shift;
		
		public __Grid_KeyUpEvent(short keyCode, short shift)
		{
			this.keyCode = keyCode;
			this.shift = shift;
		}
	}
	
	public delegate void __Grid_LeaveCellEventHandler(object sender, __Grid_LeaveCellEvent e);
	
	public class __Grid_LeaveCellEvent
	{
		public int row;
		public int col;
		public int newRow;
		public int newCol;
		public bool cancel;
		
		public __Grid_LeaveCellEvent(int row, int col, int newRow, int newCol, bool cancel)
		{
			this.row = row;
			this.col = col;
			this.newRow = newRow;
			this.newCol = newCol;
			this.cancel = cancel;
		}
	}
	
	public delegate void __Grid_LeaveRowEventHandler(object sender, __Grid_LeaveRowEvent e);
	
	public class __Grid_LeaveRowEvent
	{
		public int row;
		public bool cancel;
		
		public __Grid_LeaveRowEvent(int row, bool cancel)
		{
			this.row = row;
			this.cancel = cancel;
		}
	}
	
	public delegate void __Grid_MaskErrorEventHandler(object sender, __Grid_MaskErrorEvent e);
	
	public class __Grid_MaskErrorEvent
	{
		public int row;
		public int col;
		
		public __Grid_MaskErrorEvent(int row, int col)
		{
			this.row = row;
			this.col = col;
		}
	}
	
	public delegate void __Grid_MouseDownEventHandler(object sender, __Grid_MouseDownEvent e);
	
	public class __Grid_MouseDownEvent
	{
		public short button;
		public short shift;
		public float x;
		public float y;
		
		public __Grid_MouseDownEvent(short button, short shift, float x, float y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
	
	public delegate void __Grid_MouseMoveEventHandler(object sender, __Grid_MouseMoveEvent e);
	
	public class __Grid_MouseMoveEvent
	{
		public short button;
		public short shift;
		public float x;
		public float y;
		
		public __Grid_MouseMoveEvent(short button, short shift, float x, float y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
	
	public delegate void __Grid_MouseUpEventHandler(object sender, __Grid_MouseUpEvent e);
	
	public class __Grid_MouseUpEvent
	{
		public short button;
		public short shift;
		public float x;
		public float y;
		
		public __Grid_MouseUpEvent(short button, short shift, float x, float y)
		{
			this.button = button;
			this.shift = shift;
			this.x = x;
			this.y = y;
		}
	}
	
	public delegate void __Grid_RowColChangeEventHandler(object sender, __Grid_RowColChangeEvent e);
	
	public class __Grid_RowColChangeEvent
	{
		public int row;
		public int col;
		
		public __Grid_RowColChangeEvent(int row, int col)
		{
			this.row = row;
			this.col = col;
		}
	}
	
	public delegate void __Grid_ColWidthChangeEventHandler(object sender, __Grid_ColWidthChangeEvent e);
	
	public class __Grid_ColWidthChangeEvent
	{
		public int firstCol;
		public int lastCol;
		
		public __Grid_ColWidthChangeEvent(int firstCol, int lastCol)
		{
			this.firstCol = firstCol;
			this.lastCol = lastCol;
		}
	}
	
	public delegate void __Grid_RowHeightChangeEventHandler(object sender, __Grid_RowHeightChangeEvent e);
	
	public class __Grid_RowHeightChangeEvent
	{
		public int firstRow;
		public int lastRow;
		
		public __Grid_RowHeightChangeEvent(int firstRow, int lastRow)
		{
			this.firstRow = firstRow;
			this.lastRow = lastRow;
		}
	}
	
	public delegate void __Grid_HyperLinkClickEventHandler(object sender, __Grid_HyperLinkClickEvent e);
	
	public class __Grid_HyperLinkClickEvent
	{
		public int row;
		public int col;
		public string url;
		public bool changed;
		
		public __Grid_HyperLinkClickEvent(int row, int col, string url, bool changed)
		{
			this.row = row;
			this.col = col;
			this.url = url;
			this.changed = changed;
		}
	}
	
	public delegate void __Grid_HyperLinkClickVBSEventHandler(object sender, __Grid_HyperLinkClickVBSEvent e);
	
	public class __Grid_HyperLinkClickVBSEvent
	{
		public int row;
		public int col;
		public object url;
		public object changed;
		
		public __Grid_HyperLinkClickVBSEvent(int row, int col, object url, object changed)
		{
			this.row = row;
			this.col = col;
			this.url = url;
			this.changed = changed;
		}
	}
	
	/// <summary>
	/// The sink AxGrid.CreateSink connects to the control's FlexCell.__Grid source interface. Each
	/// native event becomes an event object handed to the matching RaiseOn method of the AxGrid.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxGridEventMulticaster : FlexCell.__Grid
	{
		private AxGrid parent;
		
		public AxGridEventMulticaster(AxGrid parent)
		{
			this.parent = parent;
		}
		
		public virtual void AfterReorderColumn(int originalPosition, int newPosition)
		{
			__Grid_AfterReorderColumnEvent e = new __Grid_AfterReorderColumnEvent(originalPosition, newPosition);
			parent.RaiseOnAfterReorderColumn(parent, e);
		}
		
		public virtual void AfterUserSort(int col)
		{
			__Grid_AfterUserSortEvent e = new __Grid_AfterUserSortEvent(col);
			parent.RaiseOnAfterUserSort(parent, e);
		}
		
		public virtual void BeforeUserSort(int col)
		{
			__Grid_BeforeUserSortEvent e = new __Grid_BeforeUserSortEvent(col);
			parent.RaiseOnBeforeUserSort(parent, e);
		}
		
		public virtual void ButtonClick(int row, int col)
		{
			__Grid_ButtonClickEvent e = new __Grid_ButtonClickEvent(row, col);
			parent.RaiseOnButtonClick(parent, e);
		}
		
		public virtual void CellChange(int row, int col)
		{
			__Grid_CellChangeEvent e = new __Grid_CellChangeEvent(row, col);
			parent.RaiseOnCellChange(parent, e);
		}
		
		public virtual void Click()
		{
			parent.RaiseOnClickEvent(parent, EventArgs.Empty);
		}
		
		public virtual void ComboClick(short index)
		{
			__Grid_ComboClickEvent e = new __Grid_ComboClickEvent(index);
			parent.RaiseOnComboClick(parent, e);
		}
		
		public virtual void ComboDropDown(int row, int col)
		{
			__Grid_ComboDropDownEvent e = new __Grid_ComboDropDownEvent(row, col);
			parent.RaiseOnComboDropDown(parent, e);
		}
		
		public virtual void DblClick()
		{
			parent.RaiseOnDblClick(parent, EventArgs.Empty);
		}
		
		public virtual void EditRow(int row)
		{
			__Grid_EditRowEvent e = new __Grid_EditRowEvent(row);
			parent.RaiseOnEditRow(parent, e);
		}
		
		public virtual void EnterRow(int row)
		{
			__Grid_EnterRowEvent e = new __Grid_EnterRowEvent(row);
			parent.RaiseOnEnterRow(parent, e);
		}
		
		public virtual void GetCellText(int row, int col, ref string text, ref bool changed)
		{
			__Grid_GetCellTextEvent e = new __Grid_GetCellTextEvent(row, col, text, changed);
			parent.RaiseOnGetCellText(parent, e);
			text = e.text;
			changed = e.changed;
		}
		
		public virtual void SetCellText(int row, int col, string text, ref bool cancel)
		{
			__Grid_SetCellTextEvent e = new __Grid_SetCellTextEvent(row, col, text, cancel);
			parent.RaiseOnSetCellText(parent, e);
			cancel = e.cancel;
		}
		
		public virtual void KeyDown(ref short keyCode, short shift)
		{
			__Grid_KeyDownEvent e = new __Grid_KeyDownEvent(keyCode, shift);
			parent.RaiseOnKeyDownEvent(parent, e);
			keyCode = e.keyCode;
		}
		
		public virtual void KeyPress(ref short keyAscii)
		{
			__Grid_KeyPressEvent e = new __Grid_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent, e);
			keyAscii = e.keyAscii;
		}
		
		public virtual void KeyUp(ref short keyCode, ref short shift)
		{
			__Grid_KeyUpEvent e = new __Grid_KeyUpEvent(keyCode, shift);
			parent.RaiseOnKeyUpEvent(parent, e);
			keyCode = e.keyCode;
			shift = e.shift;
		}
		
		public virtual void LeaveCell(int row, int col, ref int newRow, ref int newCol, ref bool cancel)
		{
			__Grid_LeaveCellEvent e = new __Grid_LeaveCellEvent(row, col, newRow, newCol, cancel);
			parent.RaiseOnLeaveCell(parent, e);
			newRow = e.newRow;
			newCol = e.newCol;
			cancel = e.cancel;
		}
		
		public virtual void LeaveRow(int row, ref bool cancel)
		{
			__Grid_LeaveRowEvent e = new __Grid_LeaveRowEvent(row, cancel);
			parent.RaiseOnLeaveRow(parent, e);
			cancel = e.cancel;
		}
		
		public virtual void MaskError(int row, int col)
		{
			__Grid_MaskErrorEvent e = new __Grid_MaskErrorEvent(row, col);
			parent.RaiseOnMaskError(parent, e);
		}
		
		public virtual void MouseDown(ref short button, ref short shift, ref float x, ref float y)
		{
			__Grid_MouseDownEvent e = new __Grid_MouseDownEvent(button, shift, x, y);
			parent.RaiseOnMouseDownEvent(parent, e);
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}
		
		public virtual void MouseMove(ref short button, ref short shift, ref float x, ref float y)
		{
			__Grid_MouseMoveEvent e = new __Grid_MouseMoveEvent(button, shift, x, y);
			parent.RaiseOnMouseMoveEvent(parent, e);
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}
		
		public virtual void MouseUp(ref short button, ref short shift, ref float x, ref float y)
		{
			__Grid_MouseUpEvent e = new __Grid_MouseUpEvent(button, shift, x, y);
			parent.RaiseOnMouseUpEvent(parent, e);
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}
		
		public virtual void RowColChange(int row, int col)
		{
			__Grid_RowColChangeEvent e = new __Grid_RowColChangeEvent(row, col);
			parent.RaiseOnRowColChange(parent, e);
		}
		
		public virtual void Scroll()
		{
			parent.RaiseOnScroll(parent, EventArgs.Empty);
		}
		
		public virtual void ColWidthChange(int firstCol, int lastCol)
		{
			__Grid_ColWidthChangeEvent e = new __Grid_ColWidthChangeEvent(firstCol, lastCol);
			parent.RaiseOnColWidthChange(parent, e);
		}
		
		public virtual void RowHeightChange(int firstRow, int lastRow)
		{
			__Grid_RowHeightChangeEvent e = new __Grid_RowHeightChangeEvent(firstRow, lastRow);
			parent.RaiseOnRowHeightChange(parent, e);
		}
		
		public virtual void HyperLinkClick(int row, int col, ref string url, ref bool changed)
		{
			__Grid_HyperLinkClickEvent e = new __Grid_HyperLinkClickEvent(row, col, url, changed);
			parent.RaiseOnHyperLinkClick(parent, e);
			url = e.url;
			changed = e.changed;
		}
		
		public virtual void HyperLinkClickVBS(int row, int col, ref object url, ref object changed)
		{
			__Grid_HyperLinkClickVBSEvent e = new __Grid_HyperLinkClickVBSEvent(row, col, url, changed);
			parent.RaiseOnHyperLinkClickVBS(parent, e);
			url = e.url;
			changed = e.changed;
		}
	}
}
