<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassChg
    Inherits System.Windows.Forms.Form

    Friend WithEvents gbxMain As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtConfirmPass As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtOldPass As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPassChg))
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtConfirmPass = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtOldPass = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbxMain = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.gbxMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(23, 211)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(296, 3)
        Me.Label6.TabIndex = 15
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnOk
        '
        Me.btnOk.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOk.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSubmit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnOk.Location = New System.Drawing.Point(85, 229)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = My.MySettings.Default.btnSubmit
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(143, 67)
        Me.txtPass.MaxLength = 20
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(138, 21)
        Me.txtPass.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "新用户密码："
        '
        'txtConfirmPass
        '
        Me.txtConfirmPass.Location = New System.Drawing.Point(143, 107)
        Me.txtConfirmPass.MaxLength = 20
        Me.txtConfirmPass.Name = "txtConfirmPass"
        Me.txtConfirmPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPass.Size = New System.Drawing.Size(138, 21)
        Me.txtConfirmPass.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "新用户密码确认："
        '
        'btnCancel
        '
        Me.btnCancel.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCancel.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnExit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(180, 229)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = My.MySettings.Default.btnExit
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOldPass
        '
        Me.txtOldPass.Location = New System.Drawing.Point(143, 27)
        Me.txtOldPass.MaxLength = 20
        Me.txtOldPass.Name = "txtOldPass"
        Me.txtOldPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPass.Size = New System.Drawing.Size(138, 21)
        Me.txtOldPass.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "旧用户密码："
        '
        'gbxMain
        '
        Me.gbxMain.Controls.Add(Me.Label1)
        Me.gbxMain.Controls.Add(Me.txtOldPass)
        Me.gbxMain.Controls.Add(Me.Label5)
        Me.gbxMain.Controls.Add(Me.txtPass)
        Me.gbxMain.Controls.Add(Me.txtConfirmPass)
        Me.gbxMain.Controls.Add(Me.Label4)
        Me.gbxMain.Location = New System.Drawing.Point(23, 12)
        Me.gbxMain.Name = "gbxMain"
        Me.gbxMain.Size = New System.Drawing.Size(300, 155)
        Me.gbxMain.TabIndex = 16
        Me.gbxMain.TabStop = False
        Me.gbxMain.Text = "VV用户："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label2.Location = New System.Drawing.Point(21, 179)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(293, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "说明：此密码用来保护您的帐户安全，登陆时需要输入"
        '
        'frmPassChg
        '
        Me.AcceptButton = Me.btnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(348, 276)
        Me.Controls.Add(Me.gbxMain)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPassChg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "密码修改"
        Me.gbxMain.ResumeLayout(False)
        Me.gbxMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

End Class
