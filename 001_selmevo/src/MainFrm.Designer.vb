<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.档案DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.配件档案ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.业务BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.配件采购CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.采购退货ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.材料自用ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.统计SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.库存CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.财务ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.采购排行榜ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.美容项目排行榜ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.项目统计ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.项目清单ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.系统XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数据库路径ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolAdd = New System.Windows.Forms.ToolStripButton()
        Me.ToolEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolDel = New System.Windows.Forms.ToolStripButton()
        Me.ToolFind = New System.Windows.Forms.ToolStripButton()
        Me.ToolPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Tools1 = New selmevo.ToolLinks()
        Me.Tools2 = New selmevo.ToolLinks()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.档案DToolStripMenuItem, Me.业务BToolStripMenuItem, Me.统计SToolStripMenuItem, Me.系统XToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '档案DToolStripMenuItem
        '
        Me.档案DToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.配件档案ToolStripMenuItem, Me.ToolStripMenuItem9, Me.ToolStripMenuItem13})
        Me.档案DToolStripMenuItem.Name = "档案DToolStripMenuItem"
        Me.档案DToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.档案DToolStripMenuItem.Text = "档案(&D)"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem10.Text = "员工档案"
        '
        '配件档案ToolStripMenuItem
        '
        Me.配件档案ToolStripMenuItem.Name = "配件档案ToolStripMenuItem"
        Me.配件档案ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.配件档案ToolStripMenuItem.Text = "材料档案"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem9.Text = "项目档案"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem13.Text = "会员档案"
        '
        '业务BToolStripMenuItem
        '
        Me.业务BToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.配件采购CToolStripMenuItem, Me.采购退货ToolStripMenuItem, Me.ToolStripMenuItem3, Me.材料自用ToolStripMenuItem, Me.ToolStripMenuItem11})
        Me.业务BToolStripMenuItem.Name = "业务BToolStripMenuItem"
        Me.业务BToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.业务BToolStripMenuItem.Text = "业务(&B)"
        '
        '配件采购CToolStripMenuItem
        '
        Me.配件采购CToolStripMenuItem.Name = "配件采购CToolStripMenuItem"
        Me.配件采购CToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.配件采购CToolStripMenuItem.Text = "采购"
        '
        '采购退货ToolStripMenuItem
        '
        Me.采购退货ToolStripMenuItem.Name = "采购退货ToolStripMenuItem"
        Me.采购退货ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.采购退货ToolStripMenuItem.Text = "采购退货"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem3.Text = "零售"
        '
        '材料自用ToolStripMenuItem
        '
        Me.材料自用ToolStripMenuItem.Name = "材料自用ToolStripMenuItem"
        Me.材料自用ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.材料自用ToolStripMenuItem.Text = "材料自用"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem11.Text = "美容记录"
        '
        '统计SToolStripMenuItem
        '
        Me.统计SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.库存CToolStripMenuItem, Me.财务ToolStripMenuItem, Me.采购排行榜ToolStripMenuItem, Me.美容项目排行榜ToolStripMenuItem, Me.项目统计ToolStripMenuItem, Me.项目清单ToolStripMenuItem})
        Me.统计SToolStripMenuItem.Name = "统计SToolStripMenuItem"
        Me.统计SToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.统计SToolStripMenuItem.Text = "统计(&S)"
        '
        '库存CToolStripMenuItem
        '
        Me.库存CToolStripMenuItem.Name = "库存CToolStripMenuItem"
        Me.库存CToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.库存CToolStripMenuItem.Text = "库存统计"
        '
        '财务ToolStripMenuItem
        '
        Me.财务ToolStripMenuItem.Name = "财务ToolStripMenuItem"
        Me.财务ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.财务ToolStripMenuItem.Text = "财务统计"
        '
        '采购排行榜ToolStripMenuItem
        '
        Me.采购排行榜ToolStripMenuItem.Name = "采购排行榜ToolStripMenuItem"
        Me.采购排行榜ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.采购排行榜ToolStripMenuItem.Text = "采购排行榜"
        '
        '美容项目排行榜ToolStripMenuItem
        '
        Me.美容项目排行榜ToolStripMenuItem.Name = "美容项目排行榜ToolStripMenuItem"
        Me.美容项目排行榜ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.美容项目排行榜ToolStripMenuItem.Text = "美容项目排行榜"
        '
        '项目统计ToolStripMenuItem
        '
        Me.项目统计ToolStripMenuItem.Name = "项目统计ToolStripMenuItem"
        Me.项目统计ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.项目统计ToolStripMenuItem.Text = "美容记录项目统计"
        '
        '项目清单ToolStripMenuItem
        '
        Me.项目清单ToolStripMenuItem.Name = "项目清单ToolStripMenuItem"
        Me.项目清单ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.项目清单ToolStripMenuItem.Text = "美容记录项目清单"
        '
        '系统XToolStripMenuItem
        '
        Me.系统XToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.数据库路径ToolStripMenuItem, Me.退出ToolStripMenuItem})
        Me.系统XToolStripMenuItem.Name = "系统XToolStripMenuItem"
        Me.系统XToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.系统XToolStripMenuItem.Text = "系统(&X)"
        '
        '数据库路径ToolStripMenuItem
        '
        Me.数据库路径ToolStripMenuItem.Name = "数据库路径ToolStripMenuItem"
        Me.数据库路径ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.数据库路径ToolStripMenuItem.Text = "数据库路径设置"
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.退出ToolStripMenuItem.Text = "退出"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolAdd, Me.ToolEdit, Me.ToolDel, Me.ToolFind, Me.ToolStripSeparator1, Me.ToolPrint})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(792, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolAdd
        '
        Me.ToolAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolAdd.Enabled = False
        Me.ToolAdd.Image = CType(resources.GetObject("ToolAdd.Image"), System.Drawing.Image)
        Me.ToolAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolAdd.Name = "ToolAdd"
        Me.ToolAdd.Size = New System.Drawing.Size(49, 22)
        Me.ToolAdd.Text = "添加"
        '
        'ToolEdit
        '
        Me.ToolEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolEdit.Enabled = False
        Me.ToolEdit.Image = CType(resources.GetObject("ToolEdit.Image"), System.Drawing.Image)
        Me.ToolEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolEdit.Name = "ToolEdit"
        Me.ToolEdit.Size = New System.Drawing.Size(49, 22)
        Me.ToolEdit.Text = "修改"
        '
        'ToolDel
        '
        Me.ToolDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolDel.Enabled = False
        Me.ToolDel.Image = CType(resources.GetObject("ToolDel.Image"), System.Drawing.Image)
        Me.ToolDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolDel.Name = "ToolDel"
        Me.ToolDel.Size = New System.Drawing.Size(49, 22)
        Me.ToolDel.Text = "删除"
        '
        'ToolFind
        '
        Me.ToolFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolFind.Enabled = False
        Me.ToolFind.Image = CType(resources.GetObject("ToolFind.Image"), System.Drawing.Image)
        Me.ToolFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolFind.Name = "ToolFind"
        Me.ToolFind.Size = New System.Drawing.Size(49, 22)
        Me.ToolFind.Text = "查找"
        '
        'ToolPrint
        '
        Me.ToolPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolPrint.Enabled = False
        Me.ToolPrint.Image = CType(resources.GetObject("ToolPrint.Image"), System.Drawing.Image)
        Me.ToolPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolPrint.Name = "ToolPrint"
        Me.ToolPrint.Size = New System.Drawing.Size(49, 22)
        Me.ToolPrint.Text = "打印"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Tools2)
        Me.Panel1.Controls.Add(Me.Tools1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 49)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(120, 517)
        Me.Panel1.TabIndex = 2
        '
        'Tools1
        '
        Me.Tools1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Tools1.Location = New System.Drawing.Point(0, 0)
        Me.Tools1.Name = "Tools1"
        Me.Tools1.Size = New System.Drawing.Size(118, 130)
        Me.Tools1.TabIndex = 0
        Me.Tools1.Title = "操作"
        '
        'Tools2
        '
        Me.Tools2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Tools2.Location = New System.Drawing.Point(0, 130)
        Me.Tools2.Name = "Tools2"
        Me.Tools2.Size = New System.Drawing.Size(118, 60)
        Me.Tools2.TabIndex = 1
        Me.Tools2.Title = "报表"
        '
        'PrintDocument1
        '
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(600, 500)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainFrm"
        Me.Text = "美容美发管理"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Public WithEvents 档案DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 配件档案ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 业务BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 配件采购CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 采购退货ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 材料自用ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 统计SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 库存CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 财务ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 采购排行榜ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 美容项目排行榜ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 项目统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 项目清单ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 系统XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 数据库路径ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Public WithEvents ToolAdd As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolEdit As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolDel As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolFind As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Tools1 As selmevo.ToolLinks
    Public WithEvents Tools2 As selmevo.ToolLinks
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
