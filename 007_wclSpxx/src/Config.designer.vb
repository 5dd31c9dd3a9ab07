<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Config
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
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents tcConfig As System.Windows.Forms.TabControl
    Friend WithEvents tpTime As System.Windows.Forms.TabPage
    Friend WithEvents gbUpTime1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbType As System.Windows.Forms.GroupBox
    Friend WithEvents ckbDownSpxx As System.Windows.Forms.CheckBox
    Friend WithEvents cbkOpenBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbkShowLED As System.Windows.Forms.CheckBox
    Friend WithEvents btnTestLed As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPosPrnTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPosPrnTail As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbxScreen As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbxPrint As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents cbxPrintType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    'Windows 窗体设计器所必需
    Private components As System.ComponentModel.IContainer

    'Windows 窗体设计器所必需的 
    '注意: 可使用 Windows 窗体设计器修改窗体。 
    '不要使用代码编辑器进行修改。 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Config))
        Me.tcConfig = New System.Windows.Forms.TabControl
        Me.tpTime = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cbxScreen = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnTestLed = New System.Windows.Forms.Button
        Me.cbkShowLED = New System.Windows.Forms.CheckBox
        Me.gbType = New System.Windows.Forms.GroupBox
        Me.ckbDownSpxx = New System.Windows.Forms.CheckBox
        Me.gbUpTime1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbxPrintType = New System.Windows.Forms.ComboBox
        Me.cbxPrint = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPosPrnTail = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPosPrnTitle = New System.Windows.Forms.TextBox
        Me.cbkOpenBox = New System.Windows.Forms.CheckBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.tcConfig.SuspendLayout()
        Me.tpTime.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbType.SuspendLayout()
        Me.gbUpTime1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcConfig
        '
        Me.tcConfig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tcConfig.Controls.Add(Me.tpTime)
        Me.tcConfig.Location = New System.Drawing.Point(12, 12)
        Me.tcConfig.Name = "tcConfig"
        Me.tcConfig.SelectedIndex = 0
        Me.tcConfig.Size = New System.Drawing.Size(535, 459)
        Me.tcConfig.TabIndex = 0
        '
        'tpTime
        '
        Me.tpTime.Controls.Add(Me.GroupBox3)
        Me.tpTime.Controls.Add(Me.gbType)
        Me.tpTime.Controls.Add(Me.gbUpTime1)
        Me.tpTime.Location = New System.Drawing.Point(4, 21)
        Me.tpTime.Name = "tpTime"
        Me.tpTime.Size = New System.Drawing.Size(527, 434)
        Me.tpTime.TabIndex = 1
        Me.tpTime.Text = "基本设置"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cbxScreen)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.btnTestLed)
        Me.GroupBox3.Controls.Add(Me.cbkShowLED)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 344)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(534, 72)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "显示屏"
        '
        'cbxScreen
        '
        Me.cbxScreen.FormattingEnabled = True
        Me.cbxScreen.Items.AddRange(New Object() {"COM1", "COM2"})
        Me.cbxScreen.Location = New System.Drawing.Point(151, 35)
        Me.cbxScreen.Name = "cbxScreen"
        Me.cbxScreen.Size = New System.Drawing.Size(135, 20)
        Me.cbxScreen.TabIndex = 5
        Me.cbxScreen.Text = "COM1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(149, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "请选择显示屏使用的串口"
        '
        'btnTestLed
        '
        Me.btnTestLed.Location = New System.Drawing.Point(342, 34)
        Me.btnTestLed.Name = "btnTestLed"
        Me.btnTestLed.Size = New System.Drawing.Size(75, 20)
        Me.btnTestLed.TabIndex = 3
        Me.btnTestLed.Text = "测试显示屏"
        Me.btnTestLed.UseVisualStyleBackColor = True
        '
        'cbkShowLED
        '
        Me.cbkShowLED.Location = New System.Drawing.Point(29, 35)
        Me.cbkShowLED.Name = "cbkShowLED"
        Me.cbkShowLED.Size = New System.Drawing.Size(86, 20)
        Me.cbkShowLED.TabIndex = 1
        Me.cbkShowLED.Text = "使用显示屏"
        Me.cbkShowLED.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gbType
        '
        Me.gbType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbType.Controls.Add(Me.ckbDownSpxx)
        Me.gbType.Location = New System.Drawing.Point(16, 16)
        Me.gbType.Name = "gbType"
        Me.gbType.Size = New System.Drawing.Size(498, 48)
        Me.gbType.TabIndex = 6
        Me.gbType.TabStop = False
        Me.gbType.Text = "下载方式"
        '
        'ckbDownSpxx
        '
        Me.ckbDownSpxx.Checked = True
        Me.ckbDownSpxx.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbDownSpxx.Location = New System.Drawing.Point(16, 16)
        Me.ckbDownSpxx.Name = "ckbDownSpxx"
        Me.ckbDownSpxx.Size = New System.Drawing.Size(184, 24)
        Me.ckbDownSpxx.TabIndex = 0
        Me.ckbDownSpxx.Text = "商品信息网上获取"
        '
        'gbUpTime1
        '
        Me.gbUpTime1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbUpTime1.Controls.Add(Me.Label5)
        Me.gbUpTime1.Controls.Add(Me.cbxPrintType)
        Me.gbUpTime1.Controls.Add(Me.cbxPrint)
        Me.gbUpTime1.Controls.Add(Me.Label2)
        Me.gbUpTime1.Controls.Add(Me.Label4)
        Me.gbUpTime1.Controls.Add(Me.txtPosPrnTail)
        Me.gbUpTime1.Controls.Add(Me.Label1)
        Me.gbUpTime1.Controls.Add(Me.txtPosPrnTitle)
        Me.gbUpTime1.Controls.Add(Me.cbkOpenBox)
        Me.gbUpTime1.Location = New System.Drawing.Point(16, 80)
        Me.gbUpTime1.Name = "gbUpTime1"
        Me.gbUpTime1.Size = New System.Drawing.Size(498, 248)
        Me.gbUpTime1.TabIndex = 4
        Me.gbUpTime1.TabStop = False
        Me.gbUpTime1.Text = "打印设置"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "打印选择:"
        '
        'cbxPrintType
        '
        Me.cbxPrintType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbxPrintType.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbxPrintType.FormattingEnabled = True
        Me.cbxPrintType.Items.AddRange(New Object() {"不打印", "打印小票", "打印销售单"})
        Me.cbxPrintType.Location = New System.Drawing.Point(18, 35)
        Me.cbxPrintType.Name = "cbxPrintType"
        Me.cbxPrintType.Size = New System.Drawing.Size(112, 20)
        Me.cbxPrintType.TabIndex = 10
        Me.cbxPrintType.Text = "不打印"
        '
        'cbxPrint
        '
        Me.cbxPrint.FormattingEnabled = True
        Me.cbxPrint.Items.AddRange(New Object() {"LPT1", "LPT2"})
        Me.cbxPrint.Location = New System.Drawing.Point(153, 35)
        Me.cbxPrint.Name = "cbxPrint"
        Me.cbxPrint.Size = New System.Drawing.Size(135, 20)
        Me.cbxPrint.TabIndex = 5
        Me.cbxPrint.Text = "LPT1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 118)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "小票(销售单)尾注"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(151, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "请选择使用端口:"
        '
        'txtPosPrnTail
        '
        Me.txtPosPrnTail.Location = New System.Drawing.Point(18, 138)
        Me.txtPosPrnTail.Multiline = True
        Me.txtPosPrnTail.Name = "txtPosPrnTail"
        Me.txtPosPrnTail.Size = New System.Drawing.Size(320, 85)
        Me.txtPosPrnTail.TabIndex = 4
        Me.txtPosPrnTail.Text = "联系电话:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "小票(销售单)标题"
        '
        'txtPosPrnTitle
        '
        Me.txtPosPrnTitle.Location = New System.Drawing.Point(16, 84)
        Me.txtPosPrnTitle.Name = "txtPosPrnTitle"
        Me.txtPosPrnTitle.Size = New System.Drawing.Size(322, 21)
        Me.txtPosPrnTitle.TabIndex = 4
        Me.txtPosPrnTitle.Text = "微利商店"
        '
        'cbkOpenBox
        '
        Me.cbkOpenBox.Location = New System.Drawing.Point(367, 199)
        Me.cbkOpenBox.Name = "cbkOpenBox"
        Me.cbkOpenBox.Size = New System.Drawing.Size(86, 24)
        Me.cbkOpenBox.TabIndex = 1
        Me.cbkOpenBox.Text = "打开钱箱"
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(273, 20)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "退出(&Q)"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnOK
        '
        Me.btnOK.BackgroundImage = My.Resources.Resources.btnSave16
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOK.Location = New System.Drawing.Point(162, 20)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "保存(&S)"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnOK)
        Me.GroupBox1.Controls.Add(Me.btnExit)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 479)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(535, 52)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'Config
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(559, 541)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tcConfig)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "功能选项"
        Me.tcConfig.ResumeLayout(False)
        Me.tpTime.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbType.ResumeLayout(False)
        Me.gbUpTime1.ResumeLayout(False)
        Me.gbUpTime1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
End Class
