<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCSB_MODI
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtParaCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTypeCode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtParaName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMemo As System.Windows.Forms.TextBox
    Friend WithEvents lblTypeName As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnModi As System.Windows.Forms.Button

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCSB_MODI))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnModi = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtParaCode = New System.Windows.Forms.TextBox()
        Me.lblTypeCode = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtParaName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.lblTypeName = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.txtHelp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(24, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(424, 3)
        Me.Label6.TabIndex = 20
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnModi
        '
        Me.btnModi.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnModi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnModi.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnModi.Location = New System.Drawing.Point(224, 184)
        Me.btnModi.Name = "btnModi"
        Me.btnModi.Size = New System.Drawing.Size(75, 23)
        Me.btnModi.TabIndex = 19
        Me.btnModi.Text = My.MySettings.Default.btnSave
        Me.btnModi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClose.Location = New System.Drawing.Point(336, 184)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 18
        Me.btnClose.Text = My.MySettings.Default.btnClose
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtParaCode
        '
        Me.txtParaCode.Location = New System.Drawing.Point(120, 56)
        Me.txtParaCode.Name = "txtParaCode"
        Me.txtParaCode.ReadOnly = True
        Me.txtParaCode.Size = New System.Drawing.Size(304, 21)
        Me.txtParaCode.TabIndex = 17
        '
        'lblTypeCode
        '
        Me.lblTypeCode.ForeColor = System.Drawing.Color.Blue
        Me.lblTypeCode.Location = New System.Drawing.Point(128, 24)
        Me.lblTypeCode.Name = "lblTypeCode"
        Me.lblTypeCode.Size = New System.Drawing.Size(48, 23)
        Me.lblTypeCode.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(56, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "类型代码"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(56, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "参数代码"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(56, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "参数名称"
        '
        'txtParaName
        '
        Me.txtParaName.Location = New System.Drawing.Point(120, 88)
        Me.txtParaName.Name = "txtParaName"
        Me.txtParaName.Size = New System.Drawing.Size(304, 21)
        Me.txtParaName.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(56, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "备注"
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(120, 120)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(304, 21)
        Me.txtMemo.TabIndex = 15
        '
        'lblTypeName
        '
        Me.lblTypeName.ForeColor = System.Drawing.Color.Blue
        Me.lblTypeName.Location = New System.Drawing.Point(256, 24)
        Me.lblTypeName.Name = "lblTypeName"
        Me.lblTypeName.Size = New System.Drawing.Size(160, 23)
        Me.lblTypeName.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(184, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "类型名称"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtHelp})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 216)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(480, 22)
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'txtHelp
        '
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.Size = New System.Drawing.Size(465, 17)
        Me.txtHelp.Spring = True
        Me.txtHelp.Text = "帮助"
        Me.txtHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCSB_MODI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(480, 238)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnModi)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtParaCode)
        Me.Controls.Add(Me.lblTypeCode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtParaName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.lblTypeName)
        Me.Controls.Add(Me.Label7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCSB_MODI"
        Me.Text = "参数修改"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtHelp As System.Windows.Forms.ToolStripStatusLabel
End Class
