<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyInfo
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
        Me.Label0 = New System.Windows.Forms.Label()
        Me.lblVV_ID = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVV_NAME = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblVV_MOBILE = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblVV_TEL = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblVV_MAIL = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblGRADE = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblREMAIN = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblGOLDS = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblCO_NAME = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.gbxMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxMain
        '
        Me.gbxMain.Controls.Add(Me.Label0)
        Me.gbxMain.Controls.Add(Me.lblVV_ID)
        Me.gbxMain.Controls.Add(Me.Label1)
        Me.gbxMain.Controls.Add(Me.lblVV_NAME)
        Me.gbxMain.Controls.Add(Me.Label2)
        Me.gbxMain.Controls.Add(Me.lblVV_MOBILE)
        Me.gbxMain.Controls.Add(Me.Label3)
        Me.gbxMain.Controls.Add(Me.lblVV_TEL)
        Me.gbxMain.Controls.Add(Me.Label4)
        Me.gbxMain.Controls.Add(Me.lblVV_MAIL)
        Me.gbxMain.Controls.Add(Me.Label5)
        Me.gbxMain.Controls.Add(Me.lblGRADE)
        Me.gbxMain.Controls.Add(Me.Label6)
        Me.gbxMain.Controls.Add(Me.lblREMAIN)
        Me.gbxMain.Controls.Add(Me.Label7)
        Me.gbxMain.Controls.Add(Me.lblGOLDS)
        Me.gbxMain.Controls.Add(Me.Label8)
        Me.gbxMain.Controls.Add(Me.lblCO_NAME)
        Me.gbxMain.Location = New System.Drawing.Point(12, 12)
        Me.gbxMain.Name = "gbxMain"
        Me.gbxMain.Size = New System.Drawing.Size(330, 268)
        Me.gbxMain.TabIndex = 0
        Me.gbxMain.TabStop = False
        Me.gbxMain.Text = "VV用户信息"
        '
        'Label0
        '
        Me.Label0.Location = New System.Drawing.Point(16, 24)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(90, 18)
        Me.Label0.TabIndex = 0
        Me.Label0.Text = "VV号："
        '
        'lblVV_ID
        '
        Me.lblVV_ID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVV_ID.Location = New System.Drawing.Point(112, 24)
        Me.lblVV_ID.Name = "lblVV_ID"
        Me.lblVV_ID.Size = New System.Drawing.Size(200, 18)
        Me.lblVV_ID.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 18)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "用户名："
        '
        'lblVV_NAME
        '
        Me.lblVV_NAME.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVV_NAME.Location = New System.Drawing.Point(112, 50)
        Me.lblVV_NAME.Name = "lblVV_NAME"
        Me.lblVV_NAME.Size = New System.Drawing.Size(200, 18)
        Me.lblVV_NAME.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "手机号码："
        '
        'lblVV_MOBILE
        '
        Me.lblVV_MOBILE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVV_MOBILE.Location = New System.Drawing.Point(112, 76)
        Me.lblVV_MOBILE.Name = "lblVV_MOBILE"
        Me.lblVV_MOBILE.Size = New System.Drawing.Size(200, 18)
        Me.lblVV_MOBILE.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 18)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "联系电话："
        '
        'lblVV_TEL
        '
        Me.lblVV_TEL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVV_TEL.Location = New System.Drawing.Point(112, 102)
        Me.lblVV_TEL.Name = "lblVV_TEL"
        Me.lblVV_TEL.Size = New System.Drawing.Size(200, 18)
        Me.lblVV_TEL.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 18)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "电子邮箱："
        '
        'lblVV_MAIL
        '
        Me.lblVV_MAIL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVV_MAIL.Location = New System.Drawing.Point(112, 128)
        Me.lblVV_MAIL.Name = "lblVV_MAIL"
        Me.lblVV_MAIL.Size = New System.Drawing.Size(200, 18)
        Me.lblVV_MAIL.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "等级："
        '
        'lblGRADE
        '
        Me.lblGRADE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGRADE.Location = New System.Drawing.Point(112, 154)
        Me.lblGRADE.Name = "lblGRADE"
        Me.lblGRADE.Size = New System.Drawing.Size(200, 18)
        Me.lblGRADE.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 18)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "升级还需销售："
        '
        'lblREMAIN
        '
        Me.lblREMAIN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblREMAIN.Location = New System.Drawing.Point(112, 180)
        Me.lblREMAIN.Name = "lblREMAIN"
        Me.lblREMAIN.Size = New System.Drawing.Size(200, 18)
        Me.lblREMAIN.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 18)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "VV币："
        '
        'lblGOLDS
        '
        Me.lblGOLDS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGOLDS.Location = New System.Drawing.Point(112, 206)
        Me.lblGOLDS.Name = "lblGOLDS"
        Me.lblGOLDS.Size = New System.Drawing.Size(200, 18)
        Me.lblGOLDS.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 18)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "单位名称："
        '
        'lblCO_NAME
        '
        Me.lblCO_NAME.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCO_NAME.Location = New System.Drawing.Point(112, 232)
        Me.lblCO_NAME.Name = "lblCO_NAME"
        Me.lblCO_NAME.Size = New System.Drawing.Size(200, 18)
        Me.lblCO_NAME.TabIndex = 17
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = Global.wclUser.My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.wclUser.My.MySettings.Default, "btnExit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(267, 290)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = Global.wclUser.My.MySettings.Default.btnExit
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmMyInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(354, 325)
        Me.Controls.Add(Me.gbxMain)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMyInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "我的信息"
        Me.gbxMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbxMain As System.Windows.Forms.GroupBox
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents lblVV_ID As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVV_NAME As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblVV_MOBILE As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVV_TEL As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblVV_MAIL As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblGRADE As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblREMAIN As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblGOLDS As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblCO_NAME As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
