<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVVSpend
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgvSpend = New System.Windows.Forms.DataGridView()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.dgvSpend, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvSpend
        '
        Me.dgvSpend.AllowUserToAddRows = False
        Me.dgvSpend.AllowUserToDeleteRows = False
        Me.dgvSpend.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSpend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSpend.Location = New System.Drawing.Point(0, 0)
        Me.dgvSpend.Name = "dgvSpend"
        Me.dgvSpend.ReadOnly = True
        Me.dgvSpend.RowHeadersVisible = False
        Me.dgvSpend.Size = New System.Drawing.Size(560, 318)
        Me.dgvSpend.TabIndex = 0
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.lblCount)
        Me.pnlBottom.Controls.Add(Me.btnRefresh)
        Me.pnlBottom.Controls.Add(Me.btnClose)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 318)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(560, 40)
        Me.pnlBottom.TabIndex = 1
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(12, 13)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(300, 18)
        Me.lblCount.TabIndex = 0
        '
        'btnRefresh
        '
        Me.btnRefresh.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnRefresh", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnRefresh.Location = New System.Drawing.Point(392, 9)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = Global.wclUser.My.MySettings.Default.btnRefresh
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = Global.wclUser.My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnExit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(473, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = Global.wclUser.My.MySettings.Default.btnExit
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmVVSpend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(560, 358)
        Me.Controls.Add(Me.dgvSpend)
        Me.Controls.Add(Me.pnlBottom)
        Me.Name = "frmVVSpend"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "消费记录"
        CType(Me.dgvSpend, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvSpend As System.Windows.Forms.DataGridView
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
