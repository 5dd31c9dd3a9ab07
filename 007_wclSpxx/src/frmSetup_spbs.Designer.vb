<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup_spbs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup_spbs))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSpjm = New System.Windows.Forms.TextBox()
        Me.lblCzid = New System.Windows.Forms.Label()
        Me.txtSptm = New System.Windows.Forms.TextBox()
        Me.txtSpmc = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DsKcxx1 = New libSpxx.dsKcxx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSpdw = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCkjj = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCurKcsl = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSl = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSccs = New System.Windows.Forms.TextBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.操作IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.操作时间DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.原有库存DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.变动原因DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.变动数量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.库存数量DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.预设售价DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.操作员DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(312, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "规格型号"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpjm
        '
        Me.txtSpjm.Enabled = False
        Me.txtSpjm.Location = New System.Drawing.Point(376, 48)
        Me.txtSpjm.Name = "txtSpjm"
        Me.txtSpjm.ReadOnly = True
        Me.txtSpjm.Size = New System.Drawing.Size(80, 21)
        Me.txtSpjm.TabIndex = 1
        Me.txtSpjm.TabStop = False
        '
        'lblCzid
        '
        Me.lblCzid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCzid.Location = New System.Drawing.Point(72, 24)
        Me.lblCzid.Name = "lblCzid"
        Me.lblCzid.Size = New System.Drawing.Size(152, 23)
        Me.lblCzid.TabIndex = 0
        Me.lblCzid.Text = "111"
        Me.lblCzid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSptm
        '
        Me.txtSptm.Enabled = False
        Me.txtSptm.Location = New System.Drawing.Point(304, 24)
        Me.txtSptm.Name = "txtSptm"
        Me.txtSptm.ReadOnly = True
        Me.txtSptm.Size = New System.Drawing.Size(152, 21)
        Me.txtSptm.TabIndex = 1
        Me.txtSptm.TabStop = False
        '
        'txtSpmc
        '
        Me.txtSpmc.Enabled = False
        Me.txtSpmc.Location = New System.Drawing.Point(72, 48)
        Me.txtSpmc.Name = "txtSpmc"
        Me.txtSpmc.ReadOnly = True
        Me.txtSpmc.Size = New System.Drawing.Size(232, 21)
        Me.txtSpmc.TabIndex = 1
        Me.txtSpmc.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 172)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(496, 184)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "进货记录"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.操作IDDataGridViewTextBoxColumn, Me.操作时间DataGridViewTextBoxColumn, Me.原有库存DataGridViewTextBoxColumn, Me.变动原因DataGridViewTextBoxColumn, Me.变动数量DataGridViewTextBoxColumn, Me.库存数量DataGridViewTextBoxColumn, Me.预设售价DataGridViewTextBoxColumn, Me.操作员DataGridViewTextBoxColumn})
        Me.DataGridView1.DataMember = "库存信息"
        Me.DataGridView1.DataSource = Me.DsKcxx1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(490, 164)
        Me.DataGridView1.TabIndex = 1
        '
        'DsKcxx1
        '
        Me.DsKcxx1.DataSetName = "dsKcxx"
        Me.DsKcxx1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DsKcxx1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(240, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "商品条码"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "商品名称"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "单    位"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpdw
        '
        Me.txtSpdw.Enabled = False
        Me.txtSpdw.Location = New System.Drawing.Point(72, 73)
        Me.txtSpdw.Name = "txtSpdw"
        Me.txtSpdw.ReadOnly = True
        Me.txtSpdw.Size = New System.Drawing.Size(232, 21)
        Me.txtSpdw.TabIndex = 1
        Me.txtSpdw.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCkjj)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSptm)
        Me.GroupBox1.Controls.Add(Me.txtSpmc)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtSpjm)
        Me.GroupBox1.Controls.Add(Me.lblCzid)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtSpdw)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtCurKcsl)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtSl)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtSccs)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 152)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "商品信息"
        '
        'txtCkjj
        '
        Me.txtCkjj.Enabled = False
        Me.txtCkjj.Location = New System.Drawing.Point(376, 73)
        Me.txtCkjj.MaxLength = 10
        Me.txtCkjj.Name = "txtCkjj"
        Me.txtCkjj.ReadOnly = True
        Me.txtCkjj.Size = New System.Drawing.Size(80, 21)
        Me.txtCkjj.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(314, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "参考进价"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "操作编码"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "当前库存"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCurKcsl
        '
        Me.txtCurKcsl.Enabled = False
        Me.txtCurKcsl.Location = New System.Drawing.Point(72, 122)
        Me.txtCurKcsl.Name = "txtCurKcsl"
        Me.txtCurKcsl.ReadOnly = True
        Me.txtCurKcsl.Size = New System.Drawing.Size(152, 21)
        Me.txtCurKcsl.TabIndex = 1
        Me.txtCurKcsl.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(312, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "报损数量"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSl
        '
        Me.txtSl.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSl.Location = New System.Drawing.Point(376, 120)
        Me.txtSl.MaxLength = 10
        Me.txtSl.Name = "txtSl"
        Me.txtSl.Size = New System.Drawing.Size(80, 21)
        Me.txtSl.TabIndex = 1
        Me.txtSl.Text = "1"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "生产厂商"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSccs
        '
        Me.txtSccs.Enabled = False
        Me.txtSccs.Location = New System.Drawing.Point(72, 96)
        Me.txtSccs.Name = "txtSccs"
        Me.txtSccs.ReadOnly = True
        Me.txtSccs.Size = New System.Drawing.Size(384, 21)
        Me.txtSccs.TabIndex = 1
        Me.txtSccs.TabStop = False
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(388, 372)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(268, 372)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = My.MySettings.Default.btnSave
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '操作IDDataGridViewTextBoxColumn
        '
        Me.操作IDDataGridViewTextBoxColumn.DataPropertyName = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.HeaderText = "操作ID"
        Me.操作IDDataGridViewTextBoxColumn.Name = "操作IDDataGridViewTextBoxColumn"
        Me.操作IDDataGridViewTextBoxColumn.Visible = False
        Me.操作IDDataGridViewTextBoxColumn.Width = 5
        '
        '操作时间DataGridViewTextBoxColumn
        '
        Me.操作时间DataGridViewTextBoxColumn.DataPropertyName = "操作时间"
        Me.操作时间DataGridViewTextBoxColumn.HeaderText = "操作时间"
        Me.操作时间DataGridViewTextBoxColumn.Name = "操作时间DataGridViewTextBoxColumn"
        '
        '原有库存DataGridViewTextBoxColumn
        '
        Me.原有库存DataGridViewTextBoxColumn.DataPropertyName = "原有库存"
        Me.原有库存DataGridViewTextBoxColumn.HeaderText = "原有库存"
        Me.原有库存DataGridViewTextBoxColumn.Name = "原有库存DataGridViewTextBoxColumn"
        Me.原有库存DataGridViewTextBoxColumn.Width = 60
        '
        '变动原因DataGridViewTextBoxColumn
        '
        Me.变动原因DataGridViewTextBoxColumn.DataPropertyName = "变动原因"
        Me.变动原因DataGridViewTextBoxColumn.HeaderText = "变动原因"
        Me.变动原因DataGridViewTextBoxColumn.Name = "变动原因DataGridViewTextBoxColumn"
        Me.变动原因DataGridViewTextBoxColumn.Width = 60
        '
        '变动数量DataGridViewTextBoxColumn
        '
        Me.变动数量DataGridViewTextBoxColumn.DataPropertyName = "变动数量"
        Me.变动数量DataGridViewTextBoxColumn.HeaderText = "变动数量"
        Me.变动数量DataGridViewTextBoxColumn.Name = "变动数量DataGridViewTextBoxColumn"
        Me.变动数量DataGridViewTextBoxColumn.Width = 60
        '
        '库存数量DataGridViewTextBoxColumn
        '
        Me.库存数量DataGridViewTextBoxColumn.DataPropertyName = "库存数量"
        Me.库存数量DataGridViewTextBoxColumn.HeaderText = "库存数量"
        Me.库存数量DataGridViewTextBoxColumn.Name = "库存数量DataGridViewTextBoxColumn"
        Me.库存数量DataGridViewTextBoxColumn.Width = 60
        '
        '预设售价DataGridViewTextBoxColumn
        '
        Me.预设售价DataGridViewTextBoxColumn.DataPropertyName = "预设售价"
        Me.预设售价DataGridViewTextBoxColumn.HeaderText = "预设售价"
        Me.预设售价DataGridViewTextBoxColumn.Name = "预设售价DataGridViewTextBoxColumn"
        Me.预设售价DataGridViewTextBoxColumn.Width = 60
        '
        '操作员DataGridViewTextBoxColumn
        '
        Me.操作员DataGridViewTextBoxColumn.DataPropertyName = "操作员"
        Me.操作员DataGridViewTextBoxColumn.HeaderText = "操作员"
        Me.操作员DataGridViewTextBoxColumn.Name = "操作员DataGridViewTextBoxColumn"
        Me.操作员DataGridViewTextBoxColumn.Width = 60
        '
        'frmSetup_spbs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 413)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetup_spbs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品报损"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSpjm As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblCzid As System.Windows.Forms.Label
    Friend WithEvents txtSptm As System.Windows.Forms.TextBox
    Friend WithEvents txtSpmc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSpdw As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCurKcsl As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSl As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSccs As System.Windows.Forms.TextBox
    Friend WithEvents txtCkjj As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DsKcxx1 As libSpxx.dsKcxx
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 操作IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作时间DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 原有库存DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 变动原因DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 变动数量DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 库存数量DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 预设售价DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 操作员DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
