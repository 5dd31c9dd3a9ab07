<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVVDetail
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVVDetail))
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.lblCo_Bank = New System.Windows.Forms.Label
        Me.lblCo_BankNum = New System.Windows.Forms.Label
        Me.lblCo_Duty = New System.Windows.Forms.Label
        Me.lblCo_Busi = New System.Windows.Forms.Label
        Me.lblCo_Addr = New System.Windows.Forms.Label
        Me.lblCo_Name = New System.Windows.Forms.Label
        Me.lblVV_Mobile = New System.Windows.Forms.Label
        Me.lblVV_Tel = New System.Windows.Forms.Label
        Me.lblVV_City = New System.Windows.Forms.Label
        Me.lblVV_Province = New System.Windows.Forms.Label
        Me.lblVV_Country = New System.Windows.Forms.Label
        Me.lblVV_BirthDay = New System.Windows.Forms.Label
        Me.lblVV_BirthMon = New System.Windows.Forms.Label
        Me.lblVV_Old = New System.Windows.Forms.Label
        Me.lblVV_Sex = New System.Windows.Forms.Label
        Me.lblVV_Sign = New System.Windows.Forms.Label
        Me.lblVV_Grade = New System.Windows.Forms.Label
        Me.lblVVID = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.txtVV_Cont = New System.Windows.Forms.TextBox
        Me.DsVVUserInfo1 = New libUser.dsVVUserInfo
        Me.lblVV_Web = New System.Windows.Forms.LinkLabel
        Me.lblCo_Web = New System.Windows.Forms.LinkLabel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(265, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "城  市:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "个性签名:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "国家/地区:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(163, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "省  份:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(362, 113)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 12)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "日"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(329, 113)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(17, 12)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "月"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(265, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "生  日:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(163, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "年  龄:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "性  别:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.8784!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.1216!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 88.65741!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.34259!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(565, 549)
        Me.TableLayoutPanel1.TabIndex = 29
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblCo_Web)
        Me.Panel1.Controls.Add(Me.lblVV_Web)
        Me.Panel1.Controls.Add(Me.txtVV_Cont)
        Me.Panel1.Controls.Add(Me.txtEMail)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.lblCo_Bank)
        Me.Panel1.Controls.Add(Me.lblCo_BankNum)
        Me.Panel1.Controls.Add(Me.lblCo_Duty)
        Me.Panel1.Controls.Add(Me.lblCo_Busi)
        Me.Panel1.Controls.Add(Me.lblCo_Addr)
        Me.Panel1.Controls.Add(Me.lblCo_Name)
        Me.Panel1.Controls.Add(Me.lblVV_Mobile)
        Me.Panel1.Controls.Add(Me.lblVV_Tel)
        Me.Panel1.Controls.Add(Me.lblVV_City)
        Me.Panel1.Controls.Add(Me.lblVV_Province)
        Me.Panel1.Controls.Add(Me.lblVV_Country)
        Me.Panel1.Controls.Add(Me.lblVV_BirthDay)
        Me.Panel1.Controls.Add(Me.lblVV_BirthMon)
        Me.Panel1.Controls.Add(Me.lblVV_Old)
        Me.Panel1.Controls.Add(Me.lblVV_Sex)
        Me.Panel1.Controls.Add(Me.lblVV_Sign)
        Me.Panel1.Controls.Add(Me.lblVV_Grade)
        Me.Panel1.Controls.Add(Me.lblVVID)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(98, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(464, 480)
        Me.Panel1.TabIndex = 30
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(37, 566)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(391, 10)
        Me.PictureBox4.TabIndex = 70
        Me.PictureBox4.TabStop = False
        '
        'lblCo_Bank
        '
        Me.lblCo_Bank.AutoSize = True
        Me.lblCo_Bank.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVCOINFO.CO_BANK", True))
        Me.lblCo_Bank.Location = New System.Drawing.Point(101, 522)
        Me.lblCo_Bank.Name = "lblCo_Bank"
        Me.lblCo_Bank.Size = New System.Drawing.Size(0, 12)
        Me.lblCo_Bank.TabIndex = 68
        '
        'lblCo_BankNum
        '
        Me.lblCo_BankNum.AutoSize = True
        Me.lblCo_BankNum.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVCOINFO.CO_BANKACCOUNT", True))
        Me.lblCo_BankNum.Location = New System.Drawing.Point(101, 497)
        Me.lblCo_BankNum.Name = "lblCo_BankNum"
        Me.lblCo_BankNum.Size = New System.Drawing.Size(0, 12)
        Me.lblCo_BankNum.TabIndex = 67
        '
        'lblCo_Duty
        '
        Me.lblCo_Duty.AutoSize = True
        Me.lblCo_Duty.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVCOINFO.CO_DUTY", True))
        Me.lblCo_Duty.Location = New System.Drawing.Point(101, 472)
        Me.lblCo_Duty.Name = "lblCo_Duty"
        Me.lblCo_Duty.Size = New System.Drawing.Size(0, 12)
        Me.lblCo_Duty.TabIndex = 66
        '
        'lblCo_Busi
        '
        Me.lblCo_Busi.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVCOINFO.CO_BUSI", True))
        Me.lblCo_Busi.Location = New System.Drawing.Point(101, 433)
        Me.lblCo_Busi.Name = "lblCo_Busi"
        Me.lblCo_Busi.Size = New System.Drawing.Size(327, 39)
        Me.lblCo_Busi.TabIndex = 65
        '
        'lblCo_Addr
        '
        Me.lblCo_Addr.AutoSize = True
        Me.lblCo_Addr.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVCOINFO.CO_ADDR", True))
        Me.lblCo_Addr.Location = New System.Drawing.Point(101, 408)
        Me.lblCo_Addr.Name = "lblCo_Addr"
        Me.lblCo_Addr.Size = New System.Drawing.Size(0, 12)
        Me.lblCo_Addr.TabIndex = 64
        '
        'lblCo_Name
        '
        Me.lblCo_Name.AutoSize = True
        Me.lblCo_Name.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVCOINFO.CO_NAME", True))
        Me.lblCo_Name.Location = New System.Drawing.Point(101, 383)
        Me.lblCo_Name.Name = "lblCo_Name"
        Me.lblCo_Name.Size = New System.Drawing.Size(0, 12)
        Me.lblCo_Name.TabIndex = 63
        '
        'lblVV_Mobile
        '
        Me.lblVV_Mobile.AutoSize = True
        Me.lblVV_Mobile.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERS.VV_MOBILE", True))
        Me.lblVV_Mobile.Location = New System.Drawing.Point(235, 208)
        Me.lblVV_Mobile.Name = "lblVV_Mobile"
        Me.lblVV_Mobile.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Mobile.TabIndex = 59
        '
        'lblVV_Tel
        '
        Me.lblVV_Tel.AutoSize = True
        Me.lblVV_Tel.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERS.VV_TEL", True))
        Me.lblVV_Tel.Location = New System.Drawing.Point(85, 208)
        Me.lblVV_Tel.Name = "lblVV_Tel"
        Me.lblVV_Tel.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Tel.TabIndex = 58
        '
        'lblVV_City
        '
        Me.lblVV_City.AutoSize = True
        Me.lblVV_City.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_CITY", True))
        Me.lblVV_City.Location = New System.Drawing.Point(312, 140)
        Me.lblVV_City.Name = "lblVV_City"
        Me.lblVV_City.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_City.TabIndex = 57
        '
        'lblVV_Province
        '
        Me.lblVV_Province.AutoSize = True
        Me.lblVV_Province.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_PROVINCE", True))
        Me.lblVV_Province.Location = New System.Drawing.Point(212, 140)
        Me.lblVV_Province.Name = "lblVV_Province"
        Me.lblVV_Province.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Province.TabIndex = 56
        '
        'lblVV_Country
        '
        Me.lblVV_Country.AutoSize = True
        Me.lblVV_Country.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_COUNTRY", True))
        Me.lblVV_Country.Location = New System.Drawing.Point(95, 140)
        Me.lblVV_Country.Name = "lblVV_Country"
        Me.lblVV_Country.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Country.TabIndex = 55
        '
        'lblVV_BirthDay
        '
        Me.lblVV_BirthDay.AutoSize = True
        Me.lblVV_BirthDay.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_BIRTH_DAY", True))
        Me.lblVV_BirthDay.Location = New System.Drawing.Point(346, 113)
        Me.lblVV_BirthDay.Name = "lblVV_BirthDay"
        Me.lblVV_BirthDay.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_BirthDay.TabIndex = 54
        '
        'lblVV_BirthMon
        '
        Me.lblVV_BirthMon.AutoSize = True
        Me.lblVV_BirthMon.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_BIRTH_MONTH", True))
        Me.lblVV_BirthMon.Location = New System.Drawing.Point(312, 113)
        Me.lblVV_BirthMon.Name = "lblVV_BirthMon"
        Me.lblVV_BirthMon.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_BirthMon.TabIndex = 53
        '
        'lblVV_Old
        '
        Me.lblVV_Old.AutoSize = True
        Me.lblVV_Old.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_OLD", True))
        Me.lblVV_Old.Location = New System.Drawing.Point(212, 113)
        Me.lblVV_Old.Name = "lblVV_Old"
        Me.lblVV_Old.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Old.TabIndex = 52
        '
        'lblVV_Sex
        '
        Me.lblVV_Sex.AutoSize = True
        Me.lblVV_Sex.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_SEX", True))
        Me.lblVV_Sex.Location = New System.Drawing.Point(95, 113)
        Me.lblVV_Sex.Name = "lblVV_Sex"
        Me.lblVV_Sex.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Sex.TabIndex = 51
        '
        'lblVV_Sign
        '
        Me.lblVV_Sign.AutoSize = True
        Me.lblVV_Sign.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_SIGN", True))
        Me.lblVV_Sign.Location = New System.Drawing.Point(95, 48)
        Me.lblVV_Sign.Name = "lblVV_Sign"
        Me.lblVV_Sign.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Sign.TabIndex = 50
        '
        'lblVV_Grade
        '
        Me.lblVV_Grade.AutoSize = True
        Me.lblVV_Grade.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERS.GRADE", True))
        Me.lblVV_Grade.Location = New System.Drawing.Point(355, 22)
        Me.lblVV_Grade.Name = "lblVV_Grade"
        Me.lblVV_Grade.Size = New System.Drawing.Size(0, 12)
        Me.lblVV_Grade.TabIndex = 49
        '
        'lblVVID
        '
        Me.lblVVID.AutoSize = True
        Me.lblVVID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERS.VV_ID", True))
        Me.lblVVID.Location = New System.Drawing.Point(97, 22)
        Me.lblVVID.Name = "lblVVID"
        Me.lblVVID.Size = New System.Drawing.Size(0, 12)
        Me.lblVVID.TabIndex = 48
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERS.VV_NAME", True))
        Me.Label27.Location = New System.Drawing.Point(226, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(0, 12)
        Me.Label27.TabIndex = 48
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(36, 408)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "商家地址:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(36, 547)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 12)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "网店网址:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(36, 497)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 12)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "银行帐号:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(36, 522)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 12)
        Me.Label22.TabIndex = 47
        Me.Label22.Text = "开户行:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(36, 472)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 12)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "税号:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(36, 383)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 12)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "商家名称:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(36, 433)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 12)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "主营业务:"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsVVUserInfo1, "VVCOINFO.IS_PRODUCER", True))
        Me.CheckBox3.Location = New System.Drawing.Point(326, 354)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox3.TabIndex = 39
        Me.CheckBox3.Text = "我是厂商"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsVVUserInfo1, "VVCOINFO.IS_SUPPLIER", True))
        Me.CheckBox2.Location = New System.Drawing.Point(185, 354)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(84, 16)
        Me.CheckBox2.TabIndex = 40
        Me.CheckBox2.Text = "我是经销商"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DsVVUserInfo1, "VVCOINFO.IS_STORE", True))
        Me.CheckBox1.Location = New System.Drawing.Point(36, 354)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1.TabIndex = 38
        Me.CheckBox1.Text = "我是店铺商家"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(30, 269)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(185, 12)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "其它常用联系方式(如QQ、MSN等):"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(30, 239)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 12)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "邮  箱:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(30, 301)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 12)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "个人主页:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(30, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "电  话:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(182, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "手  机:"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(93, 334)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(332, 10)
        Me.PictureBox3.TabIndex = 32
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(93, 174)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(332, 10)
        Me.PictureBox2.TabIndex = 32
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(93, 88)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(332, 10)
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(30, 332)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 12)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "业务资料"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(30, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "更多资料"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(30, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "基本资料"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(315, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "等  级:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(32, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 12)
        Me.Label28.TabIndex = 29
        Me.Label28.Text = "VV帐号:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(163, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "昵  称:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(98, 489)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(464, 57)
        Me.Panel2.TabIndex = 31
        '
        'btnClose
        '
        Me.btnClose.BackgroundImage = My.Resources.Resources.btnClose16
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "btnClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.btnClose.Location = New System.Drawing.Point(330, 11)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = My.MySettings.Default.btnClose
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtEMail
        '
        Me.txtEMail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEMail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERS.VV_MAIL", True))
        Me.txtEMail.Location = New System.Drawing.Point(93, 239)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(332, 14)
        Me.txtEMail.TabIndex = 71
        '
        'txtVV_Cont
        '
        Me.txtVV_Cont.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVV_Cont.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERS.CONT", True))
        Me.txtVV_Cont.Location = New System.Drawing.Point(214, 269)
        Me.txtVV_Cont.Name = "txtVV_Cont"
        Me.txtVV_Cont.Size = New System.Drawing.Size(211, 14)
        Me.txtVV_Cont.TabIndex = 71
        '
        'DsVVUserInfo1
        '
        Me.DsVVUserInfo1.DataSetName = "dsVVUserInfo"
        Me.DsVVUserInfo1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblVV_Web
        '
        Me.lblVV_Web.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVUSERINFO.VV_WEB", True))
        Me.lblVV_Web.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.lblVV_Web.Location = New System.Drawing.Point(91, 301)
        Me.lblVV_Web.Name = "lblVV_Web"
        Me.lblVV_Web.Size = New System.Drawing.Size(334, 19)
        Me.lblVV_Web.TabIndex = 72
        Me.lblVV_Web.TabStop = True
        Me.lblVV_Web.Text = "http://"
        '
        'lblCo_Web
        '
        Me.lblCo_Web.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DsVVUserInfo1, "VVCOINFO.CO_WEB", True))
        Me.lblCo_Web.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.lblCo_Web.Location = New System.Drawing.Point(95, 544)
        Me.lblCo_Web.Name = "lblCo_Web"
        Me.lblCo_Web.Size = New System.Drawing.Size(330, 19)
        Me.lblCo_Web.TabIndex = 72
        Me.lblCo_Web.TabStop = True
        Me.lblCo_Web.Text = "http://"
        '
        'frmVVDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(565, 549)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVVDetail"
        Me.Text = "资料"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsVVUserInfo1 As libUser.dsVVUserInfo
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblVV_City As System.Windows.Forms.Label
    Friend WithEvents lblVV_Province As System.Windows.Forms.Label
    Friend WithEvents lblVV_Country As System.Windows.Forms.Label
    Friend WithEvents lblVV_BirthDay As System.Windows.Forms.Label
    Friend WithEvents lblVV_BirthMon As System.Windows.Forms.Label
    Friend WithEvents lblVV_Old As System.Windows.Forms.Label
    Friend WithEvents lblVV_Sex As System.Windows.Forms.Label
    Friend WithEvents lblVV_Sign As System.Windows.Forms.Label
    Friend WithEvents lblVV_Grade As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblVV_Mobile As System.Windows.Forms.Label
    Friend WithEvents lblVV_Tel As System.Windows.Forms.Label
    Friend WithEvents lblCo_Bank As System.Windows.Forms.Label
    Friend WithEvents lblCo_BankNum As System.Windows.Forms.Label
    Friend WithEvents lblCo_Duty As System.Windows.Forms.Label
    Friend WithEvents lblCo_Busi As System.Windows.Forms.Label
    Friend WithEvents lblCo_Addr As System.Windows.Forms.Label
    Friend WithEvents lblCo_Name As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVVID As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtVV_Cont As System.Windows.Forms.TextBox
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents lblVV_Web As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCo_Web As System.Windows.Forms.LinkLabel
End Class
