<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHY_JFDH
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHY_JFDH))
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsHyxx1 = New libSpxx.dsHyxx
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.txtIdCard = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAddr = New System.Windows.Forms.TextBox
        Me.btnFind = New System.Windows.Forms.Button
        Me.cbkEnable = New System.Windows.Forms.CheckBox
        Me.cbxCardType = New System.Windows.Forms.ComboBox
        Me.txtMemo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCard = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.txtOldXfjf = New System.Windows.Forms.TextBox
        Me.txtUsername = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCZID = New System.Windows.Forms.TextBox
        Me.txtXfMemo = New System.Windows.Forms.TextBox
        Me.txtXfjf = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgvHis = New System.Windows.Forms.DataGridView
        Me.HYIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.USEDSCOREDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MEMOINFODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CZYDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CRDATEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsHyjf1 = New libSpxx.dsHyjf
        Me.btnHelp = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(199, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "有效期限"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "ENDDATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "d"))
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(258, 155)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(136, 21)
        Me.TextBox2.TabIndex = 1
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "HYXX"
        Me.BindingSource1.DataSource = Me.DsHyxx1
        '
        'DsHyxx1
        '
        Me.DsHyxx1.DataSetName = "dsHyxx"
        Me.DsHyxx1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "STARTDATE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "d"))
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(85, 155)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(108, 21)
        Me.TextBox1.TabIndex = 1
        '
        'txtIdCard
        '
        Me.txtIdCard.BackColor = System.Drawing.SystemColors.Info
        Me.txtIdCard.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "IDCARD", True))
        Me.txtIdCard.Enabled = False
        Me.txtIdCard.Location = New System.Drawing.Point(84, 101)
        Me.txtIdCard.Name = "txtIdCard"
        Me.txtIdCard.Size = New System.Drawing.Size(310, 21)
        Me.txtIdCard.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 191)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "备注"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "加入日期"
        '
        'txtAddr
        '
        Me.txtAddr.BackColor = System.Drawing.SystemColors.Info
        Me.txtAddr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "ADDR", True))
        Me.txtAddr.Enabled = False
        Me.txtAddr.Location = New System.Drawing.Point(84, 128)
        Me.txtAddr.Name = "txtAddr"
        Me.txtAddr.Size = New System.Drawing.Size(496, 21)
        Me.txtAddr.TabIndex = 1
        '
        'btnFind
        '
        Me.btnFind.Image = My.Resources.Resources.btnPreview16
        Me.btnFind.Location = New System.Drawing.Point(291, 10)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(24, 23)
        Me.btnFind.TabIndex = 8
        '
        'cbkEnable
        '
        Me.cbkEnable.AutoSize = True
        Me.cbkEnable.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.BindingSource1, "USESTATE", True))
        Me.cbkEnable.Enabled = False
        Me.cbkEnable.Location = New System.Drawing.Point(84, 209)
        Me.cbkEnable.Name = "cbkEnable"
        Me.cbkEnable.Size = New System.Drawing.Size(72, 16)
        Me.cbkEnable.TabIndex = 4
        Me.cbkEnable.Text = "是否有效"
        Me.cbkEnable.UseVisualStyleBackColor = True
        '
        'cbxCardType
        '
        Me.cbxCardType.BackColor = System.Drawing.SystemColors.Info
        Me.cbxCardType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "CARDTYPE", True))
        Me.cbxCardType.Enabled = False
        Me.cbxCardType.FormattingEnabled = True
        Me.cbxCardType.Items.AddRange(New Object() {"积分卡"})
        Me.cbxCardType.Location = New System.Drawing.Point(84, 47)
        Me.cbxCardType.Name = "cbxCardType"
        Me.cbxCardType.Size = New System.Drawing.Size(109, 20)
        Me.cbxCardType.TabIndex = 2
        Me.cbxCardType.Text = "积分卡"
        '
        'txtMemo
        '
        Me.txtMemo.BackColor = System.Drawing.SystemColors.Info
        Me.txtMemo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "MEMOINFO", True))
        Me.txtMemo.Enabled = False
        Me.txtMemo.Location = New System.Drawing.Point(84, 182)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(496, 21)
        Me.txtMemo.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "联系地址"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(397, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "已消费"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "卡类型"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(217, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "积分"
        '
        'txtCard
        '
        Me.txtCard.Location = New System.Drawing.Point(132, 12)
        Me.txtCard.Name = "txtCard"
        Me.txtCard.Size = New System.Drawing.Size(154, 21)
        Me.txtCard.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cbkEnable)
        Me.GroupBox1.Controls.Add(Me.cbxCardType)
        Me.GroupBox1.Controls.Add(Me.txtMemo)
        Me.GroupBox1.Controls.Add(Me.txtAddr)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.txtIdCard)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtTel)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.txtOldXfjf)
        Me.GroupBox1.Controls.Add(Me.txtUsername)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 106)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(675, 323)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "会员信息"
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.SystemColors.Info
        Me.txtTel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "MOBILE", True))
        Me.txtTel.Enabled = False
        Me.txtTel.Location = New System.Drawing.Point(84, 74)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(496, 21)
        Me.txtTel.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "身份证"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "联系电话"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "USEDSCORE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "C2"))
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(444, 46)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(136, 21)
        Me.TextBox4.TabIndex = 1
        '
        'txtOldXfjf
        '
        Me.txtOldXfjf.BackColor = System.Drawing.SystemColors.Info
        Me.txtOldXfjf.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "SCORE", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "N2"))
        Me.txtOldXfjf.Enabled = False
        Me.txtOldXfjf.Location = New System.Drawing.Point(258, 46)
        Me.txtOldXfjf.Name = "txtOldXfjf"
        Me.txtOldXfjf.Size = New System.Drawing.Size(108, 21)
        Me.txtOldXfjf.TabIndex = 1
        '
        'txtUsername
        '
        Me.txtUsername.BackColor = System.Drawing.SystemColors.Info
        Me.txtUsername.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "NAME", True))
        Me.txtUsername.Enabled = False
        Me.txtUsername.Location = New System.Drawing.Point(84, 20)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(154, 21)
        Me.txtUsername.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "姓名"
        '
        'txtCZID
        '
        Me.txtCZID.BackColor = System.Drawing.SystemColors.Info
        Me.txtCZID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.BindingSource1, "CZID", True))
        Me.txtCZID.Enabled = False
        Me.txtCZID.Location = New System.Drawing.Point(382, 10)
        Me.txtCZID.Name = "txtCZID"
        Me.txtCZID.Size = New System.Drawing.Size(203, 21)
        Me.txtCZID.TabIndex = 1
        Me.txtCZID.Visible = False
        '
        'txtXfMemo
        '
        Me.txtXfMemo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtXfMemo.Location = New System.Drawing.Point(132, 66)
        Me.txtXfMemo.Name = "txtXfMemo"
        Me.txtXfMemo.Size = New System.Drawing.Size(453, 21)
        Me.txtXfMemo.TabIndex = 2
        '
        'txtXfjf
        '
        Me.txtXfjf.Location = New System.Drawing.Point(132, 39)
        Me.txtXfjf.Name = "txtXfjf"
        Me.txtXfjf.Size = New System.Drawing.Size(154, 21)
        Me.txtXfjf.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "请输入备注信息"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(19, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "请输入本次消费积分"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "请输入会员卡号"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblHelp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 542)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(721, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblHelp
        '
        Me.lblHelp.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.lblHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblHelp.DoubleClickEnabled = True
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.lblHelp.Size = New System.Drawing.Size(706, 17)
        Me.lblHelp.Spring = True
        Me.lblHelp.Text = "帮助"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnHelp)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnExit)
        Me.GroupBox2.Controls.Add(Me.btnSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(697, 61)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = My.Resources.Resources.btnSave32
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(192, 11)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 39)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = My.MySettings.Default.btnSave
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose32
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(345, 11)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(84, 39)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImage = My.Resources.Resources.btnSearch32
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSearch.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnQuery", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Location = New System.Drawing.Point(50, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(88, 39)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = My.MySettings.Default.btnQuery
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tcMain
        '
        Me.tcMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcMain.Controls.Add(Me.TabPage1)
        Me.tcMain.Controls.Add(Me.TabPage2)
        Me.tcMain.Location = New System.Drawing.Point(13, 79)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(696, 460)
        Me.tcMain.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnFind)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.txtCard)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtCZID)
        Me.TabPage1.Controls.Add(Me.txtXfjf)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtXfMemo)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(688, 435)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "积分兑换"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgvHis)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(688, 435)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "消费明细"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgvHis
        '
        Me.dgvHis.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dgvHis.AllowUserToAddRows = False
        Me.dgvHis.AllowUserToDeleteRows = False
        Me.dgvHis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHis.AutoGenerateColumns = False
        Me.dgvHis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHis.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HYIDDataGridViewTextBoxColumn, Me.USEDSCOREDataGridViewTextBoxColumn, Me.MEMOINFODataGridViewTextBoxColumn, Me.CZYDataGridViewTextBoxColumn, Me.CRDATEDataGridViewTextBoxColumn})
        Me.dgvHis.DataSource = Me.BindingSource2
        Me.dgvHis.Location = New System.Drawing.Point(7, 6)
        Me.dgvHis.Name = "dgvHis"
        Me.dgvHis.ReadOnly = True
        Me.dgvHis.RowTemplate.Height = 23
        Me.dgvHis.Size = New System.Drawing.Size(675, 423)
        Me.dgvHis.TabIndex = 0
        '
        'HYIDDataGridViewTextBoxColumn
        '
        Me.HYIDDataGridViewTextBoxColumn.DataPropertyName = "HYID"
        Me.HYIDDataGridViewTextBoxColumn.HeaderText = "会员卡号"
        Me.HYIDDataGridViewTextBoxColumn.Name = "HYIDDataGridViewTextBoxColumn"
        Me.HYIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'USEDSCOREDataGridViewTextBoxColumn
        '
        Me.USEDSCOREDataGridViewTextBoxColumn.DataPropertyName = "USEDSCORE"
        Me.USEDSCOREDataGridViewTextBoxColumn.HeaderText = "消费积分"
        Me.USEDSCOREDataGridViewTextBoxColumn.Name = "USEDSCOREDataGridViewTextBoxColumn"
        Me.USEDSCOREDataGridViewTextBoxColumn.ReadOnly = True
        '
        'MEMOINFODataGridViewTextBoxColumn
        '
        Me.MEMOINFODataGridViewTextBoxColumn.DataPropertyName = "MEMOINFO"
        Me.MEMOINFODataGridViewTextBoxColumn.HeaderText = "备注信息"
        Me.MEMOINFODataGridViewTextBoxColumn.Name = "MEMOINFODataGridViewTextBoxColumn"
        Me.MEMOINFODataGridViewTextBoxColumn.ReadOnly = True
        Me.MEMOINFODataGridViewTextBoxColumn.Width = 300
        '
        'CZYDataGridViewTextBoxColumn
        '
        Me.CZYDataGridViewTextBoxColumn.DataPropertyName = "CZY"
        Me.CZYDataGridViewTextBoxColumn.HeaderText = "操作员"
        Me.CZYDataGridViewTextBoxColumn.Name = "CZYDataGridViewTextBoxColumn"
        Me.CZYDataGridViewTextBoxColumn.ReadOnly = True
        Me.CZYDataGridViewTextBoxColumn.Width = 80
        '
        'CRDATEDataGridViewTextBoxColumn
        '
        Me.CRDATEDataGridViewTextBoxColumn.DataPropertyName = "CRDATE"
        Me.CRDATEDataGridViewTextBoxColumn.HeaderText = "操作时间"
        Me.CRDATEDataGridViewTextBoxColumn.Name = "CRDATEDataGridViewTextBoxColumn"
        Me.CRDATEDataGridViewTextBoxColumn.ReadOnly = True
        Me.CRDATEDataGridViewTextBoxColumn.Width = 120
        '
        'BindingSource2
        '
        Me.BindingSource2.DataMember = "HYJF"
        Me.BindingSource2.DataSource = Me.DsHyjf1
        '
        'DsHyjf1
        '
        Me.DsHyjf1.DataSetName = "dsHyjf"
        Me.DsHyjf1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.AutoEllipsis = True
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.BackgroundImage = My.Resources.Resources.btnHelp32
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ForeColor = System.Drawing.Color.Transparent
        Me.btnHelp.Location = New System.Drawing.Point(657, 11)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 53
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'frmHY_JFDH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 564)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmHY_JFDH"
        Me.Text = "会员积分兑换"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.tcMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents DsHyxx1 As libSpxx.dsHyxx
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtIdCard As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAddr As System.Windows.Forms.TextBox
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents cbkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents cbxCardType As System.Windows.Forms.ComboBox
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCard As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCZID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOldXfjf As System.Windows.Forms.TextBox
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtXfjf As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtXfMemo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DsHyjf1 As libSpxx.dsHyjf
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgvHis As System.Windows.Forms.DataGridView
    Friend WithEvents BindingSource2 As System.Windows.Forms.BindingSource
    Friend WithEvents HYIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents USEDSCOREDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MEMOINFODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CZYDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CRDATEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
