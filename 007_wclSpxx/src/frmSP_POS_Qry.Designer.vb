<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_POS_Qry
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtQry = New System.Windows.Forms.TextBox()
        Me.btnQry = New System.Windows.Forms.Button()
        Me.dgvSpxx = New System.Windows.Forms.DataGridView()
        Me.colSptm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpmc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpjm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpgg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYssj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dgvSpxx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "名称或简码:"
        '
        'txtQry
        '
        Me.txtQry.Location = New System.Drawing.Point(104, 12)
        Me.txtQry.Name = "txtQry"
        Me.txtQry.Size = New System.Drawing.Size(240, 21)
        Me.txtQry.TabIndex = 1
        '
        'btnQry
        '
        Me.btnQry.Location = New System.Drawing.Point(352, 11)
        Me.btnQry.Name = "btnQry"
        Me.btnQry.Size = New System.Drawing.Size(75, 23)
        Me.btnQry.TabIndex = 2
        Me.btnQry.Text = "查询(&Q)"
        '
        'dgvSpxx
        '
        Me.dgvSpxx.AllowUserToAddRows = False
        Me.dgvSpxx.AllowUserToDeleteRows = False
        Me.dgvSpxx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSpxx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSptm, Me.colSpmc, Me.colSpjm, Me.colSpgg, Me.colYssj})
        Me.dgvSpxx.Location = New System.Drawing.Point(12, 42)
        Me.dgvSpxx.MultiSelect = False
        Me.dgvSpxx.Name = "dgvSpxx"
        Me.dgvSpxx.ReadOnly = True
        Me.dgvSpxx.RowHeadersVisible = False
        Me.dgvSpxx.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSpxx.Size = New System.Drawing.Size(560, 260)
        Me.dgvSpxx.TabIndex = 3
        '
        'colSptm
        '
        Me.colSptm.DataPropertyName = "商品条码"
        Me.colSptm.HeaderText = "商品条码"
        Me.colSptm.Name = "colSptm"
        Me.colSptm.ReadOnly = True
        Me.colSptm.Width = 110
        '
        'colSpmc
        '
        Me.colSpmc.DataPropertyName = "商品名称"
        Me.colSpmc.HeaderText = "商品名称"
        Me.colSpmc.Name = "colSpmc"
        Me.colSpmc.ReadOnly = True
        Me.colSpmc.Width = 170
        '
        'colSpjm
        '
        Me.colSpjm.DataPropertyName = "商品简码"
        Me.colSpjm.HeaderText = "简码"
        Me.colSpjm.Name = "colSpjm"
        Me.colSpjm.ReadOnly = True
        Me.colSpjm.Width = 80
        '
        'colSpgg
        '
        Me.colSpgg.DataPropertyName = "规格型号"
        Me.colSpgg.HeaderText = "规格型号"
        Me.colSpgg.Name = "colSpgg"
        Me.colSpgg.ReadOnly = True
        Me.colSpgg.Width = 90
        '
        'colYssj
        '
        Me.colYssj.DataPropertyName = "预设售价"
        Me.colYssj.HeaderText = "售价"
        Me.colYssj.Name = "colYssj"
        Me.colYssj.ReadOnly = True
        Me.colYssj.Width = 80
        '
        'lblHelp
        '
        Me.lblHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHelp.Location = New System.Drawing.Point(12, 315)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(380, 18)
        Me.lblHelp.TabIndex = 4
        Me.lblHelp.Text = "输入商品名称或简码后按回车查询"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(416, 310)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "确定(&O)"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(497, 310)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "取消(&C)"
        '
        'frmSP_POS_Qry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(584, 345)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.dgvSpxx)
        Me.Controls.Add(Me.btnQry)
        Me.Controls.Add(Me.txtQry)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSP_POS_Qry"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "商品查询"
        CType(Me.dgvSpxx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtQry As System.Windows.Forms.TextBox
    Friend WithEvents btnQry As System.Windows.Forms.Button
    Friend WithEvents dgvSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents colSptm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpmc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpjm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpgg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colYssj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
