<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSM_User
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSM_User))
        Me.ckbEnable = New System.Windows.Forms.CheckBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.dgSpxx = New System.Windows.Forms.DataGridView
        Me.VVIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVNAMEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RIGHT0DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.RIGHT1DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DsRight1 = New libSpxx.dsVVRight
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ckbEnable
        '
        Me.ckbEnable.AutoSize = True
        Me.ckbEnable.Location = New System.Drawing.Point(12, 9)
        Me.ckbEnable.Name = "ckbEnable"
        Me.ckbEnable.Size = New System.Drawing.Size(96, 16)
        Me.ckbEnable.TabIndex = 0
        Me.ckbEnable.Text = "启用权限管理"
        Me.ckbEnable.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblHelp, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 445)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(644, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblHelp
        '
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(427, 17)
        Me.lblHelp.Spring = True
        Me.lblHelp.Text = "帮助"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.btnDel)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.btnExit)
        Me.GroupBox2.Controls.Add(Me.btnAdd)
        Me.GroupBox2.Controls.Add(Me.btnHelp)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 25)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(620, 56)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'btnDel
        '
        Me.btnDel.BackgroundImage = My.Resources.Resources.btnDel16
        Me.btnDel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnDel", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnDel.Location = New System.Drawing.Point(111, 20)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 23)
        Me.btnDel.TabIndex = 53
        Me.btnDel.Text = My.MySettings.Default.btnDel
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSave.Location = New System.Drawing.Point(192, 20)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 54
        Me.btnSave.Text = My.MySettings.Default.btnSave
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.Location = New System.Drawing.Point(440, 20)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 57
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = My.Resources.Resources.btnAdd16
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAdd.Location = New System.Drawing.Point(27, 20)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 52
        Me.btnAdd.Text = My.MySettings.Default.btnAdd
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.btnHelp.Location = New System.Drawing.Point(580, 11)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 51
        Me.btnHelp.UseVisualStyleBackColor = False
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
        Me.dgSpxx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VVIDDataGridViewTextBoxColumn, Me.VVNAMEDataGridViewTextBoxColumn, Me.RIGHT0DataGridViewCheckBoxColumn, Me.RIGHT1DataGridViewCheckBoxColumn})
        Me.dgSpxx.DataMember = "VVRIGHT"
        Me.dgSpxx.DataSource = Me.DsRight1
        Me.dgSpxx.Location = New System.Drawing.Point(12, 96)
        Me.dgSpxx.MultiSelect = False
        Me.dgSpxx.Name = "dgSpxx"
        Me.dgSpxx.RowTemplate.Height = 23
        Me.dgSpxx.Size = New System.Drawing.Size(620, 346)
        Me.dgSpxx.TabIndex = 14
        '
        'VVIDDataGridViewTextBoxColumn
        '
        Me.VVIDDataGridViewTextBoxColumn.DataPropertyName = "VV_ID"
        Me.VVIDDataGridViewTextBoxColumn.HeaderText = "VV用户号"
        Me.VVIDDataGridViewTextBoxColumn.Name = "VVIDDataGridViewTextBoxColumn"
        Me.VVIDDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VVNAMEDataGridViewTextBoxColumn
        '
        Me.VVNAMEDataGridViewTextBoxColumn.DataPropertyName = "VV_NAME"
        Me.VVNAMEDataGridViewTextBoxColumn.HeaderText = "VV用户名"
        Me.VVNAMEDataGridViewTextBoxColumn.Name = "VVNAMEDataGridViewTextBoxColumn"
        Me.VVNAMEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'RIGHT0DataGridViewCheckBoxColumn
        '
        Me.RIGHT0DataGridViewCheckBoxColumn.DataPropertyName = "RIGHT0"
        Me.RIGHT0DataGridViewCheckBoxColumn.CellTemplate = New RightCheckBoxCell
        Me.RIGHT0DataGridViewCheckBoxColumn.FalseValue = CByte(0)
        Me.RIGHT0DataGridViewCheckBoxColumn.TrueValue = CByte(1)
        Me.RIGHT0DataGridViewCheckBoxColumn.HeaderText = "管理员"
        Me.RIGHT0DataGridViewCheckBoxColumn.Name = "RIGHT0DataGridViewCheckBoxColumn"
        '
        'RIGHT1DataGridViewCheckBoxColumn
        '
        Me.RIGHT1DataGridViewCheckBoxColumn.DataPropertyName = "RIGHT1"
        Me.RIGHT1DataGridViewCheckBoxColumn.CellTemplate = New RightCheckBoxCell
        Me.RIGHT1DataGridViewCheckBoxColumn.FalseValue = CByte(0)
        Me.RIGHT1DataGridViewCheckBoxColumn.TrueValue = CByte(1)
        Me.RIGHT1DataGridViewCheckBoxColumn.HeaderText = "收银员"
        Me.RIGHT1DataGridViewCheckBoxColumn.Name = "RIGHT1DataGridViewCheckBoxColumn"
        '
        'DsRight1
        '
        Me.DsRight1.DataSetName = "dsRight"
        Me.DsRight1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'frmSM_User
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 467)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.dgSpxx)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ckbEnable)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSM_User"
        Me.Text = "用户权限管理"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ckbEnable As System.Windows.Forms.CheckBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents dgSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents DsRight1 As libSpxx.dsVVRight
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents VVIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVNAMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RIGHT0DataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RIGHT1DataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
