<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVVSms
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。

    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVVSms))
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DsVVInfo1 = New libSpxx.dsVVInfo
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnSendSms = New System.Windows.Forms.Button
        Me.txtSms = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssHelp = New System.Windows.Forms.ToolStripStatusLabel
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.VVIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVNAMEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVMOBILEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVTELDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVMAILDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONAMEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COWEBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnClose = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSelect, Me.VVIDDataGridViewTextBoxColumn, Me.VVNAMEDataGridViewTextBoxColumn, Me.VVMOBILEDataGridViewTextBoxColumn, Me.VVTELDataGridViewTextBoxColumn, Me.VVMAILDataGridViewTextBoxColumn, Me.CONTDataGridViewTextBoxColumn, Me.CONAMEDataGridViewTextBoxColumn, Me.COWEBDataGridViewTextBoxColumn})
        Me.DataGridView2.DataMember = "VVINFO"
        Me.DataGridView2.DataSource = Me.DsVVInfo1
        Me.DataGridView2.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 20
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(628, 157)
        Me.DataGridView2.TabIndex = 10
        '
        'DsVVInfo1
        '
        Me.DsVVInfo1.DataSetName = "dsVVInfo"
        Me.DsVVInfo1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 175)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(628, 185)
        Me.TabControl1.TabIndex = 15
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnClose)
        Me.TabPage3.Controls.Add(Me.btnSendSms)
        Me.TabPage3.Controls.Add(Me.txtSms)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.txtMobile)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(620, 159)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "手机短信"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnSendSms
        '
        Me.btnSendSms.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendSms.Location = New System.Drawing.Point(510, 34)
        Me.btnSendSms.Name = "btnSendSms"
        Me.btnSendSms.Size = New System.Drawing.Size(75, 23)
        Me.btnSendSms.TabIndex = 9
        Me.btnSendSms.Text = "发送"
        Me.btnSendSms.UseVisualStyleBackColor = True
        '
        'txtSms
        '
        Me.txtSms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSms.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtSms.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtSms.Location = New System.Drawing.Point(6, 36)
        Me.txtSms.Multiline = True
        Me.txtSms.Name = "txtSms"
        Me.txtSms.Size = New System.Drawing.Size(478, 117)
        Me.txtSms.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(124, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "手机"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVInfo1, "VVINFO.VV_ID", True))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(65, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "用户VVID"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "用户VVID"
        '
        'txtMobile
        '
        Me.txtMobile.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVInfo1, "VVINFO.VV_MOBILE", True))
        Me.txtMobile.Location = New System.Drawing.Point(159, 9)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(100, 21)
        Me.txtMobile.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssHelp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 361)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(652, 22)
        Me.StatusStrip1.TabIndex = 16
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssHelp
        '
        Me.tssHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tssHelp.Name = "tssHelp"
        Me.tssHelp.Size = New System.Drawing.Size(637, 17)
        Me.tssHelp.Spring = True
        Me.tssHelp.Text = "帮助"
        Me.tssHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'colSelect
        '
        Me.colSelect.FillWeight = 50.0!
        Me.colSelect.HeaderText = "选择"
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colSelect.Width = 35
        '
        'VVIDDataGridViewTextBoxColumn
        '
        Me.VVIDDataGridViewTextBoxColumn.DataPropertyName = "VV_ID"
        Me.VVIDDataGridViewTextBoxColumn.HeaderText = "VV_ID"
        Me.VVIDDataGridViewTextBoxColumn.Name = "VVIDDataGridViewTextBoxColumn"
        Me.VVIDDataGridViewTextBoxColumn.Width = 50
        '
        'VVNAMEDataGridViewTextBoxColumn
        '
        Me.VVNAMEDataGridViewTextBoxColumn.DataPropertyName = "VV_NAME"
        Me.VVNAMEDataGridViewTextBoxColumn.HeaderText = "昵称"
        Me.VVNAMEDataGridViewTextBoxColumn.Name = "VVNAMEDataGridViewTextBoxColumn"
        Me.VVNAMEDataGridViewTextBoxColumn.Width = 80
        '
        'VVMOBILEDataGridViewTextBoxColumn
        '
        Me.VVMOBILEDataGridViewTextBoxColumn.DataPropertyName = "VV_MOBILE"
        Me.VVMOBILEDataGridViewTextBoxColumn.HeaderText = "手机号码"
        Me.VVMOBILEDataGridViewTextBoxColumn.Name = "VVMOBILEDataGridViewTextBoxColumn"
        Me.VVMOBILEDataGridViewTextBoxColumn.Width = 110
        '
        'VVTELDataGridViewTextBoxColumn
        '
        Me.VVTELDataGridViewTextBoxColumn.DataPropertyName = "VV_TEL"
        Me.VVTELDataGridViewTextBoxColumn.HeaderText = "电话号码"
        Me.VVTELDataGridViewTextBoxColumn.Name = "VVTELDataGridViewTextBoxColumn"
        '
        'VVMAILDataGridViewTextBoxColumn
        '
        Me.VVMAILDataGridViewTextBoxColumn.DataPropertyName = "VV_MAIL"
        Me.VVMAILDataGridViewTextBoxColumn.HeaderText = "电子邮箱"
        Me.VVMAILDataGridViewTextBoxColumn.Name = "VVMAILDataGridViewTextBoxColumn"
        '
        'CONTDataGridViewTextBoxColumn
        '
        Me.CONTDataGridViewTextBoxColumn.DataPropertyName = "CONT"
        Me.CONTDataGridViewTextBoxColumn.HeaderText = "其它联系"
        Me.CONTDataGridViewTextBoxColumn.Name = "CONTDataGridViewTextBoxColumn"
        '
        'CONAMEDataGridViewTextBoxColumn
        '
        Me.CONAMEDataGridViewTextBoxColumn.DataPropertyName = "CO_NAME"
        Me.CONAMEDataGridViewTextBoxColumn.HeaderText = "公司名"
        Me.CONAMEDataGridViewTextBoxColumn.Name = "CONAMEDataGridViewTextBoxColumn"
        '
        'COWEBDataGridViewTextBoxColumn
        '
        Me.COWEBDataGridViewTextBoxColumn.DataPropertyName = "CO_WEB"
        Me.COWEBDataGridViewTextBoxColumn.HeaderText = "公司网站"
        Me.COWEBDataGridViewTextBoxColumn.Name = "COWEBDataGridViewTextBoxColumn"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackgroundImage = Global.wclSpxx.My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.Location = New System.Drawing.Point(510, 77)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "退出(&X)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmVVSms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 383)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVVSms"
        Me.Text = "手机短信息发送"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DsVVInfo1 As libSpxx.dsVVInfo
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnSendSms As System.Windows.Forms.Button
    Friend WithEvents txtSms As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssHelp As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents VVIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVNAMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVMOBILEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVTELDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVMAILDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONAMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COWEBDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
