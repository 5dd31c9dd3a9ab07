<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyHelp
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lstTopic = New System.Windows.Forms.ListBox()
        Me.txtAnswer = New System.Windows.Forms.TextBox()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnMyInfo = New System.Windows.Forms.Button()
        Me.btnSpend = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(640, 30)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "服务中心 - 使用帮助与常见问题"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstTopic
        '
        Me.lstTopic.Dock = System.Windows.Forms.DockStyle.Left
        Me.lstTopic.IntegralHeight = False
        Me.lstTopic.ItemHeight = 12
        Me.lstTopic.Location = New System.Drawing.Point(0, 30)
        Me.lstTopic.Name = "lstTopic"
        Me.lstTopic.Size = New System.Drawing.Size(180, 370)
        Me.lstTopic.TabIndex = 1
        '
        'txtAnswer
        '
        Me.txtAnswer.BackColor = System.Drawing.SystemColors.Window
        Me.txtAnswer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAnswer.Location = New System.Drawing.Point(180, 30)
        Me.txtAnswer.Multiline = True
        Me.txtAnswer.Name = "txtAnswer"
        Me.txtAnswer.ReadOnly = True
        Me.txtAnswer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnswer.Size = New System.Drawing.Size(460, 370)
        Me.txtAnswer.TabIndex = 2
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnMyInfo)
        Me.pnlBottom.Controls.Add(Me.btnSpend)
        Me.pnlBottom.Controls.Add(Me.btnClose)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 400)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(640, 40)
        Me.pnlBottom.TabIndex = 3
        '
        'btnMyInfo
        '
        Me.btnMyInfo.Location = New System.Drawing.Point(12, 9)
        Me.btnMyInfo.Name = "btnMyInfo"
        Me.btnMyInfo.Size = New System.Drawing.Size(90, 23)
        Me.btnMyInfo.TabIndex = 0
        Me.btnMyInfo.Text = "我的信息(&M)"
        '
        'btnSpend
        '
        Me.btnSpend.Location = New System.Drawing.Point(108, 9)
        Me.btnSpend.Name = "btnSpend"
        Me.btnSpend.Size = New System.Drawing.Size(90, 23)
        Me.btnSpend.TabIndex = 1
        Me.btnSpend.Text = "消费记录(&E)"
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = Global.wclUser.My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnExit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(553, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = Global.wclUser.My.MySettings.Default.btnExit
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMyHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.txtAnswer)
        Me.Controls.Add(Me.lstTopic)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pnlBottom)
        Me.Name = "frmMyHelp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "服务中心"
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lstTopic As System.Windows.Forms.ListBox
    Friend WithEvents txtAnswer As System.Windows.Forms.TextBox
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnMyInfo As System.Windows.Forms.Button
    Friend WithEvents btnSpend As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
