<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSP_SPXX_LC
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSP_SPXX_LC))
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbxSpdw = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.colSPTM = New System.Windows.Forms.ColumnHeader
        Me.colSPMC = New System.Windows.Forms.ColumnHeader
        Me.colSPJM = New System.Windows.Forms.ColumnHeader
        Me.txtSpjm = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbxSpys = New System.Windows.Forms.ComboBox
        Me.gbxSpxx = New System.Windows.Forms.GroupBox
        Me.ckbHyNotjf = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.txtSptm = New System.Windows.Forms.MaskedTextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblSplb = New System.Windows.Forms.Label
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnFind_Ys = New System.Windows.Forms.Button
        Me.btnFind_Dw = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSpmc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSpgg = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnHelp = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.GroupBox2.SuspendLayout()
        Me.gbxSpxx.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 23)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "单    位"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxSpdw
        '
        Me.cbxSpdw.Location = New System.Drawing.Point(72, 176)
        Me.cbxSpdw.Name = "cbxSpdw"
        Me.cbxSpdw.Size = New System.Drawing.Size(112, 20)
        Me.cbxSpdw.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "颜    色"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.ListView1)
        Me.GroupBox2.Location = New System.Drawing.Point(232, 81)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(406, 391)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "已存商品"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colSPTM, Me.colSPMC, Me.colSPJM})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.LabelWrap = False
        Me.ListView1.Location = New System.Drawing.Point(3, 17)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(400, 371)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 11
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'colSPTM
        '
        Me.colSPTM.Text = "商品条码"
        Me.colSPTM.Width = 120
        '
        'colSPMC
        '
        Me.colSPMC.Text = "商品名称"
        Me.colSPMC.Width = 155
        '
        'colSPJM
        '
        Me.colSPJM.Text = "商品简码"
        Me.colSPJM.Width = 80
        '
        'txtSpjm
        '
        Me.txtSpjm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSpjm.Location = New System.Drawing.Point(72, 88)
        Me.txtSpjm.Name = "txtSpjm"
        Me.txtSpjm.ReadOnly = True
        Me.txtSpjm.Size = New System.Drawing.Size(112, 21)
        Me.txtSpjm.TabIndex = 3
        Me.txtSpjm.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "所属类别*"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxSpys
        '
        Me.cbxSpys.Location = New System.Drawing.Point(72, 200)
        Me.cbxSpys.Name = "cbxSpys"
        Me.cbxSpys.Size = New System.Drawing.Size(112, 20)
        Me.cbxSpys.TabIndex = 4
        '
        'gbxSpxx
        '
        Me.gbxSpxx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbxSpxx.Controls.Add(Me.ckbHyNotjf)
        Me.gbxSpxx.Controls.Add(Me.GroupBox1)
        Me.gbxSpxx.Controls.Add(Me.txtSptm)
        Me.gbxSpxx.Controls.Add(Me.Label11)
        Me.gbxSpxx.Controls.Add(Me.lblSplb)
        Me.gbxSpxx.Controls.Add(Me.btnFind)
        Me.gbxSpxx.Controls.Add(Me.btnFind_Ys)
        Me.gbxSpxx.Controls.Add(Me.btnFind_Dw)
        Me.gbxSpxx.Controls.Add(Me.txtSpjm)
        Me.gbxSpxx.Controls.Add(Me.Label1)
        Me.gbxSpxx.Controls.Add(Me.cbxSpys)
        Me.gbxSpxx.Controls.Add(Me.Label2)
        Me.gbxSpxx.Controls.Add(Me.txtSpmc)
        Me.gbxSpxx.Controls.Add(Me.Label3)
        Me.gbxSpxx.Controls.Add(Me.Label4)
        Me.gbxSpxx.Controls.Add(Me.txtSpgg)
        Me.gbxSpxx.Controls.Add(Me.Label5)
        Me.gbxSpxx.Controls.Add(Me.Label6)
        Me.gbxSpxx.Controls.Add(Me.cbxSpdw)
        Me.gbxSpxx.Controls.Add(Me.Label7)
        Me.gbxSpxx.Location = New System.Drawing.Point(13, 81)
        Me.gbxSpxx.Name = "gbxSpxx"
        Me.gbxSpxx.Size = New System.Drawing.Size(216, 391)
        Me.gbxSpxx.TabIndex = 4
        Me.gbxSpxx.TabStop = False
        Me.gbxSpxx.Text = "基本信息"
        '
        'ckbHyNotjf
        '
        Me.ckbHyNotjf.AutoSize = True
        Me.ckbHyNotjf.Location = New System.Drawing.Point(72, 226)
        Me.ckbHyNotjf.Name = "ckbHyNotjf"
        Me.ckbHyNotjf.Size = New System.Drawing.Size(84, 16)
        Me.ckbHyNotjf.TabIndex = 19
        Me.ckbHyNotjf.Text = "不参与积分"
        Me.ckbHyNotjf.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.RichTextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 248)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 137)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "说明"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(186, 102)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = "零称商品是指使用电子称的商品" & Global.Microsoft.VisualBasic.ChrW(10) & "条码由三部分组成:" & Global.Microsoft.VisualBasic.ChrW(10) & "固定前三位270+标识零称商品的四位数字编码+6位数字的价格" & Global.Microsoft.VisualBasic.ChrW(10) & _
            "其中6位数字的价格是由电子称生成的."
        '
        'txtSptm
        '
        Me.txtSptm.Culture = New System.Globalization.CultureInfo("en-US")
        Me.txtSptm.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSptm.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Insert
        Me.txtSptm.Location = New System.Drawing.Point(105, 117)
        Me.txtSptm.Mask = "0000"
        Me.txtSptm.Name = "txtSptm"
        Me.txtSptm.RejectInputOnFirstFailure = True
        Me.txtSptm.Size = New System.Drawing.Size(45, 21)
        Me.txtSptm.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(72, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "270+"
        '
        'lblSplb
        '
        Me.lblSplb.AutoSize = True
        Me.lblSplb.Location = New System.Drawing.Point(72, 31)
        Me.lblSplb.Name = "lblSplb"
        Me.lblSplb.Size = New System.Drawing.Size(41, 12)
        Me.lblSplb.TabIndex = 15
        Me.lblSplb.Text = "零称类"
        '
        'btnFind
        '
        Me.btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        Me.btnFind.Location = New System.Drawing.Point(184, 112)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(24, 23)
        Me.btnFind.TabIndex = 14
        '
        'btnFind_Ys
        '
        Me.btnFind_Ys.Image = CType(resources.GetObject("btnFind_Ys.Image"), System.Drawing.Image)
        Me.btnFind_Ys.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFind_Ys.Location = New System.Drawing.Point(184, 200)
        Me.btnFind_Ys.Name = "btnFind_Ys"
        Me.btnFind_Ys.Size = New System.Drawing.Size(24, 20)
        Me.btnFind_Ys.TabIndex = 13
        '
        'btnFind_Dw
        '
        Me.btnFind_Dw.Image = CType(resources.GetObject("btnFind_Dw.Image"), System.Drawing.Image)
        Me.btnFind_Dw.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFind_Dw.Location = New System.Drawing.Point(184, 176)
        Me.btnFind_Dw.Name = "btnFind_Dw"
        Me.btnFind_Dw.Size = New System.Drawing.Size(24, 20)
        Me.btnFind_Dw.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "商品简码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpmc
        '
        Me.txtSpmc.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtSpmc.Location = New System.Drawing.Point(72, 56)
        Me.txtSpmc.Name = "txtSpmc"
        Me.txtSpmc.Size = New System.Drawing.Size(112, 21)
        Me.txtSpmc.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "商品名称*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 23)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "商品条码*"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpgg
        '
        Me.txtSpgg.Location = New System.Drawing.Point(72, 144)
        Me.txtSpgg.Name = "txtSpgg"
        Me.txtSpgg.Size = New System.Drawing.Size(112, 21)
        Me.txtSpgg.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "规格型号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = My.Resources.Resources.btnAdd32
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnAdd.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnAdd", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.ImageKey = "(无)"
        Me.btnAdd.Location = New System.Drawing.Point(125, 13)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(96, 44)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = My.MySettings.Default.btnAdd
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackgroundImage = My.Resources.Resources.btnSave32
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSave.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnSave", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImageKey = "(无)"
        Me.btnSave.Location = New System.Drawing.Point(239, 13)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 44)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = My.MySettings.Default.btnSave
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnExit
        '
        Me.btnExit.BackgroundImage = My.Resources.Resources.btnClose32
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnExit.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImageKey = "(无)"
        Me.btnExit.Location = New System.Drawing.Point(353, 13)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(96, 44)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = My.MySettings.Default.btnClose
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnHelp)
        Me.GroupBox3.Controls.Add(Me.btnExit)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Controls.Add(Me.btnAdd)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(625, 63)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.AutoEllipsis = True
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.BackgroundImage = My.Resources.Resources.btnHelp32
        Me.btnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ForeColor = System.Drawing.Color.Transparent
        Me.btnHelp.Location = New System.Drawing.Point(591, 13)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 33)
        Me.btnHelp.TabIndex = 50
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'frmSP_SPXX_LC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 484)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbxSpxx)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSP_SPXX_LC"
        Me.Text = "零称商品信息"
        Me.GroupBox2.ResumeLayout(False)
        Me.gbxSpxx.ResumeLayout(False)
        Me.gbxSpxx.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbxSpdw As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents colSPTM As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSPMC As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSPJM As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnFind_Ys As System.Windows.Forms.Button
    Friend WithEvents btnFind_Dw As System.Windows.Forms.Button
    Friend WithEvents txtSpjm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxSpys As System.Windows.Forms.ComboBox
    Friend WithEvents gbxSpxx As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSpmc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSpgg As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSplb As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtSptm As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ckbHyNotjf As System.Windows.Forms.CheckBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
