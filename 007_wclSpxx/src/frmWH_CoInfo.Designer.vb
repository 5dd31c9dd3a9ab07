<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWH_CoInfo
    Inherits wclSpxx.frmComm_WH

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWH_CoInfo))
        Dim treeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("供应商")
        Dim treeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("联系人")
        Dim treeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("未分类")
        Dim treeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("所有类别", New System.Windows.Forms.TreeNode() {treeNode4, treeNode5, treeNode6})
        Me.dgvContact = New System.Windows.Forms.DataGridView
        Me.VVIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVNAMEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVMOBILEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVTELDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VVMAILDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CONAMEDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COADDRDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsVVInfo1 = New libSpxx.dsVVInfo
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.txtKeyword = New System.Windows.Forms.ToolStripTextBox
        Me.tsbFind = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbAddCo = New System.Windows.Forms.ToolStripButton
        Me.tsbAddVvUser = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImport = New System.Windows.Forms.ToolStripButton
        Me.tsbExport = New System.Windows.Forms.ToolStripButton
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbMail = New System.Windows.Forms.ToolStripButton
        Me.tsbSms = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'tvType
        '
        Me.tvType.LineColor = System.Drawing.Color.Black
        treeNode4.Name = "VV_SUPPLIER"
        treeNode4.Text = "供应商"
        treeNode5.Name = "VV_FRIEND"
        treeNode5.Text = "联系人"
        treeNode6.Name = "NONE"
        treeNode6.Text = "未分类"
        treeNode7.Name = "ALL"
        treeNode7.Text = "所有类别"
        Me.tvType.Nodes.AddRange(New System.Windows.Forms.TreeNode() {treeNode7})
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel2)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(308, 18)
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(408, 18)
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(208, 18)
        '
        'dgvContact
        '
        Me.dgvContact.AllowUserToAddRows = False
        Me.dgvContact.AllowUserToDeleteRows = False
        Me.dgvContact.AutoGenerateColumns = False
        Me.dgvContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvContact.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VVIDDataGridViewTextBoxColumn, Me.VVNAMEDataGridViewTextBoxColumn, Me.VVMOBILEDataGridViewTextBoxColumn, Me.VVTELDataGridViewTextBoxColumn, Me.VVMAILDataGridViewTextBoxColumn, Me.CONTDataGridViewTextBoxColumn, Me.CONAMEDataGridViewTextBoxColumn, Me.COADDRDataGridViewTextBoxColumn})
        Me.dgvContact.DataSource = Me.BindingSource1
        Me.dgvContact.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvContact.Location = New System.Drawing.Point(0, 0)
        Me.dgvContact.Name = "dgvContact"
        Me.dgvContact.ReadOnly = True
        Me.dgvContact.RowTemplate.Height = 23
        Me.dgvContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvContact.Size = New System.Drawing.Size(571, 282)
        Me.dgvContact.TabIndex = 9
        '
        'VVIDDataGridViewTextBoxColumn
        '
        Me.VVIDDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.VVIDDataGridViewTextBoxColumn.DataPropertyName = "VV_ID"
        Me.VVIDDataGridViewTextBoxColumn.HeaderText = "VVID"
        Me.VVIDDataGridViewTextBoxColumn.Name = "VVIDDataGridViewTextBoxColumn"
        Me.VVIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.VVIDDataGridViewTextBoxColumn.Width = 54
        '
        'VVNAMEDataGridViewTextBoxColumn
        '
        Me.VVNAMEDataGridViewTextBoxColumn.DataPropertyName = "VV_NAME"
        Me.VVNAMEDataGridViewTextBoxColumn.HeaderText = "用户名"
        Me.VVNAMEDataGridViewTextBoxColumn.Name = "VVNAMEDataGridViewTextBoxColumn"
        Me.VVNAMEDataGridViewTextBoxColumn.ReadOnly = True
        Me.VVNAMEDataGridViewTextBoxColumn.Width = 80
        '
        'VVMOBILEDataGridViewTextBoxColumn
        '
        Me.VVMOBILEDataGridViewTextBoxColumn.DataPropertyName = "VV_MOBILE"
        Me.VVMOBILEDataGridViewTextBoxColumn.HeaderText = "手机"
        Me.VVMOBILEDataGridViewTextBoxColumn.Name = "VVMOBILEDataGridViewTextBoxColumn"
        Me.VVMOBILEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VVTELDataGridViewTextBoxColumn
        '
        Me.VVTELDataGridViewTextBoxColumn.DataPropertyName = "VV_TEL"
        Me.VVTELDataGridViewTextBoxColumn.HeaderText = "固话"
        Me.VVTELDataGridViewTextBoxColumn.Name = "VVTELDataGridViewTextBoxColumn"
        Me.VVTELDataGridViewTextBoxColumn.ReadOnly = True
        '
        'VVMAILDataGridViewTextBoxColumn
        '
        Me.VVMAILDataGridViewTextBoxColumn.DataPropertyName = "VV_MAIL"
        Me.VVMAILDataGridViewTextBoxColumn.HeaderText = "邮箱"
        Me.VVMAILDataGridViewTextBoxColumn.Name = "VVMAILDataGridViewTextBoxColumn"
        Me.VVMAILDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CONTDataGridViewTextBoxColumn
        '
        Me.CONTDataGridViewTextBoxColumn.DataPropertyName = "CONT"
        Me.CONTDataGridViewTextBoxColumn.HeaderText = "其它联系"
        Me.CONTDataGridViewTextBoxColumn.Name = "CONTDataGridViewTextBoxColumn"
        Me.CONTDataGridViewTextBoxColumn.ReadOnly = True
        '
        'CONAMEDataGridViewTextBoxColumn
        '
        Me.CONAMEDataGridViewTextBoxColumn.DataPropertyName = "CO_NAME"
        Me.CONAMEDataGridViewTextBoxColumn.HeaderText = "商户名"
        Me.CONAMEDataGridViewTextBoxColumn.Name = "CONAMEDataGridViewTextBoxColumn"
        Me.CONAMEDataGridViewTextBoxColumn.ReadOnly = True
        '
        'COADDRDataGridViewTextBoxColumn
        '
        Me.COADDRDataGridViewTextBoxColumn.DataPropertyName = "CO_ADDR"
        Me.COADDRDataGridViewTextBoxColumn.HeaderText = "地址"
        Me.COADDRDataGridViewTextBoxColumn.Name = "COADDRDataGridViewTextBoxColumn"
        Me.COADDRDataGridViewTextBoxColumn.ReadOnly = True
        '
        'BindingSource1
        '
        Me.BindingSource1.DataMember = "VVINFO"
        Me.BindingSource1.DataSource = Me.DsVVInfo1
        '
        'DsVVInfo1
        '
        Me.DsVVInfo1.DataSetName = "dsVVInfo"
        Me.DsVVInfo1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(577, 296)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.txtKeyword, Me.tsbFind, Me.ToolStripSeparator3, Me.tsbAddCo, Me.tsbAddVvUser, Me.ToolStripSeparator2, Me.tsbImport, Me.tsbExport, Me.tsbRefresh, Me.ToolStripSeparator4, Me.tsbMail, Me.tsbSms})
        Me.ToolStrip1.Location = New System.Drawing.Point(4, 4)
        Me.ToolStrip1.Margin = New System.Windows.Forms.Padding(4)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(1)
        Me.ToolStrip1.Size = New System.Drawing.Size(444, 32)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "工具条"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 30)
        '
        'txtKeyword
        '
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(150, 30)
        Me.txtKeyword.TextBox.MinimumSize = New System.Drawing.Size(150, 0)
        Me.txtKeyword.ToolTipText = "输入关键字:VVID,手机,用户名,邮箱,联系方式"
        '
        'tsbFind
        '
        Me.tsbFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFind.Image = My.Resources.Resources.pngSearch
        Me.tsbFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFind.Name = "tsbFind"
        Me.tsbFind.Size = New System.Drawing.Size(28, 27)
        Me.tsbFind.Text = "查找联系人"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 30)
        '
        'tsbAddCo
        '
        Me.tsbAddCo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddCo.Image = My.Resources.Resources.manadd
        Me.tsbAddCo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddCo.Name = "tsbAddCo"
        Me.tsbAddCo.Size = New System.Drawing.Size(28, 27)
        Me.tsbAddCo.Text = "添加供应商"
        '
        'tsbAddVvUser
        '
        Me.tsbAddVvUser.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddVvUser.Image = My.Resources.Resources.manfind
        Me.tsbAddVvUser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddVvUser.Name = "tsbAddVvUser"
        Me.tsbAddVvUser.Size = New System.Drawing.Size(28, 27)
        Me.tsbAddVvUser.Text = "添加VV用户"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 30)
        '
        'tsbImport
        '
        Me.tsbImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbImport.Image = My.Resources.Resources.import
        Me.tsbImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImport.Name = "tsbImport"
        Me.tsbImport.Size = New System.Drawing.Size(28, 27)
        Me.tsbImport.Text = "导入文件"
        '
        'tsbExport
        '
        Me.tsbExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExport.Image = My.Resources.Resources.export
        Me.tsbExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExport.Name = "tsbExport"
        Me.tsbExport.Size = New System.Drawing.Size(28, 27)
        Me.tsbExport.Text = "导出文件"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRefresh.Image = My.Resources.Resources.pngRefresh
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(28, 27)
        Me.tsbRefresh.Text = "刷新数据"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 30)
        '
        'tsbMail
        '
        Me.tsbMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMail.Image = My.Resources.Resources.pngMail
        Me.tsbMail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMail.Name = "tsbMail"
        Me.tsbMail.Size = New System.Drawing.Size(28, 27)
        Me.tsbMail.Text = "群发邮箱"
        '
        'tsbSms
        '
        Me.tsbSms.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSms.Image = My.Resources.Resources.pngMyQry
        Me.tsbSms.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSms.Name = "tsbSms"
        Me.tsbSms.Size = New System.Drawing.Size(28, 27)
        Me.tsbSms.Text = "群发短信息"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dgvContact)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(571, 282)
        Me.Panel1.TabIndex = 10
        '
        'frmWH_CoInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(734, 425)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWH_CoInfo"
        Me.Text = "供货商&VV联系人信息维护"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DsVVInfo1 As libSpxx.dsVVInfo
    Friend WithEvents dgvContact As System.Windows.Forms.DataGridView
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Protected WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAddCo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAddVvUser As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtKeyword As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents tsbFind As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbMail As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSms As System.Windows.Forms.ToolStripButton
    Friend WithEvents VVIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVNAMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVMOBILEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVTELDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VVMAILDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CONAMEDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents COADDRDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
End Class
