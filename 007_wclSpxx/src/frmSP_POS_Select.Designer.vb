<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_POS_Select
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
        Me.dgvSpxx = New System.Windows.Forms.DataGridView()
        Me.colSptm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpmc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpgg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSpdw = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYssj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dgvSpxx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvSpxx
        '
        Me.dgvSpxx.AllowUserToAddRows = False
        Me.dgvSpxx.AllowUserToDeleteRows = False
        Me.dgvSpxx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSpxx.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSptm, Me.colSpmc, Me.colSpgg, Me.colSpdw, Me.colYssj})
        Me.dgvSpxx.Location = New System.Drawing.Point(12, 32)
        Me.dgvSpxx.MultiSelect = False
        Me.dgvSpxx.Name = "dgvSpxx"
        Me.dgvSpxx.ReadOnly = True
        Me.dgvSpxx.RowHeadersVisible = False
        Me.dgvSpxx.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSpxx.Size = New System.Drawing.Size(520, 200)
        Me.dgvSpxx.TabIndex = 0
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
        Me.colSpmc.Width = 160
        '
        'colSpgg
        '
        Me.colSpgg.DataPropertyName = "规格型号"
        Me.colSpgg.HeaderText = "规格型号"
        Me.colSpgg.Name = "colSpgg"
        Me.colSpgg.ReadOnly = True
        Me.colSpgg.Width = 90
        '
        'colSpdw
        '
        Me.colSpdw.DataPropertyName = "商品单位"
        Me.colSpdw.HeaderText = "单位"
        Me.colSpdw.Name = "colSpdw"
        Me.colSpdw.ReadOnly = True
        Me.colSpdw.Width = 60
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
        Me.lblHelp.Location = New System.Drawing.Point(12, 9)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(520, 18)
        Me.lblHelp.TabIndex = 1
        Me.lblHelp.Text = "请选择商品"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(376, 240)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "确定(&O)"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(457, 240)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "取消(&C)"
        '
        'frmSP_POS_Select
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(544, 275)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.dgvSpxx)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSP_POS_Select"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "选择商品"
        CType(Me.dgvSpxx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvSpxx As System.Windows.Forms.DataGridView
    Friend WithEvents colSptm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpmc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpgg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSpdw As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colYssj As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
