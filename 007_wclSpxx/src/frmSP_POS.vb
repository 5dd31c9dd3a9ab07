' Declares the controls and state of a Windows Forms sales window: a menu strip, buttons, tab
' pages holding a tree, list and web browsers, a DataGrid styled for sale lines, a status bar with
' panels, a timer, and private fields for the bill in progress. The controls are declared
' WithEvents, so any method whose Handles clause names one of these fields is bound to that
' field's events. The sale fields hold counts, a Decimal total, a state flag, and typed rows of
' the dsSpxs dataset. Together these describe the current sale.
Imports libGSpxx.Gspxx
Imports libSpxx.dbSpxx
Imports PCLASS_B001.pub
Imports System.Drawing.Printing

Partial Public Class frmSP_POS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these menu items are WithEvents fields, assigning a different object to one moves
    ''' every Handles-bound handler from the old item to the new one, and assigning Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 销售ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 付款ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 挂单ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 解挂ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全清ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 编辑ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数量ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改价格ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改折扣ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 我的疑问ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改密码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 消费记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 购买序列号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 访问网站ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出系统ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 隐藏菜单ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 转到上一条商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 转到下一条商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblHYCARD As System.Windows.Forms.Label
    Friend WithEvents 会员YToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dtpSale As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tsInfo As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbMailCount As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents pnlR1T1 As System.Windows.Forms.Panel
    Friend WithEvents tsbTlkCount As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmsVV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查看资料VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is a plain Integer with no events. It is 0 until some code assigns it, so any layout
    ''' that relies on it must set it first.
    ''' </summary>
    Private iPanalHelpWidth As Integer
    Friend WithEvents SdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 发送信息MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageListLarge As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tpHelp As System.Windows.Forms.TabPage
    Friend WithEvents tpVV As System.Windows.Forms.TabPage
    Friend WithEvents tpAdsense As System.Windows.Forms.TabPage
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tspVV As System.Windows.Forms.ToolStrip
    Friend WithEvents tvVVInfo As System.Windows.Forms.TreeView
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents tspAddCo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tcHelp As System.Windows.Forms.TabControl
    Friend WithEvents tpHelpWord As System.Windows.Forms.TabPage
    Friend WithEvents tpHelpButton As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbLeftMove As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRightMove As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' chCode and chName are ColumnHeader objects. They appear in the ListView only in Details
    ''' view, after they are added to its Columns collection.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents chCode As System.Windows.Forms.ColumnHeader
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnPay As System.Windows.Forms.Button
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents btnHang As System.Windows.Forms.Button
    Friend WithEvents btnModi As System.Windows.Forms.Button
    Friend WithEvents btnSetup As System.Windows.Forms.Button
    Friend WithEvents btnResume As System.Windows.Forms.Button
    Friend WithEvents btnNum As System.Windows.Forms.Button
    Friend WithEvents btnCount As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnDelAll As System.Windows.Forms.Button
    Friend WithEvents btnVip As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents spcInput As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' This is the older DataGrid control, not a DataGridView. Its visible columns come from a
    ''' DataGridTableStyle such as dgtsMain, and a style applies only when its MappingName matches
    ''' the name of the bound table.
    ''' </summary>
    Friend WithEvents dgMain As System.Windows.Forms.DataGrid
    Friend WithEvents pnlWeb As System.Windows.Forms.Panel
    Friend WithEvents gbxInput As System.Windows.Forms.GroupBox
    Friend WithEvents txtSl As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblJe As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSpbm As System.Windows.Forms.TextBox
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    ''' <summary>
    ''' These DataGridTextBoxColumn fields only take effect through a table style's
    ''' GridColumnStyles. A column is shown only if its MappingName matches a column of the bound
    ''' table; otherwise the grid ignores it.
    ''' </summary>
    Friend WithEvents dgtsMain As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents colJe As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colSl As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colZhdj As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colDzl As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colYdj As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colSpmc As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colNo As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents scMain As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' This is a typed DataSet instance. The POS销售商品Row and POS销售单Row fields below are row types
    ''' from the same dsSpxs class, so they expose its columns as typed properties.
    ''' </summary>
    Friend WithEvents DsSpxs1 As libSpxx.dsSpxs
    Friend WithEvents colID As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colPrice As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colCount As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colPer As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colTotal As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents colSptm As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' These StatusBarPanel fields belong to the older StatusBar control sbMain. A StatusBar draws
    ''' its panels only while ShowPanels is True; otherwise it shows just its single Text.
    ''' </summary>
    Friend WithEvents sbpProduct As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpServer As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpNet As System.Windows.Forms.StatusBarPanel
    Friend WithEvents tlpMain As System.Windows.Forms.TableLayoutPanel

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblPosName As System.Windows.Forms.Label
    Friend WithEvents lblDh As System.Windows.Forms.Label
    Friend WithEvents lblCzid As System.Windows.Forms.Label
    Friend WithEvents sbpName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpHelp As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbMain As System.Windows.Forms.StatusBar
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread. Its handlers may therefore update the
    ''' labels and status panels directly, but a slow handler blocks the window while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblOper As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' iSpCount and iSalesCount start at 0, and bSaleState starts at False. Code that reads them
    ''' before a sale begins sees an empty, inactive bill.
    ''' </summary>
    Private iSpCount As Integer             '商品条数
    ''' <summary>
    ''' Decimal keeps money exact in base ten. Summing 0.10 three times gives exactly 0.30 here,
    ''' where Double would give 0.30000000000000004.
    ''' </summary>
    Private dSpSum As Decimal               '商品总金额
    Private bSaleState As Boolean                '销售状态
    ''' <summary>
    ''' Both row fields are Nothing until assigned. Reading a column through either one before a row
    ''' is attached raises a NullReferenceException.
    ''' </summary>
    Private rowSpxs_d As libSpxx.dsSpxs.POS销售商品Row  '销售商品-行
    Private rowSpxs_t As libSpxx.dsSpxs.POS销售单Row    '销售单-行
    Private iSalesCount As Integer           '总销售单数量
    Private iCurSalesCount As Integer        '当前销售单号
    ''' <summary>
    ''' This is an Integer, so any amount added to it per transaction is whole.
    ''' </summary>
    Private iVVGolds As Integer              '完成一次交易，增加的金币
    ''' <summary>
    ''' As a Public field, sBiz can be set or replaced from outside the form at any time. It stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Public sBiz As bizSpxx.pub.clsTBizSpxx
    ''' <summary>
    ''' Unlike sBiz, sPrint is private, so only code inside frmSP_POS can create or swap it.
    ''' </summary>
    Private sPrint As PCLASS_B001.pub.clsTPosPrint
End Class
