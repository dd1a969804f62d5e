Partial Class mitefc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mitefc))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.TextBoxInfo = New System.Windows.Forms.TextBox()
        Me.ButtonXiuGai = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxDamage = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonT1 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxShouBei = New System.Windows.Forms.CheckBox()
        Me.TextBoxShouBei = New System.Windows.Forms.TextBox()
        Me.TextBoxBaoJi = New System.Windows.Forms.TextBox()
        Me.TextBoxGeDang = New System.Windows.Forms.TextBox()
        Me.CheckBoxGeDang = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBaoJi = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKuoZhan = New System.Windows.Forms.CheckBox()
        Me.TextBoxKuoZhan = New System.Windows.Forms.TextBox()
        Me.TextBoxJieZhiShaShou = New System.Windows.Forms.TextBox()
        Me.TextBoxWangLingShaShou = New System.Windows.Forms.TextBox()
        Me.TextBoxHuoYanFuJia = New System.Windows.Forms.TextBox()
        Me.TextBoxJiaoXie = New System.Windows.Forms.TextBox()
        Me.TextBoxJiTui = New System.Windows.Forms.TextBox()
        Me.TextBoxChuanTou = New System.Windows.Forms.TextBox()
        Me.CheckBoxChuanTou = New System.Windows.Forms.CheckBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.TextBoxChongJi = New System.Windows.Forms.TextBox()
        Me.TextBoxHuoShi = New System.Windows.Forms.TextBox()
        Me.CheckBoxChongJi = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHuoShi = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLiLiang = New System.Windows.Forms.CheckBox()
        Me.TextBoxLiLiang = New System.Windows.Forms.TextBox()
        Me.CheckBoxGong = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDiaoEr = New System.Windows.Forms.CheckBox()
        Me.TextBoxDiaoEr = New System.Windows.Forms.TextBox()
        Me.CheckBoxShouGe = New System.Windows.Forms.CheckBox()
        Me.TextBoxShouGe = New System.Windows.Forms.TextBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxQuality = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBoxJiaoXie = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJieZhiShaShou = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWangLingShaShou = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHuoYanFuJia = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJiTui = New System.Windows.Forms.CheckBox()
        Me.TextBoxTanSheBaoHu = New System.Windows.Forms.TextBox()
        Me.TextBoxBaoZhaBaoHu = New System.Windows.Forms.TextBox()
        Me.TextBoxHuoYanBaoHu = New System.Windows.Forms.TextBox()
        Me.TextBoxShuiXiaSuJue = New System.Windows.Forms.TextBox()
        Me.TextBoxLingHuoYiDong = New System.Windows.Forms.TextBox()
        Me.CheckBoxLingHuoYiDong = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTanSheBaoHu = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBaoZhaBaoHu = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShuiXiaSuJue = New System.Windows.Forms.CheckBox()
        Me.CheckBoxHuoYanBaoHu = New System.Windows.Forms.CheckBox()
        Me.TextBoxXiXue = New System.Windows.Forms.TextBox()
        Me.TextBoxFeiWo = New System.Windows.Forms.TextBox()
        Me.CheckBoxFeiWo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxXiXue = New System.Windows.Forms.CheckBox()
        Me.TextBoxQiangDuo = New System.Windows.Forms.TextBox()
        Me.CheckBoxQiangDuo = New System.Windows.Forms.CheckBox()
        Me.TextBoxTuZai = New System.Windows.Forms.TextBox()
        Me.CheckBoxTuZai = New System.Windows.Forms.CheckBox()
        Me.TextBoxSuDu = New System.Windows.Forms.TextBox()
        Me.CheckBoxSuDu = New System.Windows.Forms.CheckBox()
        Me.TextBoxJingJi = New System.Windows.Forms.TextBox()
        Me.CheckBoxJingJi = New System.Windows.Forms.CheckBox()
        Me.TextBoxJiYun = New System.Windows.Forms.TextBox()
        Me.TextBoxKanFa = New System.Windows.Forms.TextBox()
        Me.TextBoxFengLi = New System.Windows.Forms.TextBox()
        Me.TextBoxXiaoLv = New System.Windows.Forms.TextBox()
        Me.TextBoxShuiXia = New System.Windows.Forms.TextBox()
        Me.TextBoxZaiSheng = New System.Windows.Forms.TextBox()
        Me.TextBoxNaiLi = New System.Windows.Forms.TextBox()
        Me.CheckBoxJiYun = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBoxShiYun = New System.Windows.Forms.TextBox()
        Me.TextBoxJingZhun = New System.Windows.Forms.TextBox()
        Me.RadioButtonShiYun = New System.Windows.Forms.RadioButton()
        Me.RadioButtonJingZhun = New System.Windows.Forms.RadioButton()
        Me.CheckBoxKanFa = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFengLi = New System.Windows.Forms.CheckBox()
        Me.CheckBoxXiaoLv = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShuiXia = New System.Windows.Forms.CheckBox()
        Me.CheckBoxZaiSheng = New System.Windows.Forms.CheckBox()
        Me.CheckBoxNaiLi = New System.Windows.Forms.CheckBox()
        Me.TextBoxNaiJiu = New System.Windows.Forms.TextBox()
        Me.TextBoxShuaiLuo = New System.Windows.Forms.TextBox()
        Me.TextBoxBaoHu = New System.Windows.Forms.TextBox()
        Me.CheckBoxNaiJiu = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShuaiLuo = New System.Windows.Forms.CheckBox()
        Me.CheckBoxBaoHu = New System.Windows.Forms.CheckBox()
        Me.ButtonT2 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LabelZ = New System.Windows.Forms.Label()
        Me.LabelY = New System.Windows.Forms.Label()
        Me.LabelX = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBoxV3 = New System.Windows.Forms.TextBox()
        Me.TextBoxV2 = New System.Windows.Forms.TextBox()
        Me.TextBoxV1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.LabelNowZ = New System.Windows.Forms.Label()
        Me.LabelNowY = New System.Windows.Forms.Label()
        Me.LabelNowX = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LabelShowID = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.LabelIsTang = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LabelSpeed = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.LabelHour = New System.Windows.Forms.Label()
        Me.LabelDay = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxExp = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LabelLevel = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBoxExp = New System.Windows.Forms.TextBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBoxDimension = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CheckBoxNow = New System.Windows.Forms.CheckBox()
        Me.TextBoxNowZ = New System.Windows.Forms.TextBox()
        Me.TextBoxNowY = New System.Windows.Forms.TextBox()
        Me.TextBoxNowX = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxH = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxNutrition = New System.Windows.Forms.CheckBox()
        Me.ComboBoxWalkSpeed = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBoxTang = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.TextBoxDiaoLingB = New System.Windows.Forms.TextBox()
        Me.TextBoxZhongDuB = New System.Windows.Forms.TextBox()
        Me.TextBoxXuRuoB = New System.Windows.Forms.TextBox()
        Me.TextBoxJiEB = New System.Windows.Forms.TextBox()
        Me.TextBoxShiMingB = New System.Windows.Forms.TextBox()
        Me.TextBoxFanWeiB = New System.Windows.Forms.TextBox()
        Me.TextBoxShunJianShangHaiB = New System.Windows.Forms.TextBox()
        Me.TextBoxWaJuePiLaoB = New System.Windows.Forms.TextBox()
        Me.CheckBoxDiaoLingB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxZhongDuB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxXuRuoB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxJiEB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShiMingB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFanWeiB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShunJianShangHaiB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWaJuePiLaoB = New System.Windows.Forms.CheckBox()
        Me.TextBoxHuanManB = New System.Windows.Forms.TextBox()
        Me.CheckBoxHuanManB = New System.Windows.Forms.CheckBox()
        Me.ButtonBUFFClear = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TextBoxShangHaiXiShouB = New System.Windows.Forms.TextBox()
        Me.TextBoxShengMingTiShengB = New System.Windows.Forms.TextBox()
        Me.CheckBoxShangHaiXiShouB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShengMingTiShengB = New System.Windows.Forms.CheckBox()
        Me.ComboBoxShunJianZhiLiaoB = New System.Windows.Forms.ComboBox()
        Me.TextBoxShunJianZhiLiaoB = New System.Windows.Forms.TextBox()
        Me.CheckBoxShunJianZhiLiaoB = New System.Windows.Forms.CheckBox()
        Me.ComboBoxBaoHe = New System.Windows.Forms.ComboBox()
        Me.TextBoxBaoHeB = New System.Windows.Forms.TextBox()
        Me.CheckBoxBaoHeB = New System.Windows.Forms.CheckBox()
        Me.ComboBoxJiPo = New System.Windows.Forms.ComboBox()
        Me.TextBoxJiPoB = New System.Windows.Forms.TextBox()
        Me.CheckBoxJiPoB = New System.Windows.Forms.CheckBox()
        Me.ComboBoxKangHuo = New System.Windows.Forms.ComboBox()
        Me.ComboBoxKangXing = New System.Windows.Forms.ComboBox()
        Me.ComboBoxShengMing = New System.Windows.Forms.ComboBox()
        Me.ComboBoxLiLiang = New System.Windows.Forms.ComboBox()
        Me.ComboBoxShuiXia = New System.Windows.Forms.ComboBox()
        Me.ComboBoxYinShen = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSuDu = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTiaoYue = New System.Windows.Forms.ComboBox()
        Me.ComboBoxYeShi = New System.Windows.Forms.ComboBox()
        Me.TextBoxKangHuoB = New System.Windows.Forms.TextBox()
        Me.TextBoxKangXingB = New System.Windows.Forms.TextBox()
        Me.TextBoxShengMingB = New System.Windows.Forms.TextBox()
        Me.TextBoxLiLiangB = New System.Windows.Forms.TextBox()
        Me.TextBoxShuiXiaB = New System.Windows.Forms.TextBox()
        Me.TextBoxYinShenB = New System.Windows.Forms.TextBox()
        Me.TextBoxSuDuB = New System.Windows.Forms.TextBox()
        Me.TextBoxTiaoYueB = New System.Windows.Forms.TextBox()
        Me.TextBoxYeShiB = New System.Windows.Forms.TextBox()
        Me.CheckBoxKangHuoB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKangXingB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShengMingB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxLiLiangB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShuiXiaB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxYinShenB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSuDuB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTiaoYueB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxYeShiB = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBoxSubType = New System.Windows.Forms.TextBox()
        Me.TextBoxDamage = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBoxS1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxS1 = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ButtonT3 = New System.Windows.Forms.Button()
        Me.ButtonT4 = New System.Windows.Forms.Button()
        Me.ButtonT5 = New System.Windows.Forms.Button()
        Me.ButtonT0 = New System.Windows.Forms.Button()
        Me.GroupBoxTest = New System.Windows.Forms.GroupBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBoxTest.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 215)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(312, 125)
        Me.RichTextBox1.TabIndex = 2
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonClear)
        Me.GroupBox3.Controls.Add(Me.TextBoxInfo)
        Me.GroupBox3.Controls.Add(Me.ButtonXiuGai)
        Me.GroupBox3.Location = New System.Drawing.Point(581, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(119, 346)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "操作"
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(7, 229)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(106, 52)
        Me.ButtonClear.TabIndex = 14
        Me.ButtonClear.Text = "清空勾选"
        Me.ButtonClear.UseVisualStyleBackColor = True
        Me.ButtonClear.Visible = False
        '
        'TextBoxInfo
        '
        Me.TextBoxInfo.Location = New System.Drawing.Point(7, 18)
        Me.TextBoxInfo.Multiline = True
        Me.TextBoxInfo.Name = "TextBoxInfo"
        Me.TextBoxInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxInfo.Size = New System.Drawing.Size(106, 202)
        Me.TextBoxInfo.TabIndex = 13
        '
        'ButtonXiuGai
        '
        Me.ButtonXiuGai.Location = New System.Drawing.Point(6, 288)
        Me.ButtonXiuGai.Name = "ButtonXiuGai"
        Me.ButtonXiuGai.Size = New System.Drawing.Size(106, 52)
        Me.ButtonXiuGai.TabIndex = 12
        Me.ButtonXiuGai.Text = "读取"
        Me.ButtonXiuGai.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.CheckBoxDamage)
        Me.GroupBox12.Location = New System.Drawing.Point(273, 216)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(127, 42)
        Me.GroupBox12.TabIndex = 38
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "可选"
        '
        'CheckBoxDamage
        '
        Me.CheckBoxDamage.AutoSize = True
        Me.CheckBoxDamage.Location = New System.Drawing.Point(6, 20)
        Me.CheckBoxDamage.Name = "CheckBoxDamage"
        Me.CheckBoxDamage.Size = New System.Drawing.Size(96, 16)
        Me.CheckBoxDamage.TabIndex = 34
        Me.CheckBoxDamage.Text = "初始化耐久值"
        Me.CheckBoxDamage.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(24, 98)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(106, 52)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "加密"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(24, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 52)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "解密"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonT1
        '
        Me.ButtonT1.Location = New System.Drawing.Point(122, 384)
        Me.ButtonT1.Name = "ButtonT1"
        Me.ButtonT1.Size = New System.Drawing.Size(106, 52)
        Me.ButtonT1.TabIndex = 5
        Me.ButtonT1.Text = "修改(真）"
        Me.ButtonT1.UseVisualStyleBackColor = True
        Me.ButtonT1.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox20)
        Me.GroupBox4.Controls.Add(Me.TextBoxJieZhiShaShou)
        Me.GroupBox4.Controls.Add(Me.TextBoxWangLingShaShou)
        Me.GroupBox4.Controls.Add(Me.TextBoxHuoYanFuJia)
        Me.GroupBox4.Controls.Add(Me.TextBoxJiaoXie)
        Me.GroupBox4.Controls.Add(Me.TextBoxJiTui)
        Me.GroupBox4.Controls.Add(Me.TextBoxChuanTou)
        Me.GroupBox4.Controls.Add(Me.GroupBox12)
        Me.GroupBox4.Controls.Add(Me.CheckBoxChuanTou)
        Me.GroupBox4.Controls.Add(Me.GroupBox18)
        Me.GroupBox4.Controls.Add(Me.CheckBoxDiaoEr)
        Me.GroupBox4.Controls.Add(Me.TextBoxDiaoEr)
        Me.GroupBox4.Controls.Add(Me.CheckBoxShouGe)
        Me.GroupBox4.Controls.Add(Me.TextBoxShouGe)
        Me.GroupBox4.Controls.Add(Me.GroupBox11)
        Me.GroupBox4.Controls.Add(Me.CheckBoxJiaoXie)
        Me.GroupBox4.Controls.Add(Me.CheckBoxJieZhiShaShou)
        Me.GroupBox4.Controls.Add(Me.CheckBoxWangLingShaShou)
        Me.GroupBox4.Controls.Add(Me.CheckBoxHuoYanFuJia)
        Me.GroupBox4.Controls.Add(Me.CheckBoxJiTui)
        Me.GroupBox4.Controls.Add(Me.TextBoxTanSheBaoHu)
        Me.GroupBox4.Controls.Add(Me.TextBoxBaoZhaBaoHu)
        Me.GroupBox4.Controls.Add(Me.TextBoxHuoYanBaoHu)
        Me.GroupBox4.Controls.Add(Me.TextBoxShuiXiaSuJue)
        Me.GroupBox4.Controls.Add(Me.TextBoxLingHuoYiDong)
        Me.GroupBox4.Controls.Add(Me.CheckBoxLingHuoYiDong)
        Me.GroupBox4.Controls.Add(Me.CheckBoxTanSheBaoHu)
        Me.GroupBox4.Controls.Add(Me.CheckBoxBaoZhaBaoHu)
        Me.GroupBox4.Controls.Add(Me.CheckBoxShuiXiaSuJue)
        Me.GroupBox4.Controls.Add(Me.CheckBoxHuoYanBaoHu)
        Me.GroupBox4.Controls.Add(Me.TextBoxXiXue)
        Me.GroupBox4.Controls.Add(Me.TextBoxFeiWo)
        Me.GroupBox4.Controls.Add(Me.CheckBoxFeiWo)
        Me.GroupBox4.Controls.Add(Me.CheckBoxXiXue)
        Me.GroupBox4.Controls.Add(Me.TextBoxQiangDuo)
        Me.GroupBox4.Controls.Add(Me.CheckBoxQiangDuo)
        Me.GroupBox4.Controls.Add(Me.TextBoxTuZai)
        Me.GroupBox4.Controls.Add(Me.CheckBoxTuZai)
        Me.GroupBox4.Controls.Add(Me.TextBoxSuDu)
        Me.GroupBox4.Controls.Add(Me.CheckBoxSuDu)
        Me.GroupBox4.Controls.Add(Me.TextBoxJingJi)
        Me.GroupBox4.Controls.Add(Me.CheckBoxJingJi)
        Me.GroupBox4.Controls.Add(Me.TextBoxJiYun)
        Me.GroupBox4.Controls.Add(Me.TextBoxKanFa)
        Me.GroupBox4.Controls.Add(Me.TextBoxFengLi)
        Me.GroupBox4.Controls.Add(Me.TextBoxXiaoLv)
        Me.GroupBox4.Controls.Add(Me.TextBoxShuiXia)
        Me.GroupBox4.Controls.Add(Me.TextBoxZaiSheng)
        Me.GroupBox4.Controls.Add(Me.TextBoxNaiLi)
        Me.GroupBox4.Controls.Add(Me.CheckBoxJiYun)
        Me.GroupBox4.Controls.Add(Me.GroupBox7)
        Me.GroupBox4.Controls.Add(Me.CheckBoxKanFa)
        Me.GroupBox4.Controls.Add(Me.CheckBoxFengLi)
        Me.GroupBox4.Controls.Add(Me.CheckBoxXiaoLv)
        Me.GroupBox4.Controls.Add(Me.CheckBoxShuiXia)
        Me.GroupBox4.Controls.Add(Me.CheckBoxZaiSheng)
        Me.GroupBox4.Controls.Add(Me.CheckBoxNaiLi)
        Me.GroupBox4.Controls.Add(Me.TextBoxNaiJiu)
        Me.GroupBox4.Controls.Add(Me.TextBoxShuaiLuo)
        Me.GroupBox4.Controls.Add(Me.TextBoxBaoHu)
        Me.GroupBox4.Controls.Add(Me.CheckBoxNaiJiu)
        Me.GroupBox4.Controls.Add(Me.CheckBoxShuaiLuo)
        Me.GroupBox4.Controls.Add(Me.CheckBoxBaoHu)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(560, 315)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "第一格附魔"
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.CheckBoxShouBei)
        Me.GroupBox20.Controls.Add(Me.TextBoxShouBei)
        Me.GroupBox20.Controls.Add(Me.TextBoxBaoJi)
        Me.GroupBox20.Controls.Add(Me.TextBoxGeDang)
        Me.GroupBox20.Controls.Add(Me.CheckBoxGeDang)
        Me.GroupBox20.Controls.Add(Me.CheckBoxBaoJi)
        Me.GroupBox20.Controls.Add(Me.CheckBoxKuoZhan)
        Me.GroupBox20.Controls.Add(Me.TextBoxKuoZhan)
        Me.GroupBox20.Location = New System.Drawing.Point(422, 13)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(128, 113)
        Me.GroupBox20.TabIndex = 76
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "振金专用"
        '
        'CheckBoxShouBei
        '
        Me.CheckBoxShouBei.AutoSize = True
        Me.CheckBoxShouBei.Location = New System.Drawing.Point(6, 82)
        Me.CheckBoxShouBei.Name = "CheckBoxShouBei"
        Me.CheckBoxShouBei.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxShouBei.TabIndex = 75
        Me.CheckBoxShouBei.Text = "守备"
        Me.CheckBoxShouBei.UseVisualStyleBackColor = True
        '
        'TextBoxShouBei
        '
        Me.TextBoxShouBei.Enabled = False
        Me.TextBoxShouBei.Location = New System.Drawing.Point(77, 79)
        Me.TextBoxShouBei.Name = "TextBoxShouBei"
        Me.TextBoxShouBei.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxShouBei.TabIndex = 76
        Me.TextBoxShouBei.Text = "1"
        '
        'TextBoxBaoJi
        '
        Me.TextBoxBaoJi.Location = New System.Drawing.Point(77, 39)
        Me.TextBoxBaoJi.Name = "TextBoxBaoJi"
        Me.TextBoxBaoJi.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxBaoJi.TabIndex = 72
        Me.TextBoxBaoJi.Text = "5"
        '
        'TextBoxGeDang
        '
        Me.TextBoxGeDang.Enabled = False
        Me.TextBoxGeDang.Location = New System.Drawing.Point(77, 17)
        Me.TextBoxGeDang.Name = "TextBoxGeDang"
        Me.TextBoxGeDang.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxGeDang.TabIndex = 71
        Me.TextBoxGeDang.Text = "1"
        '
        'CheckBoxGeDang
        '
        Me.CheckBoxGeDang.AutoSize = True
        Me.CheckBoxGeDang.Location = New System.Drawing.Point(6, 19)
        Me.CheckBoxGeDang.Name = "CheckBoxGeDang"
        Me.CheckBoxGeDang.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxGeDang.TabIndex = 70
        Me.CheckBoxGeDang.Text = "格挡"
        Me.CheckBoxGeDang.UseVisualStyleBackColor = True
        '
        'CheckBoxBaoJi
        '
        Me.CheckBoxBaoJi.AutoSize = True
        Me.CheckBoxBaoJi.Location = New System.Drawing.Point(6, 41)
        Me.CheckBoxBaoJi.Name = "CheckBoxBaoJi"
        Me.CheckBoxBaoJi.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxBaoJi.TabIndex = 49
        Me.CheckBoxBaoJi.Text = "暴击"
        Me.CheckBoxBaoJi.UseVisualStyleBackColor = True
        '
        'CheckBoxKuoZhan
        '
        Me.CheckBoxKuoZhan.AutoSize = True
        Me.CheckBoxKuoZhan.Location = New System.Drawing.Point(6, 62)
        Me.CheckBoxKuoZhan.Name = "CheckBoxKuoZhan"
        Me.CheckBoxKuoZhan.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxKuoZhan.TabIndex = 44
        Me.CheckBoxKuoZhan.Text = "扩展"
        Me.CheckBoxKuoZhan.UseVisualStyleBackColor = True
        '
        'TextBoxKuoZhan
        '
        Me.TextBoxKuoZhan.Location = New System.Drawing.Point(77, 59)
        Me.TextBoxKuoZhan.Name = "TextBoxKuoZhan"
        Me.TextBoxKuoZhan.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxKuoZhan.TabIndex = 45
        Me.TextBoxKuoZhan.Text = "5"
        '
        'TextBoxJieZhiShaShou
        '
        Me.TextBoxJieZhiShaShou.Location = New System.Drawing.Point(210, 291)
        Me.TextBoxJieZhiShaShou.Name = "TextBoxJieZhiShaShou"
        Me.TextBoxJieZhiShaShou.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxJieZhiShaShou.TabIndex = 75
        Me.TextBoxJieZhiShaShou.Text = "5"
        '
        'TextBoxWangLingShaShou
        '
        Me.TextBoxWangLingShaShou.Location = New System.Drawing.Point(210, 270)
        Me.TextBoxWangLingShaShou.Name = "TextBoxWangLingShaShou"
        Me.TextBoxWangLingShaShou.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxWangLingShaShou.TabIndex = 74
        Me.TextBoxWangLingShaShou.Text = "5"
        '
        'TextBoxHuoYanFuJia
        '
        Me.TextBoxHuoYanFuJia.Enabled = False
        Me.TextBoxHuoYanFuJia.Location = New System.Drawing.Point(210, 249)
        Me.TextBoxHuoYanFuJia.Name = "TextBoxHuoYanFuJia"
        Me.TextBoxHuoYanFuJia.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxHuoYanFuJia.TabIndex = 73
        Me.TextBoxHuoYanFuJia.Text = "1"
        '
        'TextBoxJiaoXie
        '
        Me.TextBoxJiaoXie.Location = New System.Drawing.Point(210, 228)
        Me.TextBoxJiaoXie.Name = "TextBoxJiaoXie"
        Me.TextBoxJiaoXie.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxJiaoXie.TabIndex = 72
        Me.TextBoxJiaoXie.Text = "5"
        '
        'TextBoxJiTui
        '
        Me.TextBoxJiTui.Location = New System.Drawing.Point(210, 206)
        Me.TextBoxJiTui.Name = "TextBoxJiTui"
        Me.TextBoxJiTui.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxJiTui.TabIndex = 71
        Me.TextBoxJiTui.Text = "2"
        '
        'TextBoxChuanTou
        '
        Me.TextBoxChuanTou.Location = New System.Drawing.Point(210, 142)
        Me.TextBoxChuanTou.Name = "TextBoxChuanTou"
        Me.TextBoxChuanTou.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxChuanTou.TabIndex = 70
        Me.TextBoxChuanTou.Text = "5"
        '
        'CheckBoxChuanTou
        '
        Me.CheckBoxChuanTou.AutoSize = True
        Me.CheckBoxChuanTou.Location = New System.Drawing.Point(140, 147)
        Me.CheckBoxChuanTou.Name = "CheckBoxChuanTou"
        Me.CheckBoxChuanTou.Size = New System.Drawing.Size(78, 16)
        Me.CheckBoxChuanTou.TabIndex = 69
        Me.CheckBoxChuanTou.Text = "穿透/劈裂"
        Me.CheckBoxChuanTou.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.TextBoxChongJi)
        Me.GroupBox18.Controls.Add(Me.TextBoxHuoShi)
        Me.GroupBox18.Controls.Add(Me.CheckBoxChongJi)
        Me.GroupBox18.Controls.Add(Me.CheckBoxHuoShi)
        Me.GroupBox18.Controls.Add(Me.CheckBoxLiLiang)
        Me.GroupBox18.Controls.Add(Me.TextBoxLiLiang)
        Me.GroupBox18.Controls.Add(Me.CheckBoxGong)
        Me.GroupBox18.Location = New System.Drawing.Point(272, 42)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(128, 105)
        Me.GroupBox18.TabIndex = 53
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "弓"
        '
        'TextBoxChongJi
        '
        Me.TextBoxChongJi.Location = New System.Drawing.Point(77, 52)
        Me.TextBoxChongJi.Name = "TextBoxChongJi"
        Me.TextBoxChongJi.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxChongJi.TabIndex = 72
        Me.TextBoxChongJi.Text = "2"
        '
        'TextBoxHuoShi
        '
        Me.TextBoxHuoShi.Enabled = False
        Me.TextBoxHuoShi.Location = New System.Drawing.Point(77, 33)
        Me.TextBoxHuoShi.Name = "TextBoxHuoShi"
        Me.TextBoxHuoShi.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxHuoShi.TabIndex = 71
        Me.TextBoxHuoShi.Text = "1"
        '
        'CheckBoxChongJi
        '
        Me.CheckBoxChongJi.AutoSize = True
        Me.CheckBoxChongJi.Location = New System.Drawing.Point(6, 53)
        Me.CheckBoxChongJi.Name = "CheckBoxChongJi"
        Me.CheckBoxChongJi.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxChongJi.TabIndex = 70
        Me.CheckBoxChongJi.Text = "冲击"
        Me.CheckBoxChongJi.UseVisualStyleBackColor = True
        '
        'CheckBoxHuoShi
        '
        Me.CheckBoxHuoShi.AutoSize = True
        Me.CheckBoxHuoShi.Location = New System.Drawing.Point(6, 35)
        Me.CheckBoxHuoShi.Name = "CheckBoxHuoShi"
        Me.CheckBoxHuoShi.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxHuoShi.TabIndex = 49
        Me.CheckBoxHuoShi.Text = "火矢"
        Me.CheckBoxHuoShi.UseVisualStyleBackColor = True
        '
        'CheckBoxLiLiang
        '
        Me.CheckBoxLiLiang.AutoSize = True
        Me.CheckBoxLiLiang.Location = New System.Drawing.Point(6, 15)
        Me.CheckBoxLiLiang.Name = "CheckBoxLiLiang"
        Me.CheckBoxLiLiang.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxLiLiang.TabIndex = 44
        Me.CheckBoxLiLiang.Text = "力量"
        Me.CheckBoxLiLiang.UseVisualStyleBackColor = True
        '
        'TextBoxLiLiang
        '
        Me.TextBoxLiLiang.Location = New System.Drawing.Point(77, 12)
        Me.TextBoxLiLiang.Name = "TextBoxLiLiang"
        Me.TextBoxLiLiang.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxLiLiang.TabIndex = 45
        Me.TextBoxLiLiang.Text = "5"
        '
        'CheckBoxGong
        '
        Me.CheckBoxGong.AutoSize = True
        Me.CheckBoxGong.Location = New System.Drawing.Point(6, 72)
        Me.CheckBoxGong.Name = "CheckBoxGong"
        Me.CheckBoxGong.Size = New System.Drawing.Size(84, 28)
        Me.CheckBoxGong.TabIndex = 48
        Me.CheckBoxGong.Text = "迅捷5精准5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "中毒5回收5"
        Me.CheckBoxGong.UseVisualStyleBackColor = True
        '
        'CheckBoxDiaoEr
        '
        Me.CheckBoxDiaoEr.AutoSize = True
        Me.CheckBoxDiaoEr.Location = New System.Drawing.Point(278, 21)
        Me.CheckBoxDiaoEr.Name = "CheckBoxDiaoEr"
        Me.CheckBoxDiaoEr.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxDiaoEr.TabIndex = 20
        Me.CheckBoxDiaoEr.Text = "钓饵"
        Me.CheckBoxDiaoEr.UseVisualStyleBackColor = True
        '
        'TextBoxDiaoEr
        '
        Me.TextBoxDiaoEr.Location = New System.Drawing.Point(348, 18)
        Me.TextBoxDiaoEr.Name = "TextBoxDiaoEr"
        Me.TextBoxDiaoEr.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxDiaoEr.TabIndex = 28
        Me.TextBoxDiaoEr.Text = "5"
        '
        'CheckBoxShouGe
        '
        Me.CheckBoxShouGe.AutoSize = True
        Me.CheckBoxShouGe.Location = New System.Drawing.Point(10, 273)
        Me.CheckBoxShouGe.Name = "CheckBoxShouGe"
        Me.CheckBoxShouGe.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxShouGe.TabIndex = 42
        Me.CheckBoxShouGe.Text = "收获"
        Me.CheckBoxShouGe.UseVisualStyleBackColor = True
        '
        'TextBoxShouGe
        '
        Me.TextBoxShouGe.Location = New System.Drawing.Point(80, 270)
        Me.TextBoxShouGe.Name = "TextBoxShouGe"
        Me.TextBoxShouGe.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxShouGe.TabIndex = 43
        Me.TextBoxShouGe.Text = "5"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ComboBoxQuality)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.ForeColor = System.Drawing.Color.Red
        Me.GroupBox11.Location = New System.Drawing.Point(273, 264)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(127, 46)
        Me.GroupBox11.TabIndex = 37
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "必选"
        '
        'ComboBoxQuality
        '
        Me.ComboBoxQuality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQuality.FormattingEnabled = True
        Me.ComboBoxQuality.Items.AddRange(New Object() {"默认", "粗糙", "普通", "优秀", "精良", "史诗", "传说", "神器"})
        Me.ComboBoxQuality.Location = New System.Drawing.Point(43, 16)
        Me.ComboBoxQuality.Name = "ComboBoxQuality"
        Me.ComboBoxQuality.Size = New System.Drawing.Size(55, 20)
        Me.ComboBoxQuality.TabIndex = 35
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 12)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "品质"
        '
        'CheckBoxJiaoXie
        '
        Me.CheckBoxJiaoXie.AutoSize = True
        Me.CheckBoxJiaoXie.Location = New System.Drawing.Point(140, 231)
        Me.CheckBoxJiaoXie.Name = "CheckBoxJiaoXie"
        Me.CheckBoxJiaoXie.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxJiaoXie.TabIndex = 68
        Me.CheckBoxJiaoXie.Text = "缴械"
        Me.CheckBoxJiaoXie.UseVisualStyleBackColor = True
        '
        'CheckBoxJieZhiShaShou
        '
        Me.CheckBoxJieZhiShaShou.AutoSize = True
        Me.CheckBoxJieZhiShaShou.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxJieZhiShaShou.Location = New System.Drawing.Point(140, 294)
        Me.CheckBoxJieZhiShaShou.Name = "CheckBoxJieZhiShaShou"
        Me.CheckBoxJieZhiShaShou.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxJieZhiShaShou.TabIndex = 67
        Me.CheckBoxJieZhiShaShou.Text = "节肢杀手"
        Me.CheckBoxJieZhiShaShou.UseVisualStyleBackColor = True
        '
        'CheckBoxWangLingShaShou
        '
        Me.CheckBoxWangLingShaShou.AutoSize = True
        Me.CheckBoxWangLingShaShou.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxWangLingShaShou.Location = New System.Drawing.Point(140, 273)
        Me.CheckBoxWangLingShaShou.Name = "CheckBoxWangLingShaShou"
        Me.CheckBoxWangLingShaShou.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxWangLingShaShou.TabIndex = 66
        Me.CheckBoxWangLingShaShou.Text = "亡灵杀手"
        Me.CheckBoxWangLingShaShou.UseVisualStyleBackColor = True
        '
        'CheckBoxHuoYanFuJia
        '
        Me.CheckBoxHuoYanFuJia.AutoSize = True
        Me.CheckBoxHuoYanFuJia.Location = New System.Drawing.Point(140, 252)
        Me.CheckBoxHuoYanFuJia.Name = "CheckBoxHuoYanFuJia"
        Me.CheckBoxHuoYanFuJia.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxHuoYanFuJia.TabIndex = 65
        Me.CheckBoxHuoYanFuJia.Text = "火焰附加"
        Me.CheckBoxHuoYanFuJia.UseVisualStyleBackColor = True
        '
        'CheckBoxJiTui
        '
        Me.CheckBoxJiTui.AutoSize = True
        Me.CheckBoxJiTui.Location = New System.Drawing.Point(140, 210)
        Me.CheckBoxJiTui.Name = "CheckBoxJiTui"
        Me.CheckBoxJiTui.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxJiTui.TabIndex = 64
        Me.CheckBoxJiTui.Text = "击退"
        Me.CheckBoxJiTui.UseVisualStyleBackColor = True
        '
        'TextBoxTanSheBaoHu
        '
        Me.TextBoxTanSheBaoHu.Location = New System.Drawing.Point(80, 249)
        Me.TextBoxTanSheBaoHu.Name = "TextBoxTanSheBaoHu"
        Me.TextBoxTanSheBaoHu.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxTanSheBaoHu.TabIndex = 63
        Me.TextBoxTanSheBaoHu.Text = "5"
        '
        'TextBoxBaoZhaBaoHu
        '
        Me.TextBoxBaoZhaBaoHu.Location = New System.Drawing.Point(80, 229)
        Me.TextBoxBaoZhaBaoHu.Name = "TextBoxBaoZhaBaoHu"
        Me.TextBoxBaoZhaBaoHu.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxBaoZhaBaoHu.TabIndex = 62
        Me.TextBoxBaoZhaBaoHu.Text = "5"
        '
        'TextBoxHuoYanBaoHu
        '
        Me.TextBoxHuoYanBaoHu.Location = New System.Drawing.Point(80, 207)
        Me.TextBoxHuoYanBaoHu.Name = "TextBoxHuoYanBaoHu"
        Me.TextBoxHuoYanBaoHu.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxHuoYanBaoHu.TabIndex = 61
        Me.TextBoxHuoYanBaoHu.Text = "5"
        '
        'TextBoxShuiXiaSuJue
        '
        Me.TextBoxShuiXiaSuJue.Enabled = False
        Me.TextBoxShuiXiaSuJue.Location = New System.Drawing.Point(80, 165)
        Me.TextBoxShuiXiaSuJue.Name = "TextBoxShuiXiaSuJue"
        Me.TextBoxShuiXiaSuJue.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxShuiXiaSuJue.TabIndex = 60
        Me.TextBoxShuiXiaSuJue.Text = "1"
        '
        'TextBoxLingHuoYiDong
        '
        Me.TextBoxLingHuoYiDong.Location = New System.Drawing.Point(80, 123)
        Me.TextBoxLingHuoYiDong.Name = "TextBoxLingHuoYiDong"
        Me.TextBoxLingHuoYiDong.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxLingHuoYiDong.TabIndex = 59
        Me.TextBoxLingHuoYiDong.Text = "5"
        '
        'CheckBoxLingHuoYiDong
        '
        Me.CheckBoxLingHuoYiDong.AutoSize = True
        Me.CheckBoxLingHuoYiDong.Location = New System.Drawing.Point(10, 126)
        Me.CheckBoxLingHuoYiDong.Name = "CheckBoxLingHuoYiDong"
        Me.CheckBoxLingHuoYiDong.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxLingHuoYiDong.TabIndex = 58
        Me.CheckBoxLingHuoYiDong.Text = "灵活移动"
        Me.CheckBoxLingHuoYiDong.UseVisualStyleBackColor = True
        '
        'CheckBoxTanSheBaoHu
        '
        Me.CheckBoxTanSheBaoHu.AutoSize = True
        Me.CheckBoxTanSheBaoHu.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxTanSheBaoHu.Location = New System.Drawing.Point(10, 252)
        Me.CheckBoxTanSheBaoHu.Name = "CheckBoxTanSheBaoHu"
        Me.CheckBoxTanSheBaoHu.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxTanSheBaoHu.TabIndex = 57
        Me.CheckBoxTanSheBaoHu.Text = "弹射保护"
        Me.CheckBoxTanSheBaoHu.UseVisualStyleBackColor = True
        '
        'CheckBoxBaoZhaBaoHu
        '
        Me.CheckBoxBaoZhaBaoHu.AutoSize = True
        Me.CheckBoxBaoZhaBaoHu.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxBaoZhaBaoHu.Location = New System.Drawing.Point(10, 231)
        Me.CheckBoxBaoZhaBaoHu.Name = "CheckBoxBaoZhaBaoHu"
        Me.CheckBoxBaoZhaBaoHu.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxBaoZhaBaoHu.TabIndex = 56
        Me.CheckBoxBaoZhaBaoHu.Text = "爆炸保护"
        Me.CheckBoxBaoZhaBaoHu.UseVisualStyleBackColor = True
        '
        'CheckBoxShuiXiaSuJue
        '
        Me.CheckBoxShuiXiaSuJue.AutoSize = True
        Me.CheckBoxShuiXiaSuJue.Location = New System.Drawing.Point(10, 168)
        Me.CheckBoxShuiXiaSuJue.Name = "CheckBoxShuiXiaSuJue"
        Me.CheckBoxShuiXiaSuJue.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShuiXiaSuJue.TabIndex = 55
        Me.CheckBoxShuiXiaSuJue.Text = "水下速掘"
        Me.CheckBoxShuiXiaSuJue.UseVisualStyleBackColor = True
        '
        'CheckBoxHuoYanBaoHu
        '
        Me.CheckBoxHuoYanBaoHu.AutoSize = True
        Me.CheckBoxHuoYanBaoHu.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxHuoYanBaoHu.Location = New System.Drawing.Point(10, 210)
        Me.CheckBoxHuoYanBaoHu.Name = "CheckBoxHuoYanBaoHu"
        Me.CheckBoxHuoYanBaoHu.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxHuoYanBaoHu.TabIndex = 54
        Me.CheckBoxHuoYanBaoHu.Text = "火焰保护"
        Me.CheckBoxHuoYanBaoHu.UseVisualStyleBackColor = True
        '
        'TextBoxXiXue
        '
        Me.TextBoxXiXue.Location = New System.Drawing.Point(210, 164)
        Me.TextBoxXiXue.Name = "TextBoxXiXue"
        Me.TextBoxXiXue.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxXiXue.TabIndex = 52
        Me.TextBoxXiXue.Text = "5"
        '
        'TextBoxFeiWo
        '
        Me.TextBoxFeiWo.Location = New System.Drawing.Point(80, 292)
        Me.TextBoxFeiWo.Name = "TextBoxFeiWo"
        Me.TextBoxFeiWo.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxFeiWo.TabIndex = 51
        Me.TextBoxFeiWo.Text = "5"
        '
        'CheckBoxFeiWo
        '
        Me.CheckBoxFeiWo.AutoSize = True
        Me.CheckBoxFeiWo.Location = New System.Drawing.Point(10, 294)
        Me.CheckBoxFeiWo.Name = "CheckBoxFeiWo"
        Me.CheckBoxFeiWo.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxFeiWo.TabIndex = 50
        Me.CheckBoxFeiWo.Text = "肥沃"
        Me.CheckBoxFeiWo.UseVisualStyleBackColor = True
        '
        'CheckBoxXiXue
        '
        Me.CheckBoxXiXue.AutoSize = True
        Me.CheckBoxXiXue.Location = New System.Drawing.Point(140, 168)
        Me.CheckBoxXiXue.Name = "CheckBoxXiXue"
        Me.CheckBoxXiXue.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxXiXue.TabIndex = 49
        Me.CheckBoxXiXue.Text = "吸血"
        Me.CheckBoxXiXue.UseVisualStyleBackColor = True
        '
        'TextBoxQiangDuo
        '
        Me.TextBoxQiangDuo.Location = New System.Drawing.Point(210, 103)
        Me.TextBoxQiangDuo.Name = "TextBoxQiangDuo"
        Me.TextBoxQiangDuo.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxQiangDuo.TabIndex = 47
        Me.TextBoxQiangDuo.Text = "3"
        '
        'CheckBoxQiangDuo
        '
        Me.CheckBoxQiangDuo.AutoSize = True
        Me.CheckBoxQiangDuo.Location = New System.Drawing.Point(140, 105)
        Me.CheckBoxQiangDuo.Name = "CheckBoxQiangDuo"
        Me.CheckBoxQiangDuo.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxQiangDuo.TabIndex = 46
        Me.CheckBoxQiangDuo.Text = "抢夺"
        Me.CheckBoxQiangDuo.UseVisualStyleBackColor = True
        '
        'TextBoxTuZai
        '
        Me.TextBoxTuZai.Location = New System.Drawing.Point(210, 82)
        Me.TextBoxTuZai.Name = "TextBoxTuZai"
        Me.TextBoxTuZai.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxTuZai.TabIndex = 41
        Me.TextBoxTuZai.Text = "3"
        '
        'CheckBoxTuZai
        '
        Me.CheckBoxTuZai.AutoSize = True
        Me.CheckBoxTuZai.Location = New System.Drawing.Point(140, 84)
        Me.CheckBoxTuZai.Name = "CheckBoxTuZai"
        Me.CheckBoxTuZai.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxTuZai.TabIndex = 39
        Me.CheckBoxTuZai.Text = "屠宰"
        Me.CheckBoxTuZai.UseVisualStyleBackColor = True
        '
        'TextBoxSuDu
        '
        Me.TextBoxSuDu.Location = New System.Drawing.Point(80, 102)
        Me.TextBoxSuDu.Name = "TextBoxSuDu"
        Me.TextBoxSuDu.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxSuDu.TabIndex = 33
        Me.TextBoxSuDu.Text = "5"
        '
        'CheckBoxSuDu
        '
        Me.CheckBoxSuDu.AutoSize = True
        Me.CheckBoxSuDu.Location = New System.Drawing.Point(10, 105)
        Me.CheckBoxSuDu.Name = "CheckBoxSuDu"
        Me.CheckBoxSuDu.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxSuDu.TabIndex = 32
        Me.CheckBoxSuDu.Text = "速度"
        Me.CheckBoxSuDu.UseVisualStyleBackColor = True
        '
        'TextBoxJingJi
        '
        Me.TextBoxJingJi.Location = New System.Drawing.Point(80, 81)
        Me.TextBoxJingJi.Name = "TextBoxJingJi"
        Me.TextBoxJingJi.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxJingJi.TabIndex = 31
        Me.TextBoxJingJi.Text = "3"
        '
        'CheckBoxJingJi
        '
        Me.CheckBoxJingJi.AutoSize = True
        Me.CheckBoxJingJi.Location = New System.Drawing.Point(10, 84)
        Me.CheckBoxJingJi.Name = "CheckBoxJingJi"
        Me.CheckBoxJingJi.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxJingJi.TabIndex = 30
        Me.CheckBoxJingJi.Text = "荆棘"
        Me.CheckBoxJingJi.UseVisualStyleBackColor = True
        '
        'TextBoxJiYun
        '
        Me.TextBoxJiYun.Location = New System.Drawing.Point(210, 186)
        Me.TextBoxJiYun.Name = "TextBoxJiYun"
        Me.TextBoxJiYun.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxJiYun.TabIndex = 29
        Me.TextBoxJiYun.Text = "5"
        '
        'TextBoxKanFa
        '
        Me.TextBoxKanFa.Location = New System.Drawing.Point(210, 59)
        Me.TextBoxKanFa.Name = "TextBoxKanFa"
        Me.TextBoxKanFa.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxKanFa.TabIndex = 27
        Me.TextBoxKanFa.Text = "5"
        '
        'TextBoxFengLi
        '
        Me.TextBoxFengLi.Location = New System.Drawing.Point(210, 124)
        Me.TextBoxFengLi.Name = "TextBoxFengLi"
        Me.TextBoxFengLi.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxFengLi.TabIndex = 26
        Me.TextBoxFengLi.Text = "5"
        '
        'TextBoxXiaoLv
        '
        Me.TextBoxXiaoLv.Location = New System.Drawing.Point(210, 17)
        Me.TextBoxXiaoLv.Name = "TextBoxXiaoLv"
        Me.TextBoxXiaoLv.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxXiaoLv.TabIndex = 25
        Me.TextBoxXiaoLv.Text = "5"
        '
        'TextBoxShuiXia
        '
        Me.TextBoxShuiXia.Location = New System.Drawing.Point(80, 144)
        Me.TextBoxShuiXia.Name = "TextBoxShuiXia"
        Me.TextBoxShuiXia.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxShuiXia.TabIndex = 24
        Me.TextBoxShuiXia.Text = "3"
        '
        'TextBoxZaiSheng
        '
        Me.TextBoxZaiSheng.Location = New System.Drawing.Point(80, 60)
        Me.TextBoxZaiSheng.Name = "TextBoxZaiSheng"
        Me.TextBoxZaiSheng.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxZaiSheng.TabIndex = 23
        Me.TextBoxZaiSheng.Text = "5"
        '
        'TextBoxNaiLi
        '
        Me.TextBoxNaiLi.Location = New System.Drawing.Point(80, 39)
        Me.TextBoxNaiLi.Name = "TextBoxNaiLi"
        Me.TextBoxNaiLi.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxNaiLi.TabIndex = 22
        Me.TextBoxNaiLi.Text = "4"
        '
        'CheckBoxJiYun
        '
        Me.CheckBoxJiYun.AutoSize = True
        Me.CheckBoxJiYun.Location = New System.Drawing.Point(140, 189)
        Me.CheckBoxJiYun.Name = "CheckBoxJiYun"
        Me.CheckBoxJiYun.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxJiYun.TabIndex = 21
        Me.CheckBoxJiYun.Text = "击晕"
        Me.CheckBoxJiYun.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBoxShiYun)
        Me.GroupBox7.Controls.Add(Me.TextBoxJingZhun)
        Me.GroupBox7.Controls.Add(Me.RadioButtonShiYun)
        Me.GroupBox7.Controls.Add(Me.RadioButtonJingZhun)
        Me.GroupBox7.Location = New System.Drawing.Point(273, 148)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(127, 62)
        Me.GroupBox7.TabIndex = 19
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "互斥"
        '
        'TextBoxShiYun
        '
        Me.TextBoxShiYun.Location = New System.Drawing.Point(76, 37)
        Me.TextBoxShiYun.Name = "TextBoxShiYun"
        Me.TextBoxShiYun.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxShiYun.TabIndex = 11
        Me.TextBoxShiYun.Text = "3"
        '
        'TextBoxJingZhun
        '
        Me.TextBoxJingZhun.Enabled = False
        Me.TextBoxJingZhun.Location = New System.Drawing.Point(76, 13)
        Me.TextBoxJingZhun.Name = "TextBoxJingZhun"
        Me.TextBoxJingZhun.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxJingZhun.TabIndex = 10
        Me.TextBoxJingZhun.Text = "1"
        '
        'RadioButtonShiYun
        '
        Me.RadioButtonShiYun.AutoSize = True
        Me.RadioButtonShiYun.Location = New System.Drawing.Point(6, 39)
        Me.RadioButtonShiYun.Name = "RadioButtonShiYun"
        Me.RadioButtonShiYun.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonShiYun.TabIndex = 1
        Me.RadioButtonShiYun.TabStop = True
        Me.RadioButtonShiYun.Text = "时运"
        Me.RadioButtonShiYun.UseVisualStyleBackColor = True
        '
        'RadioButtonJingZhun
        '
        Me.RadioButtonJingZhun.AutoSize = True
        Me.RadioButtonJingZhun.Location = New System.Drawing.Point(6, 17)
        Me.RadioButtonJingZhun.Name = "RadioButtonJingZhun"
        Me.RadioButtonJingZhun.Size = New System.Drawing.Size(71, 16)
        Me.RadioButtonJingZhun.TabIndex = 0
        Me.RadioButtonJingZhun.TabStop = True
        Me.RadioButtonJingZhun.Text = "精准采集"
        Me.RadioButtonJingZhun.UseVisualStyleBackColor = True
        '
        'CheckBoxKanFa
        '
        Me.CheckBoxKanFa.AutoSize = True
        Me.CheckBoxKanFa.Location = New System.Drawing.Point(140, 63)
        Me.CheckBoxKanFa.Name = "CheckBoxKanFa"
        Me.CheckBoxKanFa.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxKanFa.TabIndex = 17
        Me.CheckBoxKanFa.Text = "砍树"
        Me.CheckBoxKanFa.UseVisualStyleBackColor = True
        '
        'CheckBoxFengLi
        '
        Me.CheckBoxFengLi.AutoSize = True
        Me.CheckBoxFengLi.Location = New System.Drawing.Point(140, 126)
        Me.CheckBoxFengLi.Name = "CheckBoxFengLi"
        Me.CheckBoxFengLi.Size = New System.Drawing.Size(78, 16)
        Me.CheckBoxFengLi.TabIndex = 16
        Me.CheckBoxFengLi.Text = "锋利/杀害"
        Me.CheckBoxFengLi.UseVisualStyleBackColor = True
        '
        'CheckBoxXiaoLv
        '
        Me.CheckBoxXiaoLv.AutoSize = True
        Me.CheckBoxXiaoLv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxXiaoLv.Location = New System.Drawing.Point(140, 21)
        Me.CheckBoxXiaoLv.Name = "CheckBoxXiaoLv"
        Me.CheckBoxXiaoLv.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxXiaoLv.TabIndex = 15
        Me.CheckBoxXiaoLv.Text = "效率"
        Me.CheckBoxXiaoLv.UseVisualStyleBackColor = True
        '
        'CheckBoxShuiXia
        '
        Me.CheckBoxShuiXia.AutoSize = True
        Me.CheckBoxShuiXia.Location = New System.Drawing.Point(10, 147)
        Me.CheckBoxShuiXia.Name = "CheckBoxShuiXia"
        Me.CheckBoxShuiXia.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShuiXia.TabIndex = 14
        Me.CheckBoxShuiXia.Text = "水下呼吸"
        Me.CheckBoxShuiXia.UseVisualStyleBackColor = True
        '
        'CheckBoxZaiSheng
        '
        Me.CheckBoxZaiSheng.AutoSize = True
        Me.CheckBoxZaiSheng.Location = New System.Drawing.Point(10, 63)
        Me.CheckBoxZaiSheng.Name = "CheckBoxZaiSheng"
        Me.CheckBoxZaiSheng.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxZaiSheng.TabIndex = 13
        Me.CheckBoxZaiSheng.Text = "再生"
        Me.CheckBoxZaiSheng.UseVisualStyleBackColor = True
        '
        'CheckBoxNaiLi
        '
        Me.CheckBoxNaiLi.AutoSize = True
        Me.CheckBoxNaiLi.Location = New System.Drawing.Point(10, 42)
        Me.CheckBoxNaiLi.Name = "CheckBoxNaiLi"
        Me.CheckBoxNaiLi.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxNaiLi.TabIndex = 12
        Me.CheckBoxNaiLi.Text = "耐力"
        Me.CheckBoxNaiLi.UseVisualStyleBackColor = True
        '
        'TextBoxNaiJiu
        '
        Me.TextBoxNaiJiu.Location = New System.Drawing.Point(210, 39)
        Me.TextBoxNaiJiu.Name = "TextBoxNaiJiu"
        Me.TextBoxNaiJiu.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxNaiJiu.TabIndex = 11
        Me.TextBoxNaiJiu.Text = "5"
        '
        'TextBoxShuaiLuo
        '
        Me.TextBoxShuaiLuo.Location = New System.Drawing.Point(80, 186)
        Me.TextBoxShuaiLuo.Name = "TextBoxShuaiLuo"
        Me.TextBoxShuaiLuo.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxShuaiLuo.TabIndex = 10
        Me.TextBoxShuaiLuo.Text = "5"
        '
        'TextBoxBaoHu
        '
        Me.TextBoxBaoHu.Location = New System.Drawing.Point(80, 17)
        Me.TextBoxBaoHu.Name = "TextBoxBaoHu"
        Me.TextBoxBaoHu.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxBaoHu.TabIndex = 9
        Me.TextBoxBaoHu.Text = "5"
        '
        'CheckBoxNaiJiu
        '
        Me.CheckBoxNaiJiu.AutoSize = True
        Me.CheckBoxNaiJiu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBoxNaiJiu.Location = New System.Drawing.Point(140, 42)
        Me.CheckBoxNaiJiu.Name = "CheckBoxNaiJiu"
        Me.CheckBoxNaiJiu.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxNaiJiu.TabIndex = 4
        Me.CheckBoxNaiJiu.Text = "耐久"
        Me.CheckBoxNaiJiu.UseVisualStyleBackColor = True
        '
        'CheckBoxShuaiLuo
        '
        Me.CheckBoxShuaiLuo.AutoSize = True
        Me.CheckBoxShuaiLuo.Location = New System.Drawing.Point(10, 189)
        Me.CheckBoxShuaiLuo.Name = "CheckBoxShuaiLuo"
        Me.CheckBoxShuaiLuo.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShuaiLuo.TabIndex = 2
        Me.CheckBoxShuaiLuo.Text = "摔落保护"
        Me.CheckBoxShuaiLuo.UseVisualStyleBackColor = True
        '
        'CheckBoxBaoHu
        '
        Me.CheckBoxBaoHu.AutoSize = True
        Me.CheckBoxBaoHu.Location = New System.Drawing.Point(10, 21)
        Me.CheckBoxBaoHu.Name = "CheckBoxBaoHu"
        Me.CheckBoxBaoHu.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxBaoHu.TabIndex = 0
        Me.CheckBoxBaoHu.Text = "保护"
        Me.CheckBoxBaoHu.UseVisualStyleBackColor = True
        '
        'ButtonT2
        '
        Me.ButtonT2.Location = New System.Drawing.Point(235, 383)
        Me.ButtonT2.Name = "ButtonT2"
        Me.ButtonT2.Size = New System.Drawing.Size(106, 53)
        Me.ButtonT2.TabIndex = 15
        Me.ButtonT2.Text = "附魔(真）"
        Me.ButtonT2.UseVisualStyleBackColor = True
        Me.ButtonT2.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(167, 156)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(106, 53)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "测试"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LabelZ)
        Me.GroupBox6.Controls.Add(Me.LabelY)
        Me.GroupBox6.Controls.Add(Me.LabelX)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 103)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(137, 95)
        Me.GroupBox6.TabIndex = 19
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "出生点坐标"
        '
        'LabelZ
        '
        Me.LabelZ.AutoSize = True
        Me.LabelZ.Location = New System.Drawing.Point(41, 66)
        Me.LabelZ.Name = "LabelZ"
        Me.LabelZ.Size = New System.Drawing.Size(53, 12)
        Me.LabelZ.TabIndex = 5
        Me.LabelZ.Text = "等待读取"
        '
        'LabelY
        '
        Me.LabelY.AutoSize = True
        Me.LabelY.Location = New System.Drawing.Point(41, 46)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(53, 12)
        Me.LabelY.TabIndex = 4
        Me.LabelY.Text = "等待读取"
        '
        'LabelX
        '
        Me.LabelX.AutoSize = True
        Me.LabelX.Location = New System.Drawing.Point(41, 26)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(53, 12)
        Me.LabelX.TabIndex = 3
        Me.LabelX.Text = "等待读取"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(24, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Z"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Y"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "X"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBoxV3)
        Me.GroupBox9.Controls.Add(Me.TextBoxV2)
        Me.GroupBox9.Controls.Add(Me.TextBoxV1)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(137, 95)
        Me.GroupBox9.TabIndex = 24
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "存档版本"
        '
        'TextBoxV3
        '
        Me.TextBoxV3.Enabled = False
        Me.TextBoxV3.Location = New System.Drawing.Point(92, 63)
        Me.TextBoxV3.Name = "TextBoxV3"
        Me.TextBoxV3.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxV3.TabIndex = 14
        '
        'TextBoxV2
        '
        Me.TextBoxV2.Enabled = False
        Me.TextBoxV2.Location = New System.Drawing.Point(92, 39)
        Me.TextBoxV2.Name = "TextBoxV2"
        Me.TextBoxV2.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxV2.TabIndex = 13
        '
        'TextBoxV1
        '
        Me.TextBoxV1.Enabled = False
        Me.TextBoxV1.Location = New System.Drawing.Point(92, 17)
        Me.TextBoxV1.Name = "TextBoxV1"
        Me.TextBoxV1.Size = New System.Drawing.Size(36, 21)
        Me.TextBoxV1.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(19, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "现在版本是"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(19, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "新版兼容到"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(19, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "旧版兼容到"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(0, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(580, 350)
        Me.TabControl1.TabIndex = 27
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox16)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Controls.Add(Me.GroupBox13)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(572, 324)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "信息读取"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.LabelNowZ)
        Me.GroupBox16.Controls.Add(Me.LabelNowY)
        Me.GroupBox16.Controls.Add(Me.LabelNowX)
        Me.GroupBox16.Controls.Add(Me.Label29)
        Me.GroupBox16.Controls.Add(Me.Label30)
        Me.GroupBox16.Controls.Add(Me.Label31)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 198)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(137, 95)
        Me.GroupBox16.TabIndex = 30
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "玩家当前坐标"
        '
        'LabelNowZ
        '
        Me.LabelNowZ.AutoSize = True
        Me.LabelNowZ.Location = New System.Drawing.Point(41, 66)
        Me.LabelNowZ.Name = "LabelNowZ"
        Me.LabelNowZ.Size = New System.Drawing.Size(53, 12)
        Me.LabelNowZ.TabIndex = 5
        Me.LabelNowZ.Text = "等待读取"
        '
        'LabelNowY
        '
        Me.LabelNowY.AutoSize = True
        Me.LabelNowY.Location = New System.Drawing.Point(41, 46)
        Me.LabelNowY.Name = "LabelNowY"
        Me.LabelNowY.Size = New System.Drawing.Size(53, 12)
        Me.LabelNowY.TabIndex = 4
        Me.LabelNowY.Text = "等待读取"
        '
        'LabelNowX
        '
        Me.LabelNowX.AutoSize = True
        Me.LabelNowX.Location = New System.Drawing.Point(41, 26)
        Me.LabelNowX.Name = "LabelNowX"
        Me.LabelNowX.Size = New System.Drawing.Size(53, 12)
        Me.LabelNowX.TabIndex = 3
        Me.LabelNowX.Text = "等待读取"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(24, 66)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(11, 12)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Z"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(24, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(11, 12)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Y"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(24, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(11, 12)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "X"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LabelShowID)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Location = New System.Drawing.Point(294, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(137, 52)
        Me.GroupBox5.TabIndex = 29
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "第一格物品（只读）"
        '
        'LabelShowID
        '
        Me.LabelShowID.AutoSize = True
        Me.LabelShowID.Location = New System.Drawing.Point(73, 20)
        Me.LabelShowID.Name = "LabelShowID"
        Me.LabelShowID.Size = New System.Drawing.Size(29, 12)
        Me.LabelShowID.TabIndex = 18
        Me.LabelShowID.Text = "未知"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(26, 20)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 17
        Me.Label25.Text = "ID"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.LabelIsTang)
        Me.GroupBox14.Controls.Add(Me.Label24)
        Me.GroupBox14.Controls.Add(Me.LabelSpeed)
        Me.GroupBox14.Controls.Add(Me.Label22)
        Me.GroupBox14.Controls.Add(Me.Label23)
        Me.GroupBox14.Location = New System.Drawing.Point(149, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(137, 95)
        Me.GroupBox14.TabIndex = 28
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "人物属性（只读）"
        '
        'LabelIsTang
        '
        Me.LabelIsTang.AutoSize = True
        Me.LabelIsTang.Location = New System.Drawing.Point(77, 42)
        Me.LabelIsTang.Name = "LabelIsTang"
        Me.LabelIsTang.Size = New System.Drawing.Size(29, 12)
        Me.LabelIsTang.TabIndex = 18
        Me.LabelIsTang.Text = "未知"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(22, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 12)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "糖尿病"
        '
        'LabelSpeed
        '
        Me.LabelSpeed.AutoSize = True
        Me.LabelSpeed.Location = New System.Drawing.Point(55, 20)
        Me.LabelSpeed.Name = "LabelSpeed"
        Me.LabelSpeed.Size = New System.Drawing.Size(29, 12)
        Me.LabelSpeed.TabIndex = 16
        Me.LabelSpeed.Text = "未知"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(90, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(29, 12)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "倍速"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "走路"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.LabelHour)
        Me.GroupBox13.Controls.Add(Me.LabelDay)
        Me.GroupBox13.Controls.Add(Me.Label20)
        Me.GroupBox13.Controls.Add(Me.Label21)
        Me.GroupBox13.Location = New System.Drawing.Point(150, 107)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(136, 75)
        Me.GroupBox13.TabIndex = 27
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "生存天数（只读）"
        '
        'LabelHour
        '
        Me.LabelHour.AutoSize = True
        Me.LabelHour.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelHour.Location = New System.Drawing.Point(21, 49)
        Me.LabelHour.Name = "LabelHour"
        Me.LabelHour.Size = New System.Drawing.Size(63, 14)
        Me.LabelHour.TabIndex = 29
        Me.LabelHour.Text = "等待读取"
        '
        'LabelDay
        '
        Me.LabelDay.AutoSize = True
        Me.LabelDay.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelDay.Location = New System.Drawing.Point(21, 22)
        Me.LabelDay.Name = "LabelDay"
        Me.LabelDay.Size = New System.Drawing.Size(63, 14)
        Me.LabelDay.TabIndex = 28
        Me.LabelDay.Text = "等待读取"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label20.Location = New System.Drawing.Point(85, 49)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 14)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "点"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label21.Location = New System.Drawing.Point(86, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 14)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "天"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox17)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(572, 324)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "基础修改"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CheckBoxExp)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.LabelLevel)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.TextBoxExp)
        Me.GroupBox8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox8.Location = New System.Drawing.Point(276, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(155, 115)
        Me.GroupBox8.TabIndex = 30
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "原版会被作弊检测"
        '
        'CheckBoxExp
        '
        Me.CheckBoxExp.AutoSize = True
        Me.CheckBoxExp.Location = New System.Drawing.Point(36, 16)
        Me.CheckBoxExp.Name = "CheckBoxExp"
        Me.CheckBoxExp.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxExp.TabIndex = 35
        Me.CheckBoxExp.Text = "确认修改"
        Me.CheckBoxExp.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(45, 39)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(101, 12)
        Me.Label37.TabIndex = 34
        Me.Label37.Text = "-40 ~ 2147483647"
        '
        'LabelLevel
        '
        Me.LabelLevel.AutoSize = True
        Me.LabelLevel.Location = New System.Drawing.Point(64, 88)
        Me.LabelLevel.Name = "LabelLevel"
        Me.LabelLevel.Size = New System.Drawing.Size(47, 12)
        Me.LabelLevel.TabIndex = 33
        Me.LabelLevel.Text = "未知 级"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(7, 62)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(41, 12)
        Me.Label38.TabIndex = 30
        Me.Label38.Text = "经验值"
        '
        'TextBoxExp
        '
        Me.TextBoxExp.Location = New System.Drawing.Point(54, 59)
        Me.TextBoxExp.Name = "TextBoxExp"
        Me.TextBoxExp.Size = New System.Drawing.Size(92, 21)
        Me.TextBoxExp.TabIndex = 29
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label33)
        Me.GroupBox17.Controls.Add(Me.ComboBoxDimension)
        Me.GroupBox17.Controls.Add(Me.Label32)
        Me.GroupBox17.Controls.Add(Me.CheckBoxNow)
        Me.GroupBox17.Controls.Add(Me.TextBoxNowZ)
        Me.GroupBox17.Controls.Add(Me.TextBoxNowY)
        Me.GroupBox17.Controls.Add(Me.TextBoxNowX)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.Label27)
        Me.GroupBox17.Controls.Add(Me.Label28)
        Me.GroupBox17.Location = New System.Drawing.Point(294, 133)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(137, 177)
        Me.GroupBox17.TabIndex = 28
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "原版会被作弊检测"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 12)
        Me.Label33.TabIndex = 34
        Me.Label33.Text = "维度"
        '
        'ComboBoxDimension
        '
        Me.ComboBoxDimension.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDimension.FormattingEnabled = True
        Me.ComboBoxDimension.Items.AddRange(New Object() {"地表", "地下", "地狱"})
        Me.ComboBoxDimension.Location = New System.Drawing.Point(36, 47)
        Me.ComboBoxDimension.Name = "ComboBoxDimension"
        Me.ComboBoxDimension.Size = New System.Drawing.Size(92, 20)
        Me.ComboBoxDimension.TabIndex = 33
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(0, 157)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(137, 12)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "原版测试完用备份档恢复"
        '
        'CheckBoxNow
        '
        Me.CheckBoxNow.AutoSize = True
        Me.CheckBoxNow.Location = New System.Drawing.Point(21, 21)
        Me.CheckBoxNow.Name = "CheckBoxNow"
        Me.CheckBoxNow.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxNow.TabIndex = 15
        Me.CheckBoxNow.Text = "确认修改"
        Me.CheckBoxNow.UseVisualStyleBackColor = True
        '
        'TextBoxNowZ
        '
        Me.TextBoxNowZ.Location = New System.Drawing.Point(36, 126)
        Me.TextBoxNowZ.Name = "TextBoxNowZ"
        Me.TextBoxNowZ.Size = New System.Drawing.Size(92, 21)
        Me.TextBoxNowZ.TabIndex = 14
        '
        'TextBoxNowY
        '
        Me.TextBoxNowY.Location = New System.Drawing.Point(36, 102)
        Me.TextBoxNowY.Name = "TextBoxNowY"
        Me.TextBoxNowY.Size = New System.Drawing.Size(92, 21)
        Me.TextBoxNowY.TabIndex = 13
        '
        'TextBoxNowX
        '
        Me.TextBoxNowX.Location = New System.Drawing.Point(36, 80)
        Me.TextBoxNowX.Name = "TextBoxNowX"
        Me.TextBoxNowX.Size = New System.Drawing.Size(92, 21)
        Me.TextBoxNowX.TabIndex = 12
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 131)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(11, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Z"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(19, 108)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(11, 12)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Y"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(19, 85)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(11, 12)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "X"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBoxH)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxD)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 120)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 75)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "生存天数"
        '
        'ComboBoxH
        '
        Me.ComboBoxH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxH.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBoxH.FormattingEnabled = True
        Me.ComboBoxH.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.ComboBoxH.Location = New System.Drawing.Point(6, 47)
        Me.ComboBoxH.Name = "ComboBoxH"
        Me.ComboBoxH.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ComboBoxH.Size = New System.Drawing.Size(73, 20)
        Me.ComboBoxH.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(85, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 25)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "点"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(86, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 25)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "天"
        '
        'TextBoxD
        '
        Me.TextBoxD.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxD.Location = New System.Drawing.Point(6, 20)
        Me.TextBoxD.Name = "TextBoxD"
        Me.TextBoxD.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxD.Size = New System.Drawing.Size(74, 21)
        Me.TextBoxD.TabIndex = 10
        Me.TextBoxD.Text = "1"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBoxNutrition)
        Me.GroupBox10.Controls.Add(Me.ComboBoxWalkSpeed)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.Label12)
        Me.GroupBox10.Controls.Add(Me.CheckBoxTang)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(137, 108)
        Me.GroupBox10.TabIndex = 27
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "人物属性"
        '
        'CheckBoxNutrition
        '
        Me.CheckBoxNutrition.AutoSize = True
        Me.CheckBoxNutrition.Checked = True
        Me.CheckBoxNutrition.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxNutrition.Location = New System.Drawing.Point(23, 79)
        Me.CheckBoxNutrition.Name = "CheckBoxNutrition"
        Me.CheckBoxNutrition.Size = New System.Drawing.Size(96, 16)
        Me.CheckBoxNutrition.TabIndex = 24
        Me.CheckBoxNutrition.Text = "去除营养不良"
        Me.CheckBoxNutrition.UseVisualStyleBackColor = True
        '
        'ComboBoxWalkSpeed
        '
        Me.ComboBoxWalkSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxWalkSpeed.FormattingEnabled = True
        Me.ComboBoxWalkSpeed.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.ComboBoxWalkSpeed.Location = New System.Drawing.Point(47, 21)
        Me.ComboBoxWalkSpeed.Name = "ComboBoxWalkSpeed"
        Me.ComboBoxWalkSpeed.Size = New System.Drawing.Size(37, 20)
        Me.ComboBoxWalkSpeed.TabIndex = 16
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(90, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 12)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "倍速"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "走路"
        '
        'CheckBoxTang
        '
        Me.CheckBoxTang.AutoSize = True
        Me.CheckBoxTang.Checked = True
        Me.CheckBoxTang.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxTang.Location = New System.Drawing.Point(23, 54)
        Me.CheckBoxTang.Name = "CheckBoxTang"
        Me.CheckBoxTang.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxTang.TabIndex = 23
        Me.CheckBoxTang.Text = "去除糖尿病"
        Me.CheckBoxTang.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(572, 324)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "附魔相关"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.ButtonBUFFClear)
        Me.TabPage4.Controls.Add(Me.GroupBox15)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(572, 324)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "增删BUFF"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(271, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 24)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "只勾选红色DEBUFF" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "来挑战高难度MITE吧"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.TextBoxDiaoLingB)
        Me.GroupBox19.Controls.Add(Me.TextBoxZhongDuB)
        Me.GroupBox19.Controls.Add(Me.TextBoxXuRuoB)
        Me.GroupBox19.Controls.Add(Me.TextBoxJiEB)
        Me.GroupBox19.Controls.Add(Me.TextBoxShiMingB)
        Me.GroupBox19.Controls.Add(Me.TextBoxFanWeiB)
        Me.GroupBox19.Controls.Add(Me.TextBoxShunJianShangHaiB)
        Me.GroupBox19.Controls.Add(Me.TextBoxWaJuePiLaoB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxDiaoLingB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxZhongDuB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxXuRuoB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxJiEB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxShiMingB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxFanWeiB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxShunJianShangHaiB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxWaJuePiLaoB)
        Me.GroupBox19.Controls.Add(Me.TextBoxHuanManB)
        Me.GroupBox19.Controls.Add(Me.CheckBoxHuanManB)
        Me.GroupBox19.Location = New System.Drawing.Point(250, 6)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(161, 215)
        Me.GroupBox19.TabIndex = 13
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "DEBUFF"
        '
        'TextBoxDiaoLingB
        '
        Me.TextBoxDiaoLingB.Location = New System.Drawing.Point(108, 181)
        Me.TextBoxDiaoLingB.Name = "TextBoxDiaoLingB"
        Me.TextBoxDiaoLingB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxDiaoLingB.TabIndex = 27
        Me.TextBoxDiaoLingB.Text = "1"
        '
        'TextBoxZhongDuB
        '
        Me.TextBoxZhongDuB.Location = New System.Drawing.Point(108, 161)
        Me.TextBoxZhongDuB.Name = "TextBoxZhongDuB"
        Me.TextBoxZhongDuB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxZhongDuB.TabIndex = 26
        Me.TextBoxZhongDuB.Text = "1"
        '
        'TextBoxXuRuoB
        '
        Me.TextBoxXuRuoB.Location = New System.Drawing.Point(108, 139)
        Me.TextBoxXuRuoB.Name = "TextBoxXuRuoB"
        Me.TextBoxXuRuoB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxXuRuoB.TabIndex = 25
        Me.TextBoxXuRuoB.Text = "1"
        '
        'TextBoxJiEB
        '
        Me.TextBoxJiEB.Location = New System.Drawing.Point(108, 116)
        Me.TextBoxJiEB.Name = "TextBoxJiEB"
        Me.TextBoxJiEB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxJiEB.TabIndex = 24
        Me.TextBoxJiEB.Text = "5"
        '
        'TextBoxShiMingB
        '
        Me.TextBoxShiMingB.Location = New System.Drawing.Point(108, 94)
        Me.TextBoxShiMingB.Name = "TextBoxShiMingB"
        Me.TextBoxShiMingB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShiMingB.TabIndex = 23
        Me.TextBoxShiMingB.Text = "1"
        '
        'TextBoxFanWeiB
        '
        Me.TextBoxFanWeiB.Enabled = False
        Me.TextBoxFanWeiB.Location = New System.Drawing.Point(108, 73)
        Me.TextBoxFanWeiB.Name = "TextBoxFanWeiB"
        Me.TextBoxFanWeiB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxFanWeiB.TabIndex = 22
        Me.TextBoxFanWeiB.Text = "1"
        '
        'TextBoxShunJianShangHaiB
        '
        Me.TextBoxShunJianShangHaiB.Location = New System.Drawing.Point(108, 51)
        Me.TextBoxShunJianShangHaiB.Name = "TextBoxShunJianShangHaiB"
        Me.TextBoxShunJianShangHaiB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShunJianShangHaiB.TabIndex = 21
        Me.TextBoxShunJianShangHaiB.Text = "1"
        '
        'TextBoxWaJuePiLaoB
        '
        Me.TextBoxWaJuePiLaoB.Location = New System.Drawing.Point(108, 29)
        Me.TextBoxWaJuePiLaoB.Name = "TextBoxWaJuePiLaoB"
        Me.TextBoxWaJuePiLaoB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxWaJuePiLaoB.TabIndex = 20
        Me.TextBoxWaJuePiLaoB.Text = "2"
        '
        'CheckBoxDiaoLingB
        '
        Me.CheckBoxDiaoLingB.AutoSize = True
        Me.CheckBoxDiaoLingB.Location = New System.Drawing.Point(23, 186)
        Me.CheckBoxDiaoLingB.Name = "CheckBoxDiaoLingB"
        Me.CheckBoxDiaoLingB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxDiaoLingB.TabIndex = 19
        Me.CheckBoxDiaoLingB.Text = "凋零"
        Me.CheckBoxDiaoLingB.UseVisualStyleBackColor = True
        '
        'CheckBoxZhongDuB
        '
        Me.CheckBoxZhongDuB.AutoSize = True
        Me.CheckBoxZhongDuB.Location = New System.Drawing.Point(23, 166)
        Me.CheckBoxZhongDuB.Name = "CheckBoxZhongDuB"
        Me.CheckBoxZhongDuB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxZhongDuB.TabIndex = 18
        Me.CheckBoxZhongDuB.Text = "中毒"
        Me.CheckBoxZhongDuB.UseVisualStyleBackColor = True
        '
        'CheckBoxXuRuoB
        '
        Me.CheckBoxXuRuoB.AutoSize = True
        Me.CheckBoxXuRuoB.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxXuRuoB.Location = New System.Drawing.Point(23, 144)
        Me.CheckBoxXuRuoB.Name = "CheckBoxXuRuoB"
        Me.CheckBoxXuRuoB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxXuRuoB.TabIndex = 17
        Me.CheckBoxXuRuoB.Text = "虚弱"
        Me.CheckBoxXuRuoB.UseVisualStyleBackColor = True
        '
        'CheckBoxJiEB
        '
        Me.CheckBoxJiEB.AutoSize = True
        Me.CheckBoxJiEB.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxJiEB.Location = New System.Drawing.Point(23, 121)
        Me.CheckBoxJiEB.Name = "CheckBoxJiEB"
        Me.CheckBoxJiEB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxJiEB.TabIndex = 16
        Me.CheckBoxJiEB.Text = "饥饿"
        Me.CheckBoxJiEB.UseVisualStyleBackColor = True
        '
        'CheckBoxShiMingB
        '
        Me.CheckBoxShiMingB.AutoSize = True
        Me.CheckBoxShiMingB.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxShiMingB.Location = New System.Drawing.Point(23, 99)
        Me.CheckBoxShiMingB.Name = "CheckBoxShiMingB"
        Me.CheckBoxShiMingB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxShiMingB.TabIndex = 15
        Me.CheckBoxShiMingB.Text = "失明"
        Me.CheckBoxShiMingB.UseVisualStyleBackColor = True
        '
        'CheckBoxFanWeiB
        '
        Me.CheckBoxFanWeiB.AutoSize = True
        Me.CheckBoxFanWeiB.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxFanWeiB.Location = New System.Drawing.Point(23, 78)
        Me.CheckBoxFanWeiB.Name = "CheckBoxFanWeiB"
        Me.CheckBoxFanWeiB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxFanWeiB.TabIndex = 14
        Me.CheckBoxFanWeiB.Text = "反胃"
        Me.CheckBoxFanWeiB.UseVisualStyleBackColor = True
        '
        'CheckBoxShunJianShangHaiB
        '
        Me.CheckBoxShunJianShangHaiB.AutoSize = True
        Me.CheckBoxShunJianShangHaiB.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxShunJianShangHaiB.Location = New System.Drawing.Point(23, 56)
        Me.CheckBoxShunJianShangHaiB.Name = "CheckBoxShunJianShangHaiB"
        Me.CheckBoxShunJianShangHaiB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShunJianShangHaiB.TabIndex = 13
        Me.CheckBoxShunJianShangHaiB.Text = "瞬间伤害"
        Me.CheckBoxShunJianShangHaiB.UseVisualStyleBackColor = True
        '
        'CheckBoxWaJuePiLaoB
        '
        Me.CheckBoxWaJuePiLaoB.AutoSize = True
        Me.CheckBoxWaJuePiLaoB.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxWaJuePiLaoB.Location = New System.Drawing.Point(23, 34)
        Me.CheckBoxWaJuePiLaoB.Name = "CheckBoxWaJuePiLaoB"
        Me.CheckBoxWaJuePiLaoB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxWaJuePiLaoB.TabIndex = 12
        Me.CheckBoxWaJuePiLaoB.Text = "挖掘疲劳"
        Me.CheckBoxWaJuePiLaoB.UseVisualStyleBackColor = True
        '
        'TextBoxHuanManB
        '
        Me.TextBoxHuanManB.Location = New System.Drawing.Point(108, 11)
        Me.TextBoxHuanManB.Name = "TextBoxHuanManB"
        Me.TextBoxHuanManB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxHuanManB.TabIndex = 11
        Me.TextBoxHuanManB.Text = "3"
        '
        'CheckBoxHuanManB
        '
        Me.CheckBoxHuanManB.AutoSize = True
        Me.CheckBoxHuanManB.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxHuanManB.Location = New System.Drawing.Point(23, 13)
        Me.CheckBoxHuanManB.Name = "CheckBoxHuanManB"
        Me.CheckBoxHuanManB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxHuanManB.TabIndex = 10
        Me.CheckBoxHuanManB.Text = "缓慢"
        Me.CheckBoxHuanManB.UseVisualStyleBackColor = True
        '
        'ButtonBUFFClear
        '
        Me.ButtonBUFFClear.Location = New System.Drawing.Point(325, 269)
        Me.ButtonBUFFClear.Name = "ButtonBUFFClear"
        Me.ButtonBUFFClear.Size = New System.Drawing.Size(106, 52)
        Me.ButtonBUFFClear.TabIndex = 12
        Me.ButtonBUFFClear.Text = "清除"
        Me.ButtonBUFFClear.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.TextBoxShangHaiXiShouB)
        Me.GroupBox15.Controls.Add(Me.TextBoxShengMingTiShengB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxShangHaiXiShouB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxShengMingTiShengB)
        Me.GroupBox15.Controls.Add(Me.ComboBoxShunJianZhiLiaoB)
        Me.GroupBox15.Controls.Add(Me.TextBoxShunJianZhiLiaoB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxShunJianZhiLiaoB)
        Me.GroupBox15.Controls.Add(Me.ComboBoxBaoHe)
        Me.GroupBox15.Controls.Add(Me.TextBoxBaoHeB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxBaoHeB)
        Me.GroupBox15.Controls.Add(Me.ComboBoxJiPo)
        Me.GroupBox15.Controls.Add(Me.TextBoxJiPoB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxJiPoB)
        Me.GroupBox15.Controls.Add(Me.ComboBoxKangHuo)
        Me.GroupBox15.Controls.Add(Me.ComboBoxKangXing)
        Me.GroupBox15.Controls.Add(Me.ComboBoxShengMing)
        Me.GroupBox15.Controls.Add(Me.ComboBoxLiLiang)
        Me.GroupBox15.Controls.Add(Me.ComboBoxShuiXia)
        Me.GroupBox15.Controls.Add(Me.ComboBoxYinShen)
        Me.GroupBox15.Controls.Add(Me.ComboBoxSuDu)
        Me.GroupBox15.Controls.Add(Me.ComboBoxTiaoYue)
        Me.GroupBox15.Controls.Add(Me.ComboBoxYeShi)
        Me.GroupBox15.Controls.Add(Me.TextBoxKangHuoB)
        Me.GroupBox15.Controls.Add(Me.TextBoxKangXingB)
        Me.GroupBox15.Controls.Add(Me.TextBoxShengMingB)
        Me.GroupBox15.Controls.Add(Me.TextBoxLiLiangB)
        Me.GroupBox15.Controls.Add(Me.TextBoxShuiXiaB)
        Me.GroupBox15.Controls.Add(Me.TextBoxYinShenB)
        Me.GroupBox15.Controls.Add(Me.TextBoxSuDuB)
        Me.GroupBox15.Controls.Add(Me.TextBoxTiaoYueB)
        Me.GroupBox15.Controls.Add(Me.TextBoxYeShiB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxKangHuoB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxKangXingB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxShengMingB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxLiLiangB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxShuiXiaB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxYinShenB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxSuDuB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxTiaoYueB)
        Me.GroupBox15.Controls.Add(Me.CheckBoxYeShiB)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(216, 315)
        Me.GroupBox15.TabIndex = 4
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "BUFF"
        '
        'TextBoxShangHaiXiShouB
        '
        Me.TextBoxShangHaiXiShouB.Location = New System.Drawing.Point(92, 294)
        Me.TextBoxShangHaiXiShouB.Name = "TextBoxShangHaiXiShouB"
        Me.TextBoxShangHaiXiShouB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShangHaiXiShouB.TabIndex = 46
        Me.TextBoxShangHaiXiShouB.Text = "1"
        '
        'TextBoxShengMingTiShengB
        '
        Me.TextBoxShengMingTiShengB.Location = New System.Drawing.Point(92, 275)
        Me.TextBoxShengMingTiShengB.Name = "TextBoxShengMingTiShengB"
        Me.TextBoxShengMingTiShengB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShengMingTiShengB.TabIndex = 45
        Me.TextBoxShengMingTiShengB.Text = "1"
        '
        'CheckBoxShangHaiXiShouB
        '
        Me.CheckBoxShangHaiXiShouB.AutoSize = True
        Me.CheckBoxShangHaiXiShouB.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxShangHaiXiShouB.Location = New System.Drawing.Point(16, 298)
        Me.CheckBoxShangHaiXiShouB.Name = "CheckBoxShangHaiXiShouB"
        Me.CheckBoxShangHaiXiShouB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShangHaiXiShouB.TabIndex = 44
        Me.CheckBoxShangHaiXiShouB.Text = "伤害吸收"
        Me.CheckBoxShangHaiXiShouB.UseVisualStyleBackColor = True
        '
        'CheckBoxShengMingTiShengB
        '
        Me.CheckBoxShengMingTiShengB.AutoSize = True
        Me.CheckBoxShengMingTiShengB.ForeColor = System.Drawing.Color.Silver
        Me.CheckBoxShengMingTiShengB.Location = New System.Drawing.Point(16, 280)
        Me.CheckBoxShengMingTiShengB.Name = "CheckBoxShengMingTiShengB"
        Me.CheckBoxShengMingTiShengB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShengMingTiShengB.TabIndex = 14
        Me.CheckBoxShengMingTiShengB.Text = "生命提升"
        Me.CheckBoxShengMingTiShengB.UseVisualStyleBackColor = True
        '
        'ComboBoxShunJianZhiLiaoB
        '
        Me.ComboBoxShunJianZhiLiaoB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShunJianZhiLiaoB.FormattingEnabled = True
        Me.ComboBoxShunJianZhiLiaoB.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxShunJianZhiLiaoB.Location = New System.Drawing.Point(148, 256)
        Me.ComboBoxShunJianZhiLiaoB.Name = "ComboBoxShunJianZhiLiaoB"
        Me.ComboBoxShunJianZhiLiaoB.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxShunJianZhiLiaoB.TabIndex = 43
        '
        'TextBoxShunJianZhiLiaoB
        '
        Me.TextBoxShunJianZhiLiaoB.Location = New System.Drawing.Point(92, 256)
        Me.TextBoxShunJianZhiLiaoB.Name = "TextBoxShunJianZhiLiaoB"
        Me.TextBoxShunJianZhiLiaoB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShunJianZhiLiaoB.TabIndex = 42
        Me.TextBoxShunJianZhiLiaoB.Text = "1"
        '
        'CheckBoxShunJianZhiLiaoB
        '
        Me.CheckBoxShunJianZhiLiaoB.AutoSize = True
        Me.CheckBoxShunJianZhiLiaoB.Location = New System.Drawing.Point(16, 258)
        Me.CheckBoxShunJianZhiLiaoB.Name = "CheckBoxShunJianZhiLiaoB"
        Me.CheckBoxShunJianZhiLiaoB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShunJianZhiLiaoB.TabIndex = 41
        Me.CheckBoxShunJianZhiLiaoB.Text = "瞬间治疗"
        Me.CheckBoxShunJianZhiLiaoB.UseVisualStyleBackColor = True
        '
        'ComboBoxBaoHe
        '
        Me.ComboBoxBaoHe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBaoHe.FormattingEnabled = True
        Me.ComboBoxBaoHe.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxBaoHe.Location = New System.Drawing.Point(148, 233)
        Me.ComboBoxBaoHe.Name = "ComboBoxBaoHe"
        Me.ComboBoxBaoHe.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxBaoHe.TabIndex = 40
        '
        'TextBoxBaoHeB
        '
        Me.TextBoxBaoHeB.Enabled = False
        Me.TextBoxBaoHeB.Location = New System.Drawing.Point(92, 233)
        Me.TextBoxBaoHeB.Name = "TextBoxBaoHeB"
        Me.TextBoxBaoHeB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxBaoHeB.TabIndex = 39
        Me.TextBoxBaoHeB.Text = "1"
        '
        'CheckBoxBaoHeB
        '
        Me.CheckBoxBaoHeB.AutoSize = True
        Me.CheckBoxBaoHeB.Location = New System.Drawing.Point(16, 236)
        Me.CheckBoxBaoHeB.Name = "CheckBoxBaoHeB"
        Me.CheckBoxBaoHeB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxBaoHeB.TabIndex = 38
        Me.CheckBoxBaoHeB.Text = "饱和"
        Me.CheckBoxBaoHeB.UseVisualStyleBackColor = True
        '
        'ComboBoxJiPo
        '
        Me.ComboBoxJiPo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxJiPo.FormattingEnabled = True
        Me.ComboBoxJiPo.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxJiPo.Location = New System.Drawing.Point(148, 211)
        Me.ComboBoxJiPo.Name = "ComboBoxJiPo"
        Me.ComboBoxJiPo.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxJiPo.TabIndex = 37
        '
        'TextBoxJiPoB
        '
        Me.TextBoxJiPoB.Location = New System.Drawing.Point(92, 211)
        Me.TextBoxJiPoB.Name = "TextBoxJiPoB"
        Me.TextBoxJiPoB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxJiPoB.TabIndex = 36
        Me.TextBoxJiPoB.Text = "1"
        '
        'CheckBoxJiPoB
        '
        Me.CheckBoxJiPoB.AutoSize = True
        Me.CheckBoxJiPoB.Location = New System.Drawing.Point(16, 214)
        Me.CheckBoxJiPoB.Name = "CheckBoxJiPoB"
        Me.CheckBoxJiPoB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxJiPoB.TabIndex = 35
        Me.CheckBoxJiPoB.Text = "急迫"
        Me.CheckBoxJiPoB.UseVisualStyleBackColor = True
        '
        'ComboBoxKangHuo
        '
        Me.ComboBoxKangHuo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKangHuo.FormattingEnabled = True
        Me.ComboBoxKangHuo.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxKangHuo.Location = New System.Drawing.Point(148, 189)
        Me.ComboBoxKangHuo.Name = "ComboBoxKangHuo"
        Me.ComboBoxKangHuo.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxKangHuo.TabIndex = 34
        '
        'ComboBoxKangXing
        '
        Me.ComboBoxKangXing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxKangXing.FormattingEnabled = True
        Me.ComboBoxKangXing.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxKangXing.Location = New System.Drawing.Point(148, 168)
        Me.ComboBoxKangXing.Name = "ComboBoxKangXing"
        Me.ComboBoxKangXing.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxKangXing.TabIndex = 33
        '
        'ComboBoxShengMing
        '
        Me.ComboBoxShengMing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShengMing.FormattingEnabled = True
        Me.ComboBoxShengMing.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxShengMing.Location = New System.Drawing.Point(148, 145)
        Me.ComboBoxShengMing.Name = "ComboBoxShengMing"
        Me.ComboBoxShengMing.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxShengMing.TabIndex = 32
        '
        'ComboBoxLiLiang
        '
        Me.ComboBoxLiLiang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLiLiang.FormattingEnabled = True
        Me.ComboBoxLiLiang.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxLiLiang.Location = New System.Drawing.Point(148, 122)
        Me.ComboBoxLiLiang.Name = "ComboBoxLiLiang"
        Me.ComboBoxLiLiang.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxLiLiang.TabIndex = 31
        '
        'ComboBoxShuiXia
        '
        Me.ComboBoxShuiXia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShuiXia.FormattingEnabled = True
        Me.ComboBoxShuiXia.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxShuiXia.Location = New System.Drawing.Point(148, 100)
        Me.ComboBoxShuiXia.Name = "ComboBoxShuiXia"
        Me.ComboBoxShuiXia.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxShuiXia.TabIndex = 30
        '
        'ComboBoxYinShen
        '
        Me.ComboBoxYinShen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxYinShen.FormattingEnabled = True
        Me.ComboBoxYinShen.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxYinShen.Location = New System.Drawing.Point(148, 80)
        Me.ComboBoxYinShen.Name = "ComboBoxYinShen"
        Me.ComboBoxYinShen.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxYinShen.TabIndex = 29
        '
        'ComboBoxSuDu
        '
        Me.ComboBoxSuDu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSuDu.FormattingEnabled = True
        Me.ComboBoxSuDu.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxSuDu.Location = New System.Drawing.Point(148, 58)
        Me.ComboBoxSuDu.Name = "ComboBoxSuDu"
        Me.ComboBoxSuDu.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxSuDu.TabIndex = 28
        '
        'ComboBoxTiaoYue
        '
        Me.ComboBoxTiaoYue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTiaoYue.FormattingEnabled = True
        Me.ComboBoxTiaoYue.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxTiaoYue.Location = New System.Drawing.Point(148, 34)
        Me.ComboBoxTiaoYue.Name = "ComboBoxTiaoYue"
        Me.ComboBoxTiaoYue.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxTiaoYue.TabIndex = 27
        '
        'ComboBoxYeShi
        '
        Me.ComboBoxYeShi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxYeShi.FormattingEnabled = True
        Me.ComboBoxYeShi.Items.AddRange(New Object() {"默认", "消除", "延时"})
        Me.ComboBoxYeShi.Location = New System.Drawing.Point(148, 13)
        Me.ComboBoxYeShi.Name = "ComboBoxYeShi"
        Me.ComboBoxYeShi.Size = New System.Drawing.Size(47, 20)
        Me.ComboBoxYeShi.TabIndex = 26
        '
        'TextBoxKangHuoB
        '
        Me.TextBoxKangHuoB.Enabled = False
        Me.TextBoxKangHuoB.Location = New System.Drawing.Point(92, 187)
        Me.TextBoxKangHuoB.Name = "TextBoxKangHuoB"
        Me.TextBoxKangHuoB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxKangHuoB.TabIndex = 17
        Me.TextBoxKangHuoB.Text = "1"
        '
        'TextBoxKangXingB
        '
        Me.TextBoxKangXingB.Location = New System.Drawing.Point(92, 165)
        Me.TextBoxKangXingB.Name = "TextBoxKangXingB"
        Me.TextBoxKangXingB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxKangXingB.TabIndex = 16
        Me.TextBoxKangXingB.Text = "5"
        '
        'TextBoxShengMingB
        '
        Me.TextBoxShengMingB.Location = New System.Drawing.Point(92, 146)
        Me.TextBoxShengMingB.Name = "TextBoxShengMingB"
        Me.TextBoxShengMingB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShengMingB.TabIndex = 15
        Me.TextBoxShengMingB.Text = "2"
        '
        'TextBoxLiLiangB
        '
        Me.TextBoxLiLiangB.Location = New System.Drawing.Point(92, 124)
        Me.TextBoxLiLiangB.Name = "TextBoxLiLiangB"
        Me.TextBoxLiLiangB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxLiLiangB.TabIndex = 14
        Me.TextBoxLiLiangB.Text = "2"
        '
        'TextBoxShuiXiaB
        '
        Me.TextBoxShuiXiaB.Enabled = False
        Me.TextBoxShuiXiaB.Location = New System.Drawing.Point(92, 99)
        Me.TextBoxShuiXiaB.Name = "TextBoxShuiXiaB"
        Me.TextBoxShuiXiaB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShuiXiaB.TabIndex = 13
        Me.TextBoxShuiXiaB.Text = "1"
        '
        'TextBoxYinShenB
        '
        Me.TextBoxYinShenB.Enabled = False
        Me.TextBoxYinShenB.Location = New System.Drawing.Point(92, 80)
        Me.TextBoxYinShenB.Name = "TextBoxYinShenB"
        Me.TextBoxYinShenB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxYinShenB.TabIndex = 12
        Me.TextBoxYinShenB.Text = "1"
        '
        'TextBoxSuDuB
        '
        Me.TextBoxSuDuB.Location = New System.Drawing.Point(92, 58)
        Me.TextBoxSuDuB.Name = "TextBoxSuDuB"
        Me.TextBoxSuDuB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxSuDuB.TabIndex = 11
        Me.TextBoxSuDuB.Text = "2"
        '
        'TextBoxTiaoYueB
        '
        Me.TextBoxTiaoYueB.Location = New System.Drawing.Point(92, 35)
        Me.TextBoxTiaoYueB.Name = "TextBoxTiaoYueB"
        Me.TextBoxTiaoYueB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxTiaoYueB.TabIndex = 10
        Me.TextBoxTiaoYueB.Text = "2"
        '
        'TextBoxYeShiB
        '
        Me.TextBoxYeShiB.Enabled = False
        Me.TextBoxYeShiB.Location = New System.Drawing.Point(92, 14)
        Me.TextBoxYeShiB.Name = "TextBoxYeShiB"
        Me.TextBoxYeShiB.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxYeShiB.TabIndex = 9
        Me.TextBoxYeShiB.Text = "1"
        '
        'CheckBoxKangHuoB
        '
        Me.CheckBoxKangHuoB.AutoSize = True
        Me.CheckBoxKangHuoB.Location = New System.Drawing.Point(16, 192)
        Me.CheckBoxKangHuoB.Name = "CheckBoxKangHuoB"
        Me.CheckBoxKangHuoB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxKangHuoB.TabIndex = 8
        Me.CheckBoxKangHuoB.Text = "抗火"
        Me.CheckBoxKangHuoB.UseVisualStyleBackColor = True
        '
        'CheckBoxKangXingB
        '
        Me.CheckBoxKangXingB.AutoSize = True
        Me.CheckBoxKangXingB.Location = New System.Drawing.Point(16, 170)
        Me.CheckBoxKangXingB.Name = "CheckBoxKangXingB"
        Me.CheckBoxKangXingB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxKangXingB.TabIndex = 7
        Me.CheckBoxKangXingB.Text = "抗性提升"
        Me.CheckBoxKangXingB.UseVisualStyleBackColor = True
        '
        'CheckBoxShengMingB
        '
        Me.CheckBoxShengMingB.AutoSize = True
        Me.CheckBoxShengMingB.Location = New System.Drawing.Point(16, 148)
        Me.CheckBoxShengMingB.Name = "CheckBoxShengMingB"
        Me.CheckBoxShengMingB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShengMingB.TabIndex = 6
        Me.CheckBoxShengMingB.Text = "生命恢复"
        Me.CheckBoxShengMingB.UseVisualStyleBackColor = True
        '
        'CheckBoxLiLiangB
        '
        Me.CheckBoxLiLiangB.AutoSize = True
        Me.CheckBoxLiLiangB.Location = New System.Drawing.Point(16, 126)
        Me.CheckBoxLiLiangB.Name = "CheckBoxLiLiangB"
        Me.CheckBoxLiLiangB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxLiLiangB.TabIndex = 5
        Me.CheckBoxLiLiangB.Text = "力量"
        Me.CheckBoxLiLiangB.UseVisualStyleBackColor = True
        '
        'CheckBoxShuiXiaB
        '
        Me.CheckBoxShuiXiaB.AutoSize = True
        Me.CheckBoxShuiXiaB.Location = New System.Drawing.Point(16, 104)
        Me.CheckBoxShuiXiaB.Name = "CheckBoxShuiXiaB"
        Me.CheckBoxShuiXiaB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxShuiXiaB.TabIndex = 4
        Me.CheckBoxShuiXiaB.Text = "水下呼吸"
        Me.CheckBoxShuiXiaB.UseVisualStyleBackColor = True
        '
        'CheckBoxYinShenB
        '
        Me.CheckBoxYinShenB.AutoSize = True
        Me.CheckBoxYinShenB.Location = New System.Drawing.Point(16, 82)
        Me.CheckBoxYinShenB.Name = "CheckBoxYinShenB"
        Me.CheckBoxYinShenB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxYinShenB.TabIndex = 3
        Me.CheckBoxYinShenB.Text = "隐身"
        Me.CheckBoxYinShenB.UseVisualStyleBackColor = True
        '
        'CheckBoxSuDuB
        '
        Me.CheckBoxSuDuB.AutoSize = True
        Me.CheckBoxSuDuB.Location = New System.Drawing.Point(16, 60)
        Me.CheckBoxSuDuB.Name = "CheckBoxSuDuB"
        Me.CheckBoxSuDuB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxSuDuB.TabIndex = 2
        Me.CheckBoxSuDuB.Text = "速度"
        Me.CheckBoxSuDuB.UseVisualStyleBackColor = True
        '
        'CheckBoxTiaoYueB
        '
        Me.CheckBoxTiaoYueB.AutoSize = True
        Me.CheckBoxTiaoYueB.Location = New System.Drawing.Point(16, 38)
        Me.CheckBoxTiaoYueB.Name = "CheckBoxTiaoYueB"
        Me.CheckBoxTiaoYueB.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxTiaoYueB.TabIndex = 1
        Me.CheckBoxTiaoYueB.Text = "跳跃提升"
        Me.CheckBoxTiaoYueB.UseVisualStyleBackColor = True
        '
        'CheckBoxYeShiB
        '
        Me.CheckBoxYeShiB.AutoSize = True
        Me.CheckBoxYeShiB.Location = New System.Drawing.Point(16, 16)
        Me.CheckBoxYeShiB.Name = "CheckBoxYeShiB"
        Me.CheckBoxYeShiB.Size = New System.Drawing.Size(48, 16)
        Me.CheckBoxYeShiB.TabIndex = 0
        Me.CheckBoxYeShiB.Text = "夜视"
        Me.CheckBoxYeShiB.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(572, 324)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "物品转换"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(258, 12)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(173, 99)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "原版MITE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "此功能会触发作弊检测" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "请参照视频教程的方法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "用快递箱子中" &
    "转过检测" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "魔改版没有检测"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextBoxSubType)
        Me.GroupBox2.Controls.Add(Me.TextBoxDamage)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.ComboBoxS1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBoxS1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(135, 195)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "第一格物品"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(86, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 25)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "sub"
        '
        'TextBoxSubType
        '
        Me.TextBoxSubType.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxSubType.Location = New System.Drawing.Point(7, 142)
        Me.TextBoxSubType.Name = "TextBoxSubType"
        Me.TextBoxSubType.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxSubType.Size = New System.Drawing.Size(74, 33)
        Me.TextBoxSubType.TabIndex = 16
        Me.TextBoxSubType.Tag = ""
        Me.TextBoxSubType.Text = "0"
        '
        'TextBoxDamage
        '
        Me.TextBoxDamage.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxDamage.Location = New System.Drawing.Point(6, 103)
        Me.TextBoxDamage.Name = "TextBoxDamage"
        Me.TextBoxDamage.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxDamage.Size = New System.Drawing.Size(74, 33)
        Me.TextBoxDamage.TabIndex = 15
        Me.TextBoxDamage.Tag = ""
        Me.TextBoxDamage.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(86, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 25)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "dam"
        '
        'ComboBoxS1
        '
        Me.ComboBoxS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxS1.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBoxS1.FormattingEnabled = True
        Me.ComboBoxS1.Items.AddRange(New Object() {"1", "64", "127", "0"})
        Me.ComboBoxS1.Location = New System.Drawing.Point(6, 64)
        Me.ComboBoxS1.Name = "ComboBoxS1"
        Me.ComboBoxS1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ComboBoxS1.Size = New System.Drawing.Size(73, 33)
        Me.ComboBoxS1.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(86, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 25)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "个"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(86, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 25)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "ID"
        '
        'TextBoxS1
        '
        Me.TextBoxS1.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBoxS1.Location = New System.Drawing.Point(6, 23)
        Me.TextBoxS1.Name = "TextBoxS1"
        Me.TextBoxS1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBoxS1.Size = New System.Drawing.Size(74, 33)
        Me.TextBoxS1.TabIndex = 10
        Me.TextBoxS1.Text = "1"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label10)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(572, 324)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "关于"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(426, 34)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "请将本软件置于\.minecraft\MITE\saves\1.6.4\你的存档\" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "本软件只会读、写此路径下的level.dat文件"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(402, 81)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "本软件仅供测试学习" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "修改存档之前请备份" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "程序每次写入前亦会复制level.dat到" &
    "同目录的【备份】文件夹" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如想回档可从【备份】文件夹拷出相应时间的存档改名覆盖即可"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(167, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(106, 52)
        Me.Button7.TabIndex = 28
        Me.Button7.Text = "解密"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(167, 98)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(106, 52)
        Me.Button8.TabIndex = 29
        Me.Button8.Text = "加密"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(146, 73)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(91, 21)
        Me.TextBox1.TabIndex = 30
        Me.TextBox1.Text = "200"
        '
        'ButtonT3
        '
        Me.ButtonT3.Location = New System.Drawing.Point(352, 384)
        Me.ButtonT3.Name = "ButtonT3"
        Me.ButtonT3.Size = New System.Drawing.Size(106, 53)
        Me.ButtonT3.TabIndex = 31
        Me.ButtonT3.Text = "BUFF(真）"
        Me.ButtonT3.UseVisualStyleBackColor = True
        Me.ButtonT3.Visible = False
        '
        'ButtonT4
        '
        Me.ButtonT4.Location = New System.Drawing.Point(474, 384)
        Me.ButtonT4.Name = "ButtonT4"
        Me.ButtonT4.Size = New System.Drawing.Size(106, 53)
        Me.ButtonT4.TabIndex = 32
        Me.ButtonT4.Text = "物品(真）"
        Me.ButtonT4.UseVisualStyleBackColor = True
        Me.ButtonT4.Visible = False
        '
        'ButtonT5
        '
        Me.ButtonT5.Location = New System.Drawing.Point(594, 384)
        Me.ButtonT5.Name = "ButtonT5"
        Me.ButtonT5.Size = New System.Drawing.Size(106, 53)
        Me.ButtonT5.TabIndex = 33
        Me.ButtonT5.Text = "关于(真）"
        Me.ButtonT5.UseVisualStyleBackColor = True
        Me.ButtonT5.Visible = False
        '
        'ButtonT0
        '
        Me.ButtonT0.Location = New System.Drawing.Point(10, 385)
        Me.ButtonT0.Name = "ButtonT0"
        Me.ButtonT0.Size = New System.Drawing.Size(106, 52)
        Me.ButtonT0.TabIndex = 34
        Me.ButtonT0.Text = "读取（真）"
        Me.ButtonT0.UseVisualStyleBackColor = True
        Me.ButtonT0.Visible = False
        '
        'GroupBoxTest
        '
        Me.GroupBoxTest.Controls.Add(Me.Button1)
        Me.GroupBoxTest.Controls.Add(Me.Button7)
        Me.GroupBoxTest.Controls.Add(Me.Button4)
        Me.GroupBoxTest.Controls.Add(Me.Button8)
        Me.GroupBoxTest.Controls.Add(Me.TextBox1)
        Me.GroupBoxTest.Controls.Add(Me.RichTextBox1)
        Me.GroupBoxTest.Controls.Add(Me.Button6)
        Me.GroupBoxTest.Location = New System.Drawing.Point(749, 5)
        Me.GroupBoxTest.Name = "GroupBoxTest"
        Me.GroupBoxTest.Size = New System.Drawing.Size(303, 346)
        Me.GroupBoxTest.TabIndex = 35
        Me.GroupBoxTest.TabStop = False
        Me.GroupBoxTest.Text = "测试专用"
        Me.GroupBoxTest.Visible = False
        '
        'mitefc
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 350)
        Me.Controls.Add(Me.GroupBoxTest)
        Me.Controls.Add(Me.ButtonT0)
        Me.Controls.Add(Me.ButtonT5)
        Me.Controls.Add(Me.ButtonT4)
        Me.Controls.Add(Me.ButtonT3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonT1)
        Me.Controls.Add(Me.ButtonT2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "mitefc"
        Me.Text = "MITE存档修改器v2.7 - https://savetool.example/mite"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBoxTest.ResumeLayout(False)
        Me.GroupBoxTest.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
