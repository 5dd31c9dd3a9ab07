<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfig_splc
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
        Me.tcConfig = New System.Windows.Forms.TabControl()
        Me.tpPrint = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPosPrnTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPosPrnTail = New System.Windows.Forms.TextBox()
        Me.tpSystem = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ckbFlowLow = New System.Windows.Forms.CheckBox()
        Me.ckbFlowMid = New System.Windows.Forms.CheckBox()
        Me.ckbFlowHigh = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtFlowMid = New System.Windows.Forms.RadioButton()
        Me.rbtFlowHigh = New System.Windows.Forms.RadioButton()
        Me.cbkChangeDate = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.tcConfig.SuspendLayout()
        Me.tpPrint.SuspendLayout()
        Me.tpSystem.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcConfig
        '
        Me.tcConfig.Controls.Add(Me.tpPrint)
        Me.tcConfig.Controls.Add(Me.tpSystem)
        Me.tcConfig.Location = New System.Drawing.Point(12, 12)
        Me.tcConfig.Name = "tcConfig"
        Me.tcConfig.SelectedIndex = 0
        Me.tcConfig.Size = New System.Drawing.Size(460, 220)
        Me.tcConfig.TabIndex = 0
        '
        'tpPrint
        '
        Me.tpPrint.Controls.Add(Me.txtPosPrnTail)
        Me.tpPrint.Controls.Add(Me.Label2)
        Me.tpPrint.Controls.Add(Me.txtPosPrnTitle)
        Me.tpPrint.Controls.Add(Me.Label1)
        Me.tpPrint.Location = New System.Drawing.Point(4, 22)
        Me.tpPrint.Name = "tpPrint"
        Me.tpPrint.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPrint.Size = New System.Drawing.Size(452, 194)
        Me.tpPrint.TabIndex = 0
        Me.tpPrint.Text = "打印设置"
        Me.tpPrint.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "小票标题:"
        '
        'txtPosPrnTitle
        '
        Me.txtPosPrnTitle.Location = New System.Drawing.Point(90, 20)
        Me.txtPosPrnTitle.Name = "txtPosPrnTitle"
        Me.txtPosPrnTitle.Size = New System.Drawing.Size(340, 21)
        Me.txtPosPrnTitle.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "小票结尾:"
        '
        'txtPosPrnTail
        '
        Me.txtPosPrnTail.Location = New System.Drawing.Point(90, 54)
        Me.txtPosPrnTail.Multiline = True
        Me.txtPosPrnTail.Name = "txtPosPrnTail"
        Me.txtPosPrnTail.Size = New System.Drawing.Size(340, 60)
        Me.txtPosPrnTail.TabIndex = 3
        '
        'tpSystem
        '
        Me.tpSystem.Controls.Add(Me.cbkChangeDate)
        Me.tpSystem.Controls.Add(Me.GroupBox2)
        Me.tpSystem.Controls.Add(Me.GroupBox1)
        Me.tpSystem.Location = New System.Drawing.Point(4, 22)
        Me.tpSystem.Name = "tpSystem"
        Me.tpSystem.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSystem.Size = New System.Drawing.Size(452, 194)
        Me.tpSystem.TabIndex = 1
        Me.tpSystem.Text = "系统设置"
        Me.tpSystem.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckbFlowHigh)
        Me.GroupBox1.Controls.Add(Me.ckbFlowMid)
        Me.GroupBox1.Controls.Add(Me.ckbFlowLow)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "菜单显示"
        '
        'ckbFlowLow
        '
        Me.ckbFlowLow.AutoSize = True
        Me.ckbFlowLow.Location = New System.Drawing.Point(16, 22)
        Me.ckbFlowLow.Name = "ckbFlowLow"
        Me.ckbFlowLow.Size = New System.Drawing.Size(120, 16)
        Me.ckbFlowLow.TabIndex = 0
        Me.ckbFlowLow.Text = "显示初级流程菜单"
        Me.ckbFlowLow.UseVisualStyleBackColor = True
        '
        'ckbFlowMid
        '
        Me.ckbFlowMid.AutoSize = True
        Me.ckbFlowMid.Location = New System.Drawing.Point(16, 46)
        Me.ckbFlowMid.Name = "ckbFlowMid"
        Me.ckbFlowMid.Size = New System.Drawing.Size(120, 16)
        Me.ckbFlowMid.TabIndex = 1
        Me.ckbFlowMid.Text = "显示中级流程菜单"
        Me.ckbFlowMid.UseVisualStyleBackColor = True
        '
        'ckbFlowHigh
        '
        Me.ckbFlowHigh.AutoSize = True
        Me.ckbFlowHigh.Location = New System.Drawing.Point(16, 70)
        Me.ckbFlowHigh.Name = "ckbFlowHigh"
        Me.ckbFlowHigh.Size = New System.Drawing.Size(120, 16)
        Me.ckbFlowHigh.TabIndex = 2
        Me.ckbFlowHigh.Text = "显示高级流程菜单"
        Me.ckbFlowHigh.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtFlowHigh)
        Me.GroupBox2.Controls.Add(Me.rbtFlowMid)
        Me.GroupBox2.Location = New System.Drawing.Point(228, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "流程帮助页"
        '
        'rbtFlowMid
        '
        Me.rbtFlowMid.AutoSize = True
        Me.rbtFlowMid.Location = New System.Drawing.Point(16, 22)
        Me.rbtFlowMid.Name = "rbtFlowMid"
        Me.rbtFlowMid.Size = New System.Drawing.Size(72, 16)
        Me.rbtFlowMid.TabIndex = 0
        Me.rbtFlowMid.Text = "中级流程"
        Me.rbtFlowMid.UseVisualStyleBackColor = True
        '
        'rbtFlowHigh
        '
        Me.rbtFlowHigh.AutoSize = True
        Me.rbtFlowHigh.Location = New System.Drawing.Point(16, 46)
        Me.rbtFlowHigh.Name = "rbtFlowHigh"
        Me.rbtFlowHigh.Size = New System.Drawing.Size(72, 16)
        Me.rbtFlowHigh.TabIndex = 1
        Me.rbtFlowHigh.Text = "高级流程"
        Me.rbtFlowHigh.UseVisualStyleBackColor = True
        '
        'cbkChangeDate
        '
        Me.cbkChangeDate.AutoSize = True
        Me.cbkChangeDate.Location = New System.Drawing.Point(28, 124)
        Me.cbkChangeDate.Name = "cbkChangeDate"
        Me.cbkChangeDate.Size = New System.Drawing.Size(156, 16)
        Me.cbkChangeDate.TabIndex = 2
        Me.cbkChangeDate.Text = "销售时允许修改销售日期"
        Me.cbkChangeDate.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(296, 242)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 25)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = Global.wclSpxx.My.MySettings.Default.btnSave
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(388, 242)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 25)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = Global.wclSpxx.My.MySettings.Default.btnClose
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.ForeColor = System.Drawing.Color.Blue
        Me.lblMsg.Location = New System.Drawing.Point(14, 247)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(270, 18)
        Me.lblMsg.TabIndex = 3
        '
        'frmConfig_splc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 280)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tcConfig)
        Me.Name = "frmConfig_splc"
        Me.Text = "系统设置"
        Me.tcConfig.ResumeLayout(False)
        Me.tpPrint.ResumeLayout(False)
        Me.tpPrint.PerformLayout()
        Me.tpSystem.ResumeLayout(False)
        Me.tpSystem.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcConfig As System.Windows.Forms.TabControl
    Friend WithEvents tpPrint As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPosPrnTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPosPrnTail As System.Windows.Forms.TextBox
    Friend WithEvents tpSystem As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbFlowLow As System.Windows.Forms.CheckBox
    Friend WithEvents ckbFlowMid As System.Windows.Forms.CheckBox
    Friend WithEvents ckbFlowHigh As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtFlowMid As System.Windows.Forms.RadioButton
    Friend WithEvents rbtFlowHigh As System.Windows.Forms.RadioButton
    Friend WithEvents cbkChangeDate As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
End Class
