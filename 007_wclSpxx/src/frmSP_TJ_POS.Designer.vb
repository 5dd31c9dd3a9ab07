<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_TJ_POS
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
        Me.dgvTj = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblMine = New System.Windows.Forms.Label()
        Me.lblAll = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgvTj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvTj
        '
        Me.dgvTj.AllowUserToAddRows = False
        Me.dgvTj.AllowUserToDeleteRows = False
        Me.dgvTj.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTj.Location = New System.Drawing.Point(0, 0)
        Me.dgvTj.Name = "dgvTj"
        Me.dgvTj.ReadOnly = True
        Me.dgvTj.RowTemplate.Height = 23
        Me.dgvTj.Size = New System.Drawing.Size(520, 250)
        Me.dgvTj.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.lblAll)
        Me.Panel1.Controls.Add(Me.lblMine)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 250)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 60)
        Me.Panel1.TabIndex = 1
        '
        'lblMine
        '
        Me.lblMine.AutoSize = True
        Me.lblMine.Location = New System.Drawing.Point(12, 10)
        Me.lblMine.Name = "lblMine"
        Me.lblMine.Size = New System.Drawing.Size(0, 12)
        Me.lblMine.TabIndex = 0
        '
        'lblAll
        '
        Me.lblAll.AutoSize = True
        Me.lblAll.Location = New System.Drawing.Point(12, 34)
        Me.lblAll.Name = "lblAll"
        Me.lblAll.Size = New System.Drawing.Size(0, 12)
        Me.lblAll.TabIndex = 1
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(350, 18)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 25)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = Global.wclSpxx.My.MySettings.Default.btnStat
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(431, 18)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 25)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = Global.wclSpxx.My.MySettings.Default.btnClose
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmSP_TJ_POS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(520, 310)
        Me.Controls.Add(Me.dgvTj)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmSP_TJ_POS"
        Me.Text = "销售统计"
        CType(Me.dgvTj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvTj As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblMine As System.Windows.Forms.Label
    Friend WithEvents lblAll As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
