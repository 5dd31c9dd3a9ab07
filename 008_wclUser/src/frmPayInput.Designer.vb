<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayInput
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
        Me.gbxMain = New System.Windows.Forms.GroupBox()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblApp = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSqm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtZcm = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnSkip = New System.Windows.Forms.Button()
        Me.gbxMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxMain
        '
        Me.gbxMain.Controls.Add(Me.lblInfo)
        Me.gbxMain.Controls.Add(Me.Label1)
        Me.gbxMain.Controls.Add(Me.lblApp)
        Me.gbxMain.Controls.Add(Me.Label2)
        Me.gbxMain.Controls.Add(Me.txtSqm)
        Me.gbxMain.Controls.Add(Me.Label3)
        Me.gbxMain.Controls.Add(Me.txtZcm)
        Me.gbxMain.Controls.Add(Me.lblState)
        Me.gbxMain.Location = New System.Drawing.Point(12, 12)
        Me.gbxMain.Name = "gbxMain"
        Me.gbxMain.Size = New System.Drawing.Size(396, 206)
        Me.gbxMain.TabIndex = 0
        Me.gbxMain.TabStop = False
        Me.gbxMain.Text = "软件注册"
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(16, 20)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(364, 42)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "请将本机申请码告知客服，付款后取得注册码，在下面输入注册码后点击「注册」。"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "软件："
        '
        'lblApp
        '
        Me.lblApp.Location = New System.Drawing.Point(102, 70)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.Size = New System.Drawing.Size(278, 18)
        Me.lblApp.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "本机申请码："
        '
        'txtSqm
        '
        Me.txtSqm.Location = New System.Drawing.Point(102, 97)
        Me.txtSqm.Name = "txtSqm"
        Me.txtSqm.ReadOnly = True
        Me.txtSqm.Size = New System.Drawing.Size(278, 21)
        Me.txtSqm.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "注册码："
        '
        'txtZcm
        '
        Me.txtZcm.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtZcm.Location = New System.Drawing.Point(102, 130)
        Me.txtZcm.Name = "txtZcm"
        Me.txtZcm.Size = New System.Drawing.Size(278, 21)
        Me.txtZcm.TabIndex = 0
        '
        'lblState
        '
        Me.lblState.ForeColor = System.Drawing.Color.Red
        Me.lblState.Location = New System.Drawing.Point(16, 166)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(364, 30)
        Me.lblState.TabIndex = 6
        '
        'btnOK
        '
        Me.btnOK.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnReg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOK.Location = New System.Drawing.Point(252, 228)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = Global.wclUser.My.MySettings.Default.btnReg
        '
        'btnSkip
        '
        Me.btnSkip.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.btnSkip.Location = New System.Drawing.Point(333, 228)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(75, 23)
        Me.btnSkip.TabIndex = 2
        Me.btnSkip.Text = "跳过(&S)"
        '
        'frmPayInput
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnSkip
        Me.ClientSize = New System.Drawing.Size(420, 263)
        Me.Controls.Add(Me.gbxMain)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnSkip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayInput"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "申请序列号"
        Me.gbxMain.ResumeLayout(False)
        Me.gbxMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxMain As System.Windows.Forms.GroupBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblApp As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSqm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtZcm As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnSkip As System.Windows.Forms.Button
End Class
