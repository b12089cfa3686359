Partial Class MdiMainForm
    Inherits ESH.Tools.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MdiMainForm))
    Me.TimTime = New System.Windows.Forms.Timer(Me.components)
    Me.CMS_Shortcut = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.CmM_Delete = New System.Windows.Forms.ToolStripMenuItem()
    Me.CmM_Edit = New System.Windows.Forms.ToolStripMenuItem()
    Me.Tim_Panel = New System.Windows.Forms.Timer(Me.components)
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.تعاریفToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_T_Doctor = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_T_Hosbital = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_T_Bimar = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_T_Ehda = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_T_Rezayat = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_P_Jasad = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_P_Bimar_M = New System.Windows.Forms.ToolStripMenuItem()
    Me.خدماتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_A_Naghd = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_A_Naghd_Ehda = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_A_Daro_B = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_A_Daro_Ehda = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_A_Visit = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_A_Pardakht_B = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_A_Daryaft_B = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_A_Pardakht_E = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_A_Daryaft_E = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_A_Madad_B = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_A_Madad_E = New System.Windows.Forms.ToolStripMenuItem()
    Me.دبیرخانهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_AN_Recive = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_AN_Recive_E = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_AN_Send = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_AN_Send_E = New System.Windows.Forms.ToolStripMenuItem()
    Me.آزمایشاتومشاورههاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_C_Azmayesh_Dializ = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_C_Azmayesh_Bimar = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_C_Azmayesh_Ehda = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_C_Madarek_M = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_C_Madarek_EH = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_C_Moshaver_M = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_C_Moshaver_Eh = New System.Windows.Forms.ToolStripMenuItem()
    Me.پیوندToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_P_Mojavez = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_P_Peyvand = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_P_Reject = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_P_List = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_P_List_Jasad = New System.Windows.Forms.ToolStripMenuItem()
    Me.دیالیزToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_D_Dializ = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_D_Nobat = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_D_Nobat_M = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_D_Dializ_Anbar = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_D_Dializ_Anbar_Out = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_D_Dializ_Anbar_Masraf = New System.Windows.Forms.ToolStripMenuItem()
    Me.سامانهپيامكToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.سامانهپيامكToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_SMS_Setting = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_SMS_Modem_Setting = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_CRM_SMS_Setting = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_SMS_SendOne = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_SMS_SendList = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_SMS_SendBGN = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_SMS_Recive = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_SMS_Recive_List = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_SMS_Send_List = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_SMS_G_Send = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_SMS_Send_All = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
    Me.ایمیلToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_Email_Setting = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_Email_User = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_Email_Recive = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_Email_Send = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_Email_Reciv_List = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_Email_Send_List = New System.Windows.Forms.ToolStripMenuItem()
    Me.گزارشاتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_G_C_Report = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_G_Dializ = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_G_Anbar = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_G_Anbar_Dializ = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_ST_U_Report = New System.Windows.Forms.ToolStripMenuItem()
    Me.مديريتToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_ST_U_Tarif = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_ST_Setting = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_ST_U_Setting = New System.Windows.Forms.ToolStripMenuItem()
    Me.بانكاطلاعاتيToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_S_B_BackDore = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_S_B_Restore = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_S_B_Setting = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_S_B_SQL = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
    Me.Mt_Update = New System.Windows.Forms.ToolStripMenuItem()
    Me.Mt_ST_About = New System.Windows.Forms.ToolStripMenuItem()
    Me.خروجToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.MT_Exit = New System.Windows.Forms.ToolStripMenuItem()
    Me.TS_Time = New System.Windows.Forms.ToolStripTextBox()
    Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
    Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
    Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
    Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripDropDownButton()
    Me.TL_Short_Save = New System.Windows.Forms.ToolStripMenuItem()
    Me.TL_Short_Edit = New System.Windows.Forms.ToolStripMenuItem()
    Me.TL_Short_Reset = New System.Windows.Forms.ToolStripMenuItem()
    Me.TssTime = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.TslUser = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.TslDate = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
    Me.Show_Panel = New System.Windows.Forms.Button()
    Me.Z_SMS1 = New ESH.SMS.Z_SMS()
    Me.Z_Chat1 = New ESH.Chat.Z_Chat()
    Me.Z_Email1 = New ESH.Email.Z_Email()
    Me.CMS_Shortcut.SuspendLayout()
    Me.MenuStrip1.SuspendLayout()
    Me.StatusStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TimTime
    '
    Me.TimTime.Enabled = True
    Me.TimTime.Interval = 1000
    '
    'CMS_Shortcut
    '
    Me.CMS_Shortcut.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmM_Delete, Me.CmM_Edit})
    Me.CMS_Shortcut.Name = "ContextMenuStrip1"
    Me.CMS_Shortcut.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.CMS_Shortcut.Size = New System.Drawing.Size(134, 48)
    '
    'CmM_Delete
    '
    Me.CmM_Delete.Name = "CmM_Delete"
    Me.CmM_Delete.Size = New System.Drawing.Size(133, 22)
    Me.CmM_Delete.Text = "حذف ميانبر"
    '
    'CmM_Edit
    '
    Me.CmM_Edit.Name = "CmM_Edit"
    Me.CmM_Edit.Size = New System.Drawing.Size(133, 22)
    Me.CmM_Edit.Text = "اصلاح ميانبر"
    '
    'Tim_Panel
    '
    Me.Tim_Panel.Interval = 10
    '
    'Panel1
    '
    Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Panel1.BackColor = My.MySettings.Default.cmd_BackColor
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Location = New System.Drawing.Point(-250, 47)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(250, 581)
    Me.Panel1.TabIndex = 7
    '
    'MenuStrip1
    '
    Me.MenuStrip1.AutoSize = False
    Me.MenuStrip1.BackColor = My.MySettings.Default.cmd_BackColor
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.تعاریفToolStripMenuItem, Me.خدماتToolStripMenuItem, Me.دبیرخانهToolStripMenuItem, Me.آزمایشاتومشاورههاToolStripMenuItem, Me.پیوندToolStripMenuItem, Me.دیالیزToolStripMenuItem, Me.سامانهپيامكToolStripMenuItem1, Me.گزارشاتToolStripMenuItem, Me.مديريتToolStripMenuItem, Me.خروجToolStripMenuItem1, Me.TS_Time})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(1068, 30)
    Me.MenuStrip1.Stretch = False
    Me.MenuStrip1.TabIndex = 1
    Me.MenuStrip1.Text = "MenuStrip1"
    '
    'تعاریفToolStripMenuItem
    '
    Me.تعاریفToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_T_Doctor, Me.Mt_T_Hosbital, Me.ToolStripSeparator2, Me.Mt_T_Bimar, Me.ToolStripSeparator12, Me.Mt_T_Ehda, Me.Mt_T_Rezayat, Me.ToolStripSeparator13, Me.Mt_P_Jasad, Me.ToolStripSeparator18, Me.Mt_P_Bimar_M})
    Me.تعاریفToolStripMenuItem.Name = "تعاریفToolStripMenuItem"
    Me.تعاریفToolStripMenuItem.Size = New System.Drawing.Size(55, 26)
    Me.تعاریفToolStripMenuItem.Text = "تعاریف"
    '
    'Mt_T_Doctor
    '
    Me.Mt_T_Doctor.Name = "Mt_T_Doctor"
    Me.Mt_T_Doctor.Size = New System.Drawing.Size(198, 22)
    Me.Mt_T_Doctor.Text = "تعریف پزشکان"
    '
    'Mt_T_Hosbital
    '
    Me.Mt_T_Hosbital.Name = "Mt_T_Hosbital"
    Me.Mt_T_Hosbital.Size = New System.Drawing.Size(198, 22)
    Me.Mt_T_Hosbital.Text = "تعریف بیمارستانها"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(195, 6)
    '
    'Mt_T_Bimar
    '
    Me.Mt_T_Bimar.Name = "Mt_T_Bimar"
    Me.Mt_T_Bimar.ShortcutKeys = System.Windows.Forms.Keys.F3
    Me.Mt_T_Bimar.Size = New System.Drawing.Size(198, 22)
    Me.Mt_T_Bimar.Text = "تعریف بیماران"
    '
    'ToolStripSeparator12
    '
    Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
    Me.ToolStripSeparator12.Size = New System.Drawing.Size(195, 6)
    '
    'Mt_T_Ehda
    '
    Me.Mt_T_Ehda.Name = "Mt_T_Ehda"
    Me.Mt_T_Ehda.Size = New System.Drawing.Size(198, 22)
    Me.Mt_T_Ehda.Text = "تعریف اهداءکننده"
    '
    'Mt_T_Rezayat
    '
    Me.Mt_T_Rezayat.Name = "Mt_T_Rezayat"
    Me.Mt_T_Rezayat.Size = New System.Drawing.Size(198, 22)
    Me.Mt_T_Rezayat.Text = "ثبت رضایت نامه ها"
    '
    'ToolStripSeparator13
    '
    Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
    Me.ToolStripSeparator13.Size = New System.Drawing.Size(195, 6)
    '
    'Mt_P_Jasad
    '
    Me.Mt_P_Jasad.Name = "Mt_P_Jasad"
    Me.Mt_P_Jasad.Size = New System.Drawing.Size(198, 22)
    Me.Mt_P_Jasad.Text = "تعریف بیماران مرگ مغزی"
    '
    'ToolStripSeparator18
    '
    Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
    Me.ToolStripSeparator18.Size = New System.Drawing.Size(195, 6)
    '
    'Mt_P_Bimar_M
    '
    Me.Mt_P_Bimar_M.Name = "Mt_P_Bimar_M"
    Me.Mt_P_Bimar_M.Size = New System.Drawing.Size(198, 22)
    Me.Mt_P_Bimar_M.Text = "تعریف بیماران سرپایی"
    '
    'خدماتToolStripMenuItem
    '
    Me.خدماتToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_A_Naghd, Me.Mt_A_Naghd_Ehda, Me.ToolStripSeparator5, Me.Mt_A_Daro_B, Me.Mt_A_Daro_Ehda, Me.ToolStripSeparator6, Me.Mt_A_Visit, Me.ToolStripSeparator7, Me.Mt_A_Pardakht_B, Me.Mt_A_Daryaft_B, Me.ToolStripSeparator10, Me.Mt_A_Pardakht_E, Me.Mt_A_Daryaft_E, Me.ToolStripSeparator22, Me.Mt_A_Madad_B, Me.Mt_A_Madad_E})
    Me.خدماتToolStripMenuItem.Name = "خدماتToolStripMenuItem"
    Me.خدماتToolStripMenuItem.Size = New System.Drawing.Size(55, 26)
    Me.خدماتToolStripMenuItem.Text = "عملیات"
    '
    'Mt_A_Naghd
    '
    Me.Mt_A_Naghd.Name = "Mt_A_Naghd"
    Me.Mt_A_Naghd.ShortcutKeys = System.Windows.Forms.Keys.F9
    Me.Mt_A_Naghd.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Naghd.Text = "پرداخت کمک نقدی به بیماران"
    '
    'Mt_A_Naghd_Ehda
    '
    Me.Mt_A_Naghd_Ehda.Name = "Mt_A_Naghd_Ehda"
    Me.Mt_A_Naghd_Ehda.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Naghd_Ehda.Text = "پرداخت کمک نقدی به اهداءکنندگان"
    Me.Mt_A_Naghd_Ehda.Visible = False
    '
    'ToolStripSeparator5
    '
    Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
    Me.ToolStripSeparator5.Size = New System.Drawing.Size(247, 6)
    '
    'Mt_A_Daro_B
    '
    Me.Mt_A_Daro_B.Name = "Mt_A_Daro_B"
    Me.Mt_A_Daro_B.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
    Me.Mt_A_Daro_B.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Daro_B.Text = "ثبت حواله دارو به مددجو"
    '
    'Mt_A_Daro_Ehda
    '
    Me.Mt_A_Daro_Ehda.Name = "Mt_A_Daro_Ehda"
    Me.Mt_A_Daro_Ehda.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Daro_Ehda.Text = "ثبت حواله دارو به اهداءکنندگان"
    Me.Mt_A_Daro_Ehda.Visible = False
    '
    'ToolStripSeparator6
    '
    Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
    Me.ToolStripSeparator6.Size = New System.Drawing.Size(247, 6)
    '
    'Mt_A_Visit
    '
    Me.Mt_A_Visit.Name = "Mt_A_Visit"
    Me.Mt_A_Visit.ShortcutKeys = System.Windows.Forms.Keys.F8
    Me.Mt_A_Visit.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Visit.Text = "دریافت ویزیت پزشک"
    '
    'ToolStripSeparator7
    '
    Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
    Me.ToolStripSeparator7.Size = New System.Drawing.Size(247, 6)
    '
    'Mt_A_Pardakht_B
    '
    Me.Mt_A_Pardakht_B.Name = "Mt_A_Pardakht_B"
    Me.Mt_A_Pardakht_B.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Pardakht_B.Text = "ثبت پرداختهای امانی به بیماران"
    '
    'Mt_A_Daryaft_B
    '
    Me.Mt_A_Daryaft_B.Name = "Mt_A_Daryaft_B"
    Me.Mt_A_Daryaft_B.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Daryaft_B.Text = "ثبت دریافتهای امانی از بیماران"
    '
    'ToolStripSeparator10
    '
    Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
    Me.ToolStripSeparator10.Size = New System.Drawing.Size(247, 6)
    '
    'Mt_A_Pardakht_E
    '
    Me.Mt_A_Pardakht_E.Name = "Mt_A_Pardakht_E"
    Me.Mt_A_Pardakht_E.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Pardakht_E.Text = "ثبت پرداختهای امانی به اهداءکنندگان"
    '
    'Mt_A_Daryaft_E
    '
    Me.Mt_A_Daryaft_E.Name = "Mt_A_Daryaft_E"
    Me.Mt_A_Daryaft_E.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Daryaft_E.Text = "ثبت دریافتهای امانی از اهداءکنندگان"
    Me.Mt_A_Daryaft_E.Visible = False
    '
    'ToolStripSeparator22
    '
    Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
    Me.ToolStripSeparator22.Size = New System.Drawing.Size(247, 6)
    '
    'Mt_A_Madad_B
    '
    Me.Mt_A_Madad_B.Name = "Mt_A_Madad_B"
    Me.Mt_A_Madad_B.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Madad_B.Text = "ثبت کمکهای مددکاری به بیماران"
    '
    'Mt_A_Madad_E
    '
    Me.Mt_A_Madad_E.Name = "Mt_A_Madad_E"
    Me.Mt_A_Madad_E.Size = New System.Drawing.Size(250, 22)
    Me.Mt_A_Madad_E.Text = "ثبت کمکهای مددکاری به اهداکنندگان"
    '
    'دبیرخانهToolStripMenuItem
    '
    Me.دبیرخانهToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_AN_Recive, Me.Mt_AN_Recive_E, Me.ToolStripSeparator1, Me.Mt_AN_Send, Me.Mt_AN_Send_E})
    Me.دبیرخانهToolStripMenuItem.Name = "دبیرخانهToolStripMenuItem"
    Me.دبیرخانهToolStripMenuItem.Size = New System.Drawing.Size(58, 26)
    Me.دبیرخانهToolStripMenuItem.Text = "دبیرخانه"
    '
    'Mt_AN_Recive
    '
    Me.Mt_AN_Recive.Name = "Mt_AN_Recive"
    Me.Mt_AN_Recive.ShortcutKeys = System.Windows.Forms.Keys.F7
    Me.Mt_AN_Recive.Size = New System.Drawing.Size(266, 22)
    Me.Mt_AN_Recive.Text = "نامه های وارده"
    '
    'Mt_AN_Recive_E
    '
    Me.Mt_AN_Recive_E.Name = "Mt_AN_Recive_E"
    Me.Mt_AN_Recive_E.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
    Me.Mt_AN_Recive_E.Size = New System.Drawing.Size(266, 22)
    Me.Mt_AN_Recive_E.Text = "حذف و اصلاح نامه های وارده"
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(263, 6)
    '
    'Mt_AN_Send
    '
    Me.Mt_AN_Send.Name = "Mt_AN_Send"
    Me.Mt_AN_Send.ShortcutKeys = System.Windows.Forms.Keys.F6
    Me.Mt_AN_Send.Size = New System.Drawing.Size(266, 22)
    Me.Mt_AN_Send.Text = "نامه های صادره"
    '
    'Mt_AN_Send_E
    '
    Me.Mt_AN_Send_E.Name = "Mt_AN_Send_E"
    Me.Mt_AN_Send_E.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
    Me.Mt_AN_Send_E.Size = New System.Drawing.Size(266, 22)
    Me.Mt_AN_Send_E.Text = "حذف و اصلاح نامه های صادره"
    '
    'آزمایشاتومشاورههاToolStripMenuItem
    '
    Me.آزمایشاتومشاورههاToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_C_Azmayesh_Dializ, Me.Mt_C_Azmayesh_Bimar, Me.Mt_C_Azmayesh_Ehda, Me.ToolStripSeparator16, Me.Mt_C_Madarek_M, Me.Mt_C_Madarek_EH, Me.ToolStripSeparator14, Me.Mt_C_Moshaver_M, Me.Mt_C_Moshaver_Eh})
    Me.آزمایشاتومشاورههاToolStripMenuItem.Name = "آزمایشاتومشاورههاToolStripMenuItem"
    Me.آزمایشاتومشاورههاToolStripMenuItem.Size = New System.Drawing.Size(126, 26)
    Me.آزمایشاتومشاورههاToolStripMenuItem.Text = "آزمایشات و مشاوره ها"
    '
    'Mt_C_Azmayesh_Dializ
    '
    Me.Mt_C_Azmayesh_Dializ.Name = "Mt_C_Azmayesh_Dializ"
    Me.Mt_C_Azmayesh_Dializ.Size = New System.Drawing.Size(276, 22)
    Me.Mt_C_Azmayesh_Dializ.Text = "ثبت آزمایشات بیماران دیالیز"
    '
    'Mt_C_Azmayesh_Bimar
    '
    Me.Mt_C_Azmayesh_Bimar.Name = "Mt_C_Azmayesh_Bimar"
    Me.Mt_C_Azmayesh_Bimar.Size = New System.Drawing.Size(276, 22)
    Me.Mt_C_Azmayesh_Bimar.Text = "ثبت آزمایشات بیماران"
    '
    'Mt_C_Azmayesh_Ehda
    '
    Me.Mt_C_Azmayesh_Ehda.Name = "Mt_C_Azmayesh_Ehda"
    Me.Mt_C_Azmayesh_Ehda.Size = New System.Drawing.Size(276, 22)
    Me.Mt_C_Azmayesh_Ehda.Text = "ثبت آزمایشات اهداءکنندگان"
    '
    'ToolStripSeparator16
    '
    Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
    Me.ToolStripSeparator16.Size = New System.Drawing.Size(273, 6)
    '
    'Mt_C_Madarek_M
    '
    Me.Mt_C_Madarek_M.Name = "Mt_C_Madarek_M"
    Me.Mt_C_Madarek_M.Size = New System.Drawing.Size(276, 22)
    Me.Mt_C_Madarek_M.Text = "ثبت مدارک و تصاویر پزشکی بیماران"
    '
    'Mt_C_Madarek_EH
    '
    Me.Mt_C_Madarek_EH.Name = "Mt_C_Madarek_EH"
    Me.Mt_C_Madarek_EH.Size = New System.Drawing.Size(276, 22)
    Me.Mt_C_Madarek_EH.Text = "ثبت مدارک و تصاویر پزشکی اهداءکنندگان"
    '
    'ToolStripSeparator14
    '
    Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
    Me.ToolStripSeparator14.Size = New System.Drawing.Size(273, 6)
    '
    'Mt_C_Moshaver_M
    '
    Me.Mt_C_Moshaver_M.Name = "Mt_C_Moshaver_M"
    Me.Mt_C_Moshaver_M.Size = New System.Drawing.Size(276, 22)
    Me.Mt_C_Moshaver_M.Text = "ثبت مشاوره و معاینه بیماران"
    '
    'Mt_C_Moshaver_Eh
    '
    Me.Mt_C_Moshaver_Eh.Name = "Mt_C_Moshaver_Eh"
    Me.Mt_C_Moshaver_Eh.Size = New System.Drawing.Size(276, 22)
    Me.Mt_C_Moshaver_Eh.Text = "ثبت مشاوره و معاینه اهداءکنندگان"
    '
    'پیوندToolStripMenuItem
    '
    Me.پیوندToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_P_Mojavez, Me.Mt_P_Peyvand, Me.ToolStripSeparator11, Me.Mt_P_Reject, Me.ToolStripSeparator17, Me.Mt_P_List, Me.ToolStripSeparator19, Me.Mt_P_List_Jasad})
    Me.پیوندToolStripMenuItem.Name = "پیوندToolStripMenuItem"
    Me.پیوندToolStripMenuItem.Size = New System.Drawing.Size(43, 26)
    Me.پیوندToolStripMenuItem.Text = "پیوند"
    '
    'Mt_P_Mojavez
    '
    Me.Mt_P_Mojavez.Name = "Mt_P_Mojavez"
    Me.Mt_P_Mojavez.Size = New System.Drawing.Size(199, 22)
    Me.Mt_P_Mojavez.Text = "صدور مجوز پیوند"
    '
    'Mt_P_Peyvand
    '
    Me.Mt_P_Peyvand.Name = "Mt_P_Peyvand"
    Me.Mt_P_Peyvand.Size = New System.Drawing.Size(199, 22)
    Me.Mt_P_Peyvand.Text = "ثبت پیوند"
    '
    'ToolStripSeparator11
    '
    Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
    Me.ToolStripSeparator11.Size = New System.Drawing.Size(196, 6)
    '
    'Mt_P_Reject
    '
    Me.Mt_P_Reject.Name = "Mt_P_Reject"
    Me.Mt_P_Reject.Size = New System.Drawing.Size(199, 22)
    Me.Mt_P_Reject.Text = "ثبت رد پیوند بیماران"
    '
    'ToolStripSeparator17
    '
    Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
    Me.ToolStripSeparator17.Size = New System.Drawing.Size(196, 6)
    '
    'Mt_P_List
    '
    Me.Mt_P_List.Name = "Mt_P_List"
    Me.Mt_P_List.Size = New System.Drawing.Size(199, 22)
    Me.Mt_P_List.Text = "معرفی پیوند به بیمارستان"
    '
    'ToolStripSeparator19
    '
    Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
    Me.ToolStripSeparator19.Size = New System.Drawing.Size(196, 6)
    '
    'Mt_P_List_Jasad
    '
    Me.Mt_P_List_Jasad.Name = "Mt_P_List_Jasad"
    Me.Mt_P_List_Jasad.Size = New System.Drawing.Size(199, 22)
    Me.Mt_P_List_Jasad.Text = "فرم لیست پیشنهادی پیوند"
    '
    'دیالیزToolStripMenuItem
    '
    Me.دیالیزToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_D_Dializ, Me.ToolStripSeparator20, Me.Mt_D_Nobat, Me.Mt_D_Nobat_M, Me.ToolStripSeparator26, Me.Mt_D_Dializ_Anbar, Me.Mt_D_Dializ_Anbar_Out, Me.Mt_D_Dializ_Anbar_Masraf})
    Me.دیالیزToolStripMenuItem.Name = "دیالیزToolStripMenuItem"
    Me.دیالیزToolStripMenuItem.Size = New System.Drawing.Size(45, 26)
    Me.دیالیزToolStripMenuItem.Text = "دیالیز"
    '
    'Mt_D_Dializ
    '
    Me.Mt_D_Dializ.Name = "Mt_D_Dializ"
    Me.Mt_D_Dializ.ShortcutKeys = System.Windows.Forms.Keys.F5
    Me.Mt_D_Dializ.Size = New System.Drawing.Size(187, 22)
    Me.Mt_D_Dializ.Text = "فرم دیالیز"
    '
    'ToolStripSeparator20
    '
    Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
    Me.ToolStripSeparator20.Size = New System.Drawing.Size(184, 6)
    '
    'Mt_D_Nobat
    '
    Me.Mt_D_Nobat.Name = "Mt_D_Nobat"
    Me.Mt_D_Nobat.Size = New System.Drawing.Size(187, 22)
    Me.Mt_D_Nobat.Text = "لیست نوبت دهی دیالیز"
    '
    'Mt_D_Nobat_M
    '
    Me.Mt_D_Nobat_M.Name = "Mt_D_Nobat_M"
    Me.Mt_D_Nobat_M.Size = New System.Drawing.Size(187, 22)
    Me.Mt_D_Nobat_M.Text = "برنامه دیالیز بیمار"
    '
    'ToolStripSeparator26
    '
    Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
    Me.ToolStripSeparator26.Size = New System.Drawing.Size(184, 6)
    '
    'Mt_D_Dializ_Anbar
    '
    Me.Mt_D_Dializ_Anbar.Name = "Mt_D_Dializ_Anbar"
    Me.Mt_D_Dializ_Anbar.Size = New System.Drawing.Size(187, 22)
    Me.Mt_D_Dializ_Anbar.Text = "رسید انبار"
    '
    'Mt_D_Dializ_Anbar_Out
    '
    Me.Mt_D_Dializ_Anbar_Out.Name = "Mt_D_Dializ_Anbar_Out"
    Me.Mt_D_Dializ_Anbar_Out.Size = New System.Drawing.Size(187, 22)
    Me.Mt_D_Dializ_Anbar_Out.Text = "حواله انبار"
    '
    'Mt_D_Dializ_Anbar_Masraf
    '
    Me.Mt_D_Dializ_Anbar_Masraf.Name = "Mt_D_Dializ_Anbar_Masraf"
    Me.Mt_D_Dializ_Anbar_Masraf.Size = New System.Drawing.Size(187, 22)
    Me.Mt_D_Dializ_Anbar_Masraf.Text = "مصرف کالا"
    '
    'سامانهپيامكToolStripMenuItem1
    '
    Me.سامانهپيامكToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.سامانهپيامكToolStripMenuItem, Me.ToolStripSeparator4, Me.ایمیلToolStripMenuItem})
    Me.سامانهپيامكToolStripMenuItem1.Name = "سامانهپيامكToolStripMenuItem1"
    Me.سامانهپيامكToolStripMenuItem1.Size = New System.Drawing.Size(115, 26)
    Me.سامانهپيامكToolStripMenuItem1.Text = "سامانه اطلاع رسانی"
    '
    'سامانهپيامكToolStripMenuItem
    '
    Me.سامانهپيامكToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_SMS_Setting, Me.Mt_SMS_Modem_Setting, Me.Mt_CRM_SMS_Setting, Me.ToolStripSeparator24, Me.Mt_SMS_SendOne, Me.ToolStripSeparator29, Me.Mt_SMS_SendList, Me.ToolStripSeparator30, Me.Mt_SMS_SendBGN, Me.ToolStripSeparator31, Me.Mt_SMS_Recive, Me.Mt_SMS_Recive_List, Me.ToolStripSeparator34, Me.Mt_SMS_Send_List, Me.Mt_SMS_G_Send, Me.ToolStripSeparator37, Me.Mt_SMS_Send_All})
    Me.سامانهپيامكToolStripMenuItem.Name = "سامانهپيامكToolStripMenuItem"
    Me.سامانهپيامكToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
    Me.سامانهپيامكToolStripMenuItem.Text = "پیامک (SMS)"
    '
    'Mt_SMS_Setting
    '
    Me.Mt_SMS_Setting.Name = "Mt_SMS_Setting"
    Me.Mt_SMS_Setting.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_Setting.Text = "تنظيمات سامانه اينترنتي"
    '
    'Mt_SMS_Modem_Setting
    '
    Me.Mt_SMS_Modem_Setting.Name = "Mt_SMS_Modem_Setting"
    Me.Mt_SMS_Modem_Setting.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_Modem_Setting.Text = "تنظیمات مودم پیامک"
    '
    'Mt_CRM_SMS_Setting
    '
    Me.Mt_CRM_SMS_Setting.Name = "Mt_CRM_SMS_Setting"
    Me.Mt_CRM_SMS_Setting.Size = New System.Drawing.Size(196, 22)
    Me.Mt_CRM_SMS_Setting.Text = "تنظيمات پیامک هوشمند"
    '
    'ToolStripSeparator24
    '
    Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
    Me.ToolStripSeparator24.Size = New System.Drawing.Size(193, 6)
    '
    'Mt_SMS_SendOne
    '
    Me.Mt_SMS_SendOne.Name = "Mt_SMS_SendOne"
    Me.Mt_SMS_SendOne.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
    Me.Mt_SMS_SendOne.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_SendOne.Text = "ارسال پيام فوري"
    '
    'ToolStripSeparator29
    '
    Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
    Me.ToolStripSeparator29.Size = New System.Drawing.Size(193, 6)
    '
    'Mt_SMS_SendList
    '
    Me.Mt_SMS_SendList.Name = "Mt_SMS_SendList"
    Me.Mt_SMS_SendList.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_SendList.Text = "صندوق ارسال پيامها"
    '
    'ToolStripSeparator30
    '
    Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
    Me.ToolStripSeparator30.Size = New System.Drawing.Size(193, 6)
    '
    'Mt_SMS_SendBGN
    '
    Me.Mt_SMS_SendBGN.Name = "Mt_SMS_SendBGN"
    Me.Mt_SMS_SendBGN.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_SendBGN.Text = "بررسي وضيعت پيامها"
    '
    'ToolStripSeparator31
    '
    Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
    Me.ToolStripSeparator31.Size = New System.Drawing.Size(193, 6)
    '
    'Mt_SMS_Recive
    '
    Me.Mt_SMS_Recive.Name = "Mt_SMS_Recive"
    Me.Mt_SMS_Recive.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_Recive.Text = "دریافت پیامکها از سامانه"
    '
    'Mt_SMS_Recive_List
    '
    Me.Mt_SMS_Recive_List.Name = "Mt_SMS_Recive_List"
    Me.Mt_SMS_Recive_List.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_Recive_List.Text = "صندوق پیامهای دریافتی"
    '
    'ToolStripSeparator34
    '
    Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
    Me.ToolStripSeparator34.Size = New System.Drawing.Size(193, 6)
    '
    'Mt_SMS_Send_List
    '
    Me.Mt_SMS_Send_List.Name = "Mt_SMS_Send_List"
    Me.Mt_SMS_Send_List.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_Send_List.Text = "پیامهای ارسالی"
    '
    'Mt_SMS_G_Send
    '
    Me.Mt_SMS_G_Send.Name = "Mt_SMS_G_Send"
    Me.Mt_SMS_G_Send.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_G_Send.Text = "گزارش پيامهاي ارسالي"
    '
    'ToolStripSeparator37
    '
    Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
    Me.ToolStripSeparator37.Size = New System.Drawing.Size(193, 6)
    '
    'Mt_SMS_Send_All
    '
    Me.Mt_SMS_Send_All.Name = "Mt_SMS_Send_All"
    Me.Mt_SMS_Send_All.Size = New System.Drawing.Size(196, 22)
    Me.Mt_SMS_Send_All.Text = "ارسال گروهی پیامک"
    '
    'ToolStripSeparator4
    '
    Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
    Me.ToolStripSeparator4.Size = New System.Drawing.Size(137, 6)
    '
    'ایمیلToolStripMenuItem
    '
    Me.ایمیلToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_Email_Setting, Me.Mt_Email_User, Me.ToolStripSeparator33, Me.Mt_Email_Recive, Me.ToolStripSeparator35, Me.Mt_Email_Send, Me.Mt_Email_Reciv_List, Me.Mt_Email_Send_List})
    Me.ایمیلToolStripMenuItem.Name = "ایمیلToolStripMenuItem"
    Me.ایمیلToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
    Me.ایمیلToolStripMenuItem.Text = "ایمیل (Email)"
    '
    'Mt_Email_Setting
    '
    Me.Mt_Email_Setting.Name = "Mt_Email_Setting"
    Me.Mt_Email_Setting.Size = New System.Drawing.Size(186, 22)
    Me.Mt_Email_Setting.Text = "تنظیمات عمومی ایمیل"
    '
    'Mt_Email_User
    '
    Me.Mt_Email_User.Name = "Mt_Email_User"
    Me.Mt_Email_User.Size = New System.Drawing.Size(186, 22)
    Me.Mt_Email_User.Text = "تنظيمات ايميل كاربران"
    '
    'ToolStripSeparator33
    '
    Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
    Me.ToolStripSeparator33.Size = New System.Drawing.Size(183, 6)
    '
    'Mt_Email_Recive
    '
    Me.Mt_Email_Recive.Name = "Mt_Email_Recive"
    Me.Mt_Email_Recive.Size = New System.Drawing.Size(186, 22)
    Me.Mt_Email_Recive.Text = "دریافت ایمیلها از سرور"
    '
    'ToolStripSeparator35
    '
    Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
    Me.ToolStripSeparator35.Size = New System.Drawing.Size(183, 6)
    '
    'Mt_Email_Send
    '
    Me.Mt_Email_Send.Name = "Mt_Email_Send"
    Me.Mt_Email_Send.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
    Me.Mt_Email_Send.Size = New System.Drawing.Size(186, 22)
    Me.Mt_Email_Send.Text = "ارسال ايميل"
    '
    'Mt_Email_Reciv_List
    '
    Me.Mt_Email_Reciv_List.Name = "Mt_Email_Reciv_List"
    Me.Mt_Email_Reciv_List.Size = New System.Drawing.Size(186, 22)
    Me.Mt_Email_Reciv_List.Text = "ایمیلهای دریافتی"
    '
    'Mt_Email_Send_List
    '
    Me.Mt_Email_Send_List.Name = "Mt_Email_Send_List"
    Me.Mt_Email_Send_List.Size = New System.Drawing.Size(186, 22)
    Me.Mt_Email_Send_List.Text = "ایمیلهای ارسالی"
    '
    'گزارشاتToolStripMenuItem
    '
    Me.گزارشاتToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_G_C_Report, Me.ToolStripSeparator21, Me.Mt_G_Dializ, Me.Mt_G_Anbar, Me.Mt_G_Anbar_Dializ, Me.ToolStripSeparator23, Me.Mt_ST_U_Report})
    Me.گزارشاتToolStripMenuItem.Name = "گزارشاتToolStripMenuItem"
    Me.گزارشاتToolStripMenuItem.Size = New System.Drawing.Size(60, 26)
    Me.گزارشاتToolStripMenuItem.Text = "گزارشات"
    '
    'Mt_G_C_Report
    '
    Me.Mt_G_C_Report.Name = "Mt_G_C_Report"
    Me.Mt_G_C_Report.Size = New System.Drawing.Size(156, 22)
    Me.Mt_G_C_Report.Text = "گزارش بیماران"
    '
    'ToolStripSeparator21
    '
    Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
    Me.ToolStripSeparator21.Size = New System.Drawing.Size(153, 6)
    '
    'Mt_G_Dializ
    '
    Me.Mt_G_Dializ.Name = "Mt_G_Dializ"
    Me.Mt_G_Dializ.Size = New System.Drawing.Size(156, 22)
    Me.Mt_G_Dializ.Text = "گزارش دیالیز"
    '
    'Mt_G_Anbar
    '
    Me.Mt_G_Anbar.Name = "Mt_G_Anbar"
    Me.Mt_G_Anbar.Size = New System.Drawing.Size(156, 22)
    Me.Mt_G_Anbar.Text = "گزارش انبار"
    '
    'Mt_G_Anbar_Dializ
    '
    Me.Mt_G_Anbar_Dializ.Name = "Mt_G_Anbar_Dializ"
    Me.Mt_G_Anbar_Dializ.Size = New System.Drawing.Size(156, 22)
    Me.Mt_G_Anbar_Dializ.Text = "گزارش انبار دیالیز"
    '
    'ToolStripSeparator23
    '
    Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
    Me.ToolStripSeparator23.Size = New System.Drawing.Size(153, 6)
    '
    'Mt_ST_U_Report
    '
    Me.Mt_ST_U_Report.Name = "Mt_ST_U_Report"
    Me.Mt_ST_U_Report.Size = New System.Drawing.Size(156, 22)
    Me.Mt_ST_U_Report.Text = "گزارشات كاربران"
    '
    'مديريتToolStripMenuItem
    '
    Me.مديريتToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_ST_U_Tarif, Me.ToolStripSeparator3, Me.Mt_ST_Setting, Me.Mt_ST_U_Setting, Me.بانكاطلاعاتيToolStripMenuItem, Me.ToolStripSeparator25, Me.Mt_Update, Me.Mt_ST_About})
    Me.مديريتToolStripMenuItem.Name = "مديريتToolStripMenuItem"
    Me.مديريتToolStripMenuItem.Size = New System.Drawing.Size(57, 26)
    Me.مديريتToolStripMenuItem.Text = "مديريت"
    '
    'Mt_ST_U_Tarif
    '
    Me.Mt_ST_U_Tarif.Name = "Mt_ST_U_Tarif"
    Me.Mt_ST_U_Tarif.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
    Me.Mt_ST_U_Tarif.Size = New System.Drawing.Size(185, 22)
    Me.Mt_ST_U_Tarif.Text = "تعريف كاربران"
    '
    'ToolStripSeparator3
    '
    Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
    Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
    '
    'Mt_ST_Setting
    '
    Me.Mt_ST_Setting.Name = "Mt_ST_Setting"
    Me.Mt_ST_Setting.Size = New System.Drawing.Size(185, 22)
    Me.Mt_ST_Setting.Text = "تنظيمات نرم افزار"
    '
    'Mt_ST_U_Setting
    '
    Me.Mt_ST_U_Setting.Name = "Mt_ST_U_Setting"
    Me.Mt_ST_U_Setting.Size = New System.Drawing.Size(185, 22)
    Me.Mt_ST_U_Setting.Text = "تغيير مشخصات كاربر"
    '
    'بانكاطلاعاتيToolStripMenuItem
    '
    Me.بانكاطلاعاتيToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mt_S_B_BackDore, Me.ToolStripSeparator8, Me.Mt_S_B_Restore, Me.ToolStripSeparator9, Me.Mt_S_B_Setting, Me.Mt_S_B_SQL})
    Me.بانكاطلاعاتيToolStripMenuItem.Name = "بانكاطلاعاتيToolStripMenuItem"
    Me.بانكاطلاعاتيToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
    Me.بانكاطلاعاتيToolStripMenuItem.Text = "بانك اطلاعاتي"
    '
    'Mt_S_B_BackDore
    '
    Me.Mt_S_B_BackDore.Name = "Mt_S_B_BackDore"
    Me.Mt_S_B_BackDore.Size = New System.Drawing.Size(192, 22)
    Me.Mt_S_B_BackDore.Text = "پشتيبانگيري از دوره جاري"
    '
    'ToolStripSeparator8
    '
    Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
    Me.ToolStripSeparator8.Size = New System.Drawing.Size(189, 6)
    '
    'Mt_S_B_Restore
    '
    Me.Mt_S_B_Restore.Name = "Mt_S_B_Restore"
    Me.Mt_S_B_Restore.Size = New System.Drawing.Size(192, 22)
    Me.Mt_S_B_Restore.Text = "بازيابي اطلاعات"
    '
    'ToolStripSeparator9
    '
    Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
    Me.ToolStripSeparator9.Size = New System.Drawing.Size(189, 6)
    '
    'Mt_S_B_Setting
    '
    Me.Mt_S_B_Setting.Name = "Mt_S_B_Setting"
    Me.Mt_S_B_Setting.Size = New System.Drawing.Size(192, 22)
    Me.Mt_S_B_Setting.Text = "تنظيمات بانك اطلاعاتي"
    '
    'Mt_S_B_SQL
    '
    Me.Mt_S_B_SQL.Name = "Mt_S_B_SQL"
    Me.Mt_S_B_SQL.Size = New System.Drawing.Size(192, 22)
    Me.Mt_S_B_SQL.Text = "پردازشگر فرامين SQL"
    '
    'ToolStripSeparator25
    '
    Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
    Me.ToolStripSeparator25.Size = New System.Drawing.Size(182, 6)
    '
    'Mt_Update
    '
    Me.Mt_Update.Name = "Mt_Update"
    Me.Mt_Update.Size = New System.Drawing.Size(185, 22)
    Me.Mt_Update.Text = "بروزرسانی نرم افزار"
    '
    'Mt_ST_About
    '
    Me.Mt_ST_About.Name = "Mt_ST_About"
    Me.Mt_ST_About.Size = New System.Drawing.Size(185, 22)
    Me.Mt_ST_About.Text = "درباره ما"
    '
    'خروجToolStripMenuItem1
    '
    Me.خروجToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MT_Exit})
    Me.خروجToolStripMenuItem1.Name = "خروجToolStripMenuItem1"
    Me.خروجToolStripMenuItem1.Size = New System.Drawing.Size(44, 26)
    Me.خروجToolStripMenuItem1.Text = "خروج"
    '
    'MT_Exit
    '
    Me.MT_Exit.Name = "MT_Exit"
    Me.MT_Exit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
    Me.MT_Exit.Size = New System.Drawing.Size(151, 22)
    Me.MT_Exit.Text = "خروج"
    '
    'TS_Time
    '
    Me.TS_Time.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
    Me.TS_Time.BackColor = My.MySettings.Default.cmd_BackColor
    Me.TS_Time.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.TS_Time.Font = New System.Drawing.Font("NI7SEG", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TS_Time.Name = "TS_Time"
    Me.TS_Time.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TS_Time.Size = New System.Drawing.Size(150, 26)
    Me.TS_Time.Text = "08:01:01"
    Me.TS_Time.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'ToolStripSeparator15
    '
    Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
    Me.ToolStripSeparator15.Size = New System.Drawing.Size(254, 6)
    '
    'ToolStripSeparator32
    '
    Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
    Me.ToolStripSeparator32.Size = New System.Drawing.Size(149, 6)
    '
    'StatusStrip1
    '
    Me.StatusStrip1.AutoSize = False
    Me.StatusStrip1.BackColor = My.MySettings.Default.cmd_BackColor
    Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.TssTime, Me.ToolStripStatusLabel3, Me.TslUser, Me.ToolStripStatusLabel4, Me.TslDate, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel5})
    Me.StatusStrip1.Location = New System.Drawing.Point(0, 641)
    Me.StatusStrip1.Name = "StatusStrip1"
    Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.StatusStrip1.Size = New System.Drawing.Size(1068, 32)
    Me.StatusStrip1.TabIndex = 6
    Me.StatusStrip1.Text = "StatusStrip1"
    '
    'ToolStripStatusLabel2
    '
    Me.ToolStripStatusLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
    Me.ToolStripStatusLabel2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TL_Short_Save, Me.TL_Short_Edit, Me.TL_Short_Reset})
    Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
    Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(98, 30)
    Me.ToolStripStatusLabel2.Text = "مديريت ميانبرها"
    '
    'TL_Short_Save
    '
    Me.TL_Short_Save.Enabled = False
    Me.TL_Short_Save.Name = "TL_Short_Save"
    Me.TL_Short_Save.Size = New System.Drawing.Size(197, 22)
    Me.TL_Short_Save.Text = "ذخيره اصلاحات"
    '
    'TL_Short_Edit
    '
    Me.TL_Short_Edit.Name = "TL_Short_Edit"
    Me.TL_Short_Edit.Size = New System.Drawing.Size(197, 22)
    Me.TL_Short_Edit.Text = "اصلاح و جابجايي كليدها"
    '
    'TL_Short_Reset
    '
    Me.TL_Short_Reset.Name = "TL_Short_Reset"
    Me.TL_Short_Reset.Size = New System.Drawing.Size(197, 22)
    Me.TL_Short_Reset.Text = "بازگشت به تنظيمات اوليه"
    '
    'TssTime
    '
    Me.TssTime.AutoSize = False
    Me.TssTime.Font = New System.Drawing.Font("Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.TssTime.ForeColor = System.Drawing.Color.White
    Me.TssTime.Name = "TssTime"
    Me.TssTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.TssTime.Size = New System.Drawing.Size(102, 27)
    Me.TssTime.Text = "08:45:10 ق.ظ"
    '
    'ToolStripStatusLabel3
    '
    Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
    Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(40, 27)
    Me.ToolStripStatusLabel3.Text = "           "
    '
    'TslUser
    '
    Me.TslUser.Font = New System.Drawing.Font("Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.TslUser.ForeColor = System.Drawing.Color.LightSteelBlue
    Me.TslUser.Name = "TslUser"
    Me.TslUser.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.TslUser.Size = New System.Drawing.Size(89, 27)
    Me.TslUser.Text = "كاربر: نمونه"
    '
    'ToolStripStatusLabel4
    '
    Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
    Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(40, 27)
    Me.ToolStripStatusLabel4.Text = "           "
    '
    'TslDate
    '
    Me.TslDate.Font = New System.Drawing.Font("Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
    Me.TslDate.ForeColor = System.Drawing.Color.LightBlue
    Me.TslDate.Name = "TslDate"
    Me.TslDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
    Me.TslDate.Size = New System.Drawing.Size(150, 27)
    Me.TslDate.Text = "دوشنبه 25 مرداد 1385"
    '
    'ToolStripStatusLabel1
    '
    Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
    Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 27)
    '
    'ToolStripStatusLabel5
    '
    Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
    Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(534, 27)
    Me.ToolStripStatusLabel5.Spring = True
    '
    'Show_Panel
    '
    Me.Show_Panel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Show_Panel.BackColor = My.MySettings.Default.cmd_BackColor
    Me.Show_Panel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Show_Panel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Show_Panel.Location = New System.Drawing.Point(0, 537)
    Me.Show_Panel.Name = "Show_Panel"
    Me.Show_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Show_Panel.Size = New System.Drawing.Size(21, 31)
    Me.Show_Panel.TabIndex = 9
    Me.Show_Panel.Text = ">"
    Me.Show_Panel.UseVisualStyleBackColor = False
    '
    'Z_SMS1
    '
    Me.Z_SMS1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Z_SMS1.Location = New System.Drawing.Point(741, 159)
    Me.Z_SMS1.Name = "Z_SMS1"
    Me.Z_SMS1.Size = New System.Drawing.Size(318, 120)
    Me.Z_SMS1.SQL_User_List = "Select Code_User,Name_User From User_Setting Where BGN = 1"
    Me.Z_SMS1.TabIndex = 19
    Me.Z_SMS1.Z_Progress_Value = -1
    '
    'Z_Chat1
    '
    Me.Z_Chat1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Z_Chat1.Location = New System.Drawing.Point(741, 285)
    Me.Z_Chat1.Mini_Hide = False
    Me.Z_Chat1.Name = "Z_Chat1"
    Me.Z_Chat1.Size = New System.Drawing.Size(318, 207)
    Me.Z_Chat1.TabIndex = 18
    '
    'Z_Email1
    '
    Me.Z_Email1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Z_Email1.Location = New System.Drawing.Point(741, 33)
    Me.Z_Email1.Name = "Z_Email1"
    Me.Z_Email1.Size = New System.Drawing.Size(318, 120)
    Me.Z_Email1.TabIndex = 17
    Me.Z_Email1.Z_Find_Email_String = Nothing
    Me.Z_Email1.Z_Progress_Value_Recive = 100
    Me.Z_Email1.Z_Progress_Value_Send = -1
    '
    'MdiMainForm
    '
    Me.ClientSize = New System.Drawing.Size(1068, 673)
    Me.Controls.Add(Me.Z_SMS1)
    Me.Controls.Add(Me.Z_Chat1)
    Me.Controls.Add(Me.Z_Email1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Controls.Add(Me.StatusStrip1)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.Show_Panel)
    Me.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "Form_BackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = True
    Me.MinimizeBox = True
    Me.Name = "MdiMainForm"
    Me.ShowIcon = True
    Me.ShowInTaskbar = True
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "نرم افزار مدیریت بیماران کلیوی"
    Me.CMS_Shortcut.ResumeLayout(False)
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    Me.StatusStrip1.ResumeLayout(False)
    Me.StatusStrip1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

End Class
