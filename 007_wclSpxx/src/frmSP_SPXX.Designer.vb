<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_SPXX
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents ckbHyNotjf As System.Windows.Forms.CheckBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtKcxx As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btnFindSptm As System.Windows.Forms.Button
    Friend WithEvents txtSptm As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxSplb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSpmc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents cbxSpys As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSpdw As System.Windows.Forms.ComboBox
    Friend WithEvents txtCksj As System.Windows.Forms.TextBox
    Friend WithEvents txtSccs As System.Windows.Forms.TextBox
    Friend WithEvents txtSpgg As System.Windows.Forms.TextBox
    Friend WithEvents txtSpjm As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents colSPJM As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSPMC As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSPTM As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnFind_Lb As System.Windows.Forms.Button
    Friend WithEvents btnFind_Dw As System.Windows.Forms.Button
    Friend WithEvents btnFind_Ys As System.Windows.Forms.Button
    Friend WithEvents gbxSpxx As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSP_SPXX))
        Me.gbxSpxx = New System.Windows.Forms.GroupBox()
        Me.ckbHyNotjf = New System.Windows.Forms.CheckBox()
        Me.txtSptm = New System.Windows.Forms.MaskedTextBox()
        Me.btnFindSptm = New System.Windows.Forms.Button()
        Me.btnFind_Ys = New System.Windows.Forms.Button()
        Me.btnFind_Dw = New System.Windows.Forms.Button()
        Me.btnFind_Lb = New System.Windows.Forms.Button()
        Me.txtSpjm = New System.Windows.Forms.TextBox()
        Me.cbxSplb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbxSpys = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSpmc = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSpgg = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtKcxx = New System.Windows.Forms.TextBox()
        Me.txtCksj = New System.Windows.Forms.TextBox()
        Me.cbxSpdw = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSccs = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.colSPTM = New System.Windows.Forms.ColumnHeader()
        Me.colSPMC = New System.Windows.Forms.ColumnHeader()
        Me.colSPJM = New System.Windows.Forms.ColumnHeader()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.gbxSpxx.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxSpxx
        '
        Me.gbxSpxx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxSpxx.Controls.Add(Me.ckbHyNotjf)
        Me.gbxSpxx.Controls.Add(Me.txtSptm)
        Me.gbxSpxx.Controls.Add(Me.btnFindSptm)
        Me.gbxSpxx.Controls.Add(Me.btnFind_Ys)
        Me.gbxSpxx.Controls.Add(Me.btnFind_Dw)
        Me.gbxSpxx.Controls.Add(Me.btnFind_Lb)
        Me.gbxSpxx.Controls.Add(Me.txtSpjm)
        Me.gbxSpxx.Controls.Add(Me.cbxSplb)
        Me.gbxSpxx.Controls.Add(Me.Label1)
        Me.gbxSpxx.Controls.Add(Me.cbxSpys)
        Me.gbxSpxx.Controls.Add(Me.Label2)
        Me.gbxSpxx.Controls.Add(Me.txtSpmc)
        Me.gbxSpxx.Controls.Add(Me.Label3)
        Me.gbxSpxx.Controls.Add(Me.Label4)
        Me.gbxSpxx.Controls.Add(Me.txtSpgg)
        Me.gbxSpxx.Controls.Add(Me.Label5)
        Me.gbxSpxx.Controls.Add(Me.Label6)
        Me.gbxSpxx.Controls.Add(Me.txtKcxx)
        Me.gbxSpxx.Controls.Add(Me.txtCksj)
        Me.gbxSpxx.Controls.Add(Me.cbxSpdw)
        Me.gbxSpxx.Controls.Add(Me.Label7)
        Me.gbxSpxx.Controls.Add(Me.Label8)
        Me.gbxSpxx.Controls.Add(Me.txtSccs)
        Me.gbxSpxx.Controls.Add(Me.Label10)
        Me.gbxSpxx.Controls.Add(Me.Label9)
        Me.gbxSpxx.Location = New System.Drawing.Point(12, 70)
        Me.gbxSpxx.Name = "gbxSpxx"
        Me.gbxSpxx.Size = New System.Drawing.Size(216, 383)
        Me.gbxSpxx.TabIndex = 0
        Me.gbxSpxx.TabStop = False
        Me.gbxSpxx.Text = "基本信息"
        '
        'ckbHyNotjf
        '
        Me.ckbHyNotjf.AutoSize = True
        Me.ckbHyNotjf.Location = New System.Drawing.Point(72, 318)
        Me.ckbHyNotjf.Name = "ckbHyNotjf"
        Me.ckbHyNotjf.Size = New System.Drawing.Size(84, 16)
        Me.ckbHyNotjf.TabIndex = 14
        Me.ckbHyNotjf.Text = "不参与积分"
        Me.ckbHyNotjf.UseVisualStyleBackColor = True
        '
        'txtSptm
        '
        Me.txtSptm.AsciiOnly = True
        Me.txtSptm.BeepOnError = True
        Me.txtSptm.Culture = New System.Globalization.CultureInfo("en-US")
        Me.txtSptm.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSptm.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtSptm.Location = New System.Drawing.Point(72, 117)
        Me.txtSptm.Mask = "9999999999999"
        Me.txtSptm.Name = "txtSptm"
        Me.txtSptm.RejectInputOnFirstFailure = True
        Me.txtSptm.Size = New System.Drawing.Size(93, 21)
        Me.txtSptm.TabIndex = 7
        '
        'btnFindSptm
        '
        Me.btnFindSptm.Image = Global.wclSpxx.My.Resources.Resources.btnDrop16
        Me.btnFindSptm.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFindSptm.Location = New System.Drawing.Point(184, 115)
        Me.btnFindSptm.Name = "btnFindSptm"
        Me.btnFindSptm.Size = New System.Drawing.Size(24, 20)
        Me.btnFindSptm.TabIndex = 14
        Me.btnFindSptm.TabStop = False
        '
        'btnFind_Ys
        '
        Me.btnFind_Ys.Image = Global.wclSpxx.My.Resources.Resources.btnDrop16
        Me.btnFind_Ys.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFind_Ys.Location = New System.Drawing.Point(184, 200)
        Me.btnFind_Ys.Name = "btnFind_Ys"
        Me.btnFind_Ys.Size = New System.Drawing.Size(24, 20)
        Me.btnFind_Ys.TabIndex = 13
        Me.btnFind_Ys.TabStop = False
        '
        'btnFind_Dw
        '
        Me.btnFind_Dw.Image = Global.wclSpxx.My.Resources.Resources.btnDrop16
        Me.btnFind_Dw.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFind_Dw.Location = New System.Drawing.Point(184, 176)
        Me.btnFind_Dw.Name = "btnFind_Dw"
        Me.btnFind_Dw.Size = New System.Drawing.Size(24, 20)
        Me.btnFind_Dw.TabIndex = 12
        Me.btnFind_Dw.TabStop = False
        '
        'btnFind_Lb
        '
        Me.btnFind_Lb.Image = Global.wclSpxx.My.Resources.Resources.btnDrop16
        Me.btnFind_Lb.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFind_Lb.Location = New System.Drawing.Point(184, 24)
        Me.btnFind_Lb.Name = "btnFind_Lb"
        Me.btnFind_Lb.Size = New System.Drawing.Size(24, 20)
        Me.btnFind_Lb.TabIndex = 11
        Me.btnFind_Lb.TabStop = False
        '
        'txtSpjm
        '
        Me.txtSpjm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSpjm.Location = New System.Drawing.Point(72, 88)
        Me.txtSpjm.Name = "txtSpjm"
        Me.txtSpjm.ReadOnly = True
        Me.txtSpjm.Size = New System.Drawing.Size(112, 21)
        Me.txtSpjm.TabIndex = 6
        Me.txtSpjm.TabStop = False
        '
        'cbxSplb
        '
        Me.cbxSplb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxSplb.Location = New System.Drawing.Point(72, 24)
        Me.cbxSplb.Name = "cbxSplb"
        Me.cbxSplb.Size = New System.Drawing.Size(112, 20)
        Me.cbxSplb.Sorted = True
        Me.cbxSplb.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "所属类别*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxSpys
        '
        Me.cbxSpys.Location = New System.Drawing.Point(72, 200)
        Me.cbxSpys.Name = "cbxSpys"
        Me.cbxSpys.Size = New System.Drawing.Size(112, 20)
        Me.cbxSpys.Sorted = True
        Me.cbxSpys.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "商品简码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpmc
        '
        Me.txtSpmc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtSpmc.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSpmc.Location = New System.Drawing.Point(72, 56)
        Me.txtSpmc.Name = "txtSpmc"
        Me.txtSpmc.Size = New System.Drawing.Size(112, 21)
        Me.txtSpmc.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "商品名称*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "商品条码*"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpgg
        '
        Me.txtSpgg.Location = New System.Drawing.Point(72, 144)
        Me.txtSpgg.Name = "txtSpgg"
        Me.txtSpgg.Size = New System.Drawing.Size(112, 21)
        Me.txtSpgg.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "规格型号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "单    位"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKcxx
        '
        Me.txtKcxx.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKcxx.Location = New System.Drawing.Point(72, 291)
        Me.txtKcxx.Name = "txtKcxx"
        Me.txtKcxx.Size = New System.Drawing.Size(112, 21)
        Me.txtKcxx.TabIndex = 13
        Me.txtKcxx.WordWrap = False
        '
        'txtCksj
        '
        Me.txtCksj.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtCksj.Location = New System.Drawing.Point(72, 232)
        Me.txtCksj.Name = "txtCksj"
        Me.txtCksj.Size = New System.Drawing.Size(112, 21)
        Me.txtCksj.TabIndex = 11
        Me.txtCksj.Text = "0.00"
        Me.txtCksj.WordWrap = False
        '
        'cbxSpdw
        '
        Me.cbxSpdw.Location = New System.Drawing.Point(72, 176)
        Me.cbxSpdw.Name = "cbxSpdw"
        Me.cbxSpdw.Size = New System.Drawing.Size(112, 20)
        Me.cbxSpdw.Sorted = True
        Me.cbxSpdw.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "颜    色"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "生产厂商"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSccs
        '
        Me.txtSccs.BackColor = System.Drawing.SystemColors.Window
        Me.txtSccs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSccs.Location = New System.Drawing.Point(72, 264)
        Me.txtSccs.Name = "txtSccs"
        Me.txtSccs.Size = New System.Drawing.Size(112, 21)
        Me.txtSccs.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 293)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "库存下限"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 234)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "参考售价*"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colSPTM, Me.colSPMC, Me.colSPJM})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(3, 17)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(369, 363)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 11
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'colSPTM
        '
        Me.colSPTM.Text = "商品条码"
        Me.colSPTM.Width = 120
        '
        'colSPMC
        '
        Me.colSPMC.Text = "商品名称"
        Me.colSPMC.Width = 155
        '
        'colSPJM
        '
        Me.colSPJM.Text = "商品简码"
        Me.colSPJM.Width = 80
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ListView1)
        Me.GroupBox2.Location = New System.Drawing.Point(234, 70)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(375, 383)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "已存商品"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnHelp)
        Me.GroupBox3.Controls.Add(Me.btnExit)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Controls.Add(Me.btnAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(599, 61)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.AutoEllipsis = True
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.BackgroundImage = Global.wclSpxx.My.Resources.Resources.btnHelp32
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ForeColor = System.Drawing.Color.Transparent
        Me.btnHelp.Location = New System.Drawing.Point(559, 11)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 49
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = Global.wclSpxx.My.Resources.Resources.btnClose32
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclSpxx.My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImageKey = "(无)"
        Me.btnExit.Location = New System.Drawing.Point(357, 11)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(96, 44)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = Global.wclSpxx.My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = Global.wclSpxx.My.Resources.Resources.btnSave32
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclSpxx.My.MySettings.Default, "btnSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImageKey = "(无)"
        Me.btnSave.Location = New System.Drawing.Point(245, 11)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 44)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = Global.wclSpxx.My.MySettings.Default.btnSave
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = Global.wclSpxx.My.Resources.Resources.btnAdd32
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclSpxx.My.MySettings.Default, "btnAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.ImageKey = "(无)"
        Me.btnAdd.Location = New System.Drawing.Point(126, 11)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(96, 44)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = Global.wclSpxx.My.MySettings.Default.btnAdd
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblHelp, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 462)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(623, 22)
        Me.StatusStrip1.TabIndex = 10
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblHelp
        '
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(375, 17)
        Me.lblHelp.Spring = True
        Me.lblHelp.Text = "帮助"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'frmSP_SPXX
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(623, 484)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbxSpxx)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSP_SPXX"
        Me.Text = "添加商品"
        Me.gbxSpxx.ResumeLayout(False)
        Me.gbxSpxx.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
