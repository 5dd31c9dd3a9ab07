<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMail_Get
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDMail_Get))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ckbSelect = New System.Windows.Forms.CheckBox
        Me.dgSpxx = New System.Windows.Forms.DataGridView
        Me.DsDmail2 = New libUser.dsDmail
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CZIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVFROMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVTODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CRDATEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ENDDATEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DTYPEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DMEMODataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnHelp)
        Me.GroupBox2.Controls.Add(Me.btnDown)
        Me.GroupBox2.Controls.Add(Me.btnDel)
        Me.GroupBox2.Controls.Add(Me.btnExit)
        Me.GroupBox2.Controls.Add(Me.btnSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(576, 56)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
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
        Me.btnHelp.Location = New System.Drawing.Point(536, 11)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 51
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnDown
        '
        Me.btnDown.BackgroundImage = My.Resources.Resources.btnDown32
        Me.btnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDown.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnDown", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnDown.FlatAppearance.BorderSize = 0
        Me.btnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDown.Location = New System.Drawing.Point(124, 11)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(85, 39)
        Me.btnDown.TabIndex = 0
        Me.btnDown.Text = My.MySettings.Default.btnDown
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDel
        '
        Me.btnDel.BackgroundImage = My.Resources.Resources.btnDel32
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnDel", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnDel.FlatAppearance.BorderSize = 0
        Me.btnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDel.Location = New System.Drawing.Point(220, 11)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(85, 39)
        Me.btnDel.TabIndex = 5
        Me.btnDel.Text = My.MySettings.Default.btnDel
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose32
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(320, 11)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(85, 39)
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
        Me.btnSearch.Location = New System.Drawing.Point(28, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(85, 39)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = My.MySettings.Default.btnQuery
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblHelp, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 404)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(600, 22)
        Me.StatusStrip1.TabIndex = 12
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblHelp
        '
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(383, 17)
        Me.lblHelp.Spring = True
        Me.lblHelp.Text = "帮助"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'ckbSelect
        '
        Me.ckbSelect.AutoSize = True
        Me.ckbSelect.Location = New System.Drawing.Point(12, 74)
        Me.ckbSelect.Name = "ckbSelect"
        Me.ckbSelect.Size = New System.Drawing.Size(48, 16)
        Me.ckbSelect.TabIndex = 46
        Me.ckbSelect.Text = "全选"
        Me.ckbSelect.UseVisualStyleBackColor = True
        '
        'dgSpxx
        '
        Me.dgSpxx.AllowUserToAddRows = False
        Me.dgSpxx.AllowUserToDeleteRows = False
        Me.dgSpxx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgSpxx.AutoGenerateColumns = False
        Me.dgSpxx.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSpxx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelect, Me.CZIDDataGridViewTextBoxColumn, Me.VVFROMDataGridViewTextBoxColumn, Me.VVTODataGridViewTextBoxColumn, Me.CRDATEDataGridViewTextBoxColumn, Me.ENDDATEDataGridViewTextBoxColumn, Me.DTYPEDataGridViewTextBoxColumn, Me.DMEMODataGridViewTextBoxColumn})
        Me.dgSpxx.DataMember = "DMAIL"
        Me.dgSpxx.DataSource = Me.DsDmail2
        Me.dgSpxx.Location = New System.Drawing.Point(12, 96)
        Me.dgSpxx.MultiSelect = False
        Me.dgSpxx.Name = "dgSpxx"
        Me.dgSpxx.RowTemplate.Height = 23
        Me.dgSpxx.ShowEditingIcon = False
        Me.dgSpxx.ShowRowErrors = False
        Me.dgSpxx.Size = New System.Drawing.Size(576, 295)
        Me.dgSpxx.TabIndex = 11
        '
        'DsDmail2
        '
        Me.DsDmail2.DataSetName = "dsDmail"
        Me.DsDmail2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'colSelect
        '
        Me.colSelect.DataPropertyName = "IsSelected"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle1.NullValue = False
        Me.colSelect.DefaultCellStyle = DataGridViewCellStyle1
        Me.colSelect.FalseValue = "False"
        Me.colSelect.HeaderText = "选择"
        Me.colSelect.IndeterminateValue = "0"
        Me.colSelect.Name = "colSelect"
        Me.colSelect.TrueValue = "True"
        Me.colSelect.Width = 35
        '
        'CZIDDataGridViewTextBoxColumn
        '
        Me.CZIDDataGridViewTextBoxColumn.DataPropertyName = "CZID"
        Me.CZIDDataGridViewTextBoxColumn.FillWeight = 5.0!
        Me.CZIDDataGridViewTextBoxColumn.HeaderText = "CZID"
        Me.CZIDDataGridViewTextBoxColumn.Name = "CZIDDataGridViewTextBoxColumn"
        Me.CZIDDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CZIDDataGridViewTextBoxColumn.Visible = False
        Me.CZIDDataGridViewTextBoxColumn.Width = 5
        '
        'VVFROMDataGridViewTextBoxColumn
        '
        Me.VVFROMDataGridViewTextBoxColumn.DataPropertyName = "VVFROM"
        Me.VVFROMDataGridViewTextBoxColumn.HeaderText = "发送方"
        Me.VVFROMDataGridViewTextBoxColumn.Name = "VVFROMDataGridViewTextBoxColumn"
        '
        'VVTODataGridViewTextBoxColumn
        '
        Me.VVTODataGridViewTextBoxColumn.DataPropertyName = "VVTO"
        Me.VVTODataGridViewTextBoxColumn.HeaderText = "接收方"
        Me.VVTODataGridViewTextBoxColumn.Name = "VVTODataGridViewTextBoxColumn"
        '
        'CRDATEDataGridViewTextBoxColumn
        '
        Me.CRDATEDataGridViewTextBoxColumn.DataPropertyName = "CRDATE"
        Me.CRDATEDataGridViewTextBoxColumn.HeaderText = "发送日期"
        Me.CRDATEDataGridViewTextBoxColumn.Name = "CRDATEDataGridViewTextBoxColumn"
        '
        'ENDDATEDataGridViewTextBoxColumn
        '
        Me.ENDDATEDataGridViewTextBoxColumn.DataPropertyName = "ENDDATE"
        Me.ENDDATEDataGridViewTextBoxColumn.HeaderText = "有效期限"
        Me.ENDDATEDataGridViewTextBoxColumn.Name = "ENDDATEDataGridViewTextBoxColumn"
        '
        'DTYPEDataGridViewTextBoxColumn
        '
        Me.DTYPEDataGridViewTextBoxColumn.DataPropertyName = "DTYPE"
        Me.DTYPEDataGridViewTextBoxColumn.HeaderText = "DTYPE"
        Me.DTYPEDataGridViewTextBoxColumn.Name = "DTYPEDataGridViewTextBoxColumn"
        Me.DTYPEDataGridViewTextBoxColumn.Visible = False
        '
        'DMEMODataGridViewTextBoxColumn
        '
        Me.DMEMODataGridViewTextBoxColumn.DataPropertyName = "DMEMO"
        Me.DMEMODataGridViewTextBoxColumn.HeaderText = "备注"
        Me.DMEMODataGridViewTextBoxColumn.Name = "DMEMODataGridViewTextBoxColumn"
        '
        'frmDMail_Get
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 426)
        Me.Controls.Add(Me.ckbSelect)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.dgSpxx)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDMail_Get"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "接收数据"
        Me.GroupBox2.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dgSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ckbSelect As System.Windows.Forms.CheckBox
    Friend WithEvents DsDmail2 As libUser.dsDmail
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CZIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVFROMDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVTODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CRDATEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ENDDATEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DTYPEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DMEMODataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
