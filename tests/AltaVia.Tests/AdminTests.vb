Imports System.Drawing
Imports System.Linq
Imports AltaVia

' The menu مديريت: users and permissions, own profile, settings, backup, restore, backup
' settings, SQL console, update, about, calendar of occasions; each opened from the main window's menu.
' Needs the database fixture; every test leaves admin/1234 and the Setting row as it found them.
<Collection("Database")>
Public Class AdminTests

    ''' <summary>
    ''' Creates and shows the MDI main window, then pumps pending messages so its load-time work has
    ''' run before a test reads its controls. The caller owns the form and disposes it in its
    ''' Finally block.
    ''' </summary>
    Private Shared Function Main() As MdiMainForm
        Dim F As New MdiMainForm
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ''' <summary>
    ''' Directory.CreateDirectory returns the DirectoryInfo of a new, randomly named folder under
    ''' the temp path. Each backup test therefore starts with an empty folder and can count exactly
    ''' the files it finds there afterwards.
    ''' </summary>
    Private Shared Function Temp_Dir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName
    End Function

    <Fact>
    Public Sub New_User_Logs_In_With_Only_The_Boxes_Ticked_For_It()
        Dim F As MdiMainForm = Main()
        ' Code stays empty until the user editor opens and its handler copies the code the editor
        ' proposes in TextBox1. The database check after the menu click depends on it.
        Dim Code As String = ""
        Try
            ' Under the admin session the main window shows Z_SMS1. The window reopened later
            ' under the new user's session must hide it, because no SMS permission is ticked for
            ' that user.
            Assert.True(F.Z_SMS1.Visible)
            ' The editor's handler is registered inside the list's handler before cmdNew_Click
            ' runs. The New button therefore opens an editor that already has its filling code
            ' waiting.
            Harness.When_Open(Of frm_MSH)(Sub(L)
                                              Harness.When_Open(Of frm_ST_User)(Sub(u)
                                                                                    Code = u.TextBox1.Text
                                                                                    u.TextBox2.Text = "Sara"
                                                                                    u.txtPass.Text = "77"
                                                                                    u.txtPass2.Text = "77"
                                                                                    ' Index 1 of cmbUser is the choice that the later
                                                                                    ' Level_User = 2 assertion rests on.
                                                                                    u.cmbUser.SelectedIndex = 1
                                                                                    ' Permission boxes are named "C" plus the integer
                                                                                    ' value of a Noe_SMA member, and Find searches all
                                                                                    ' nested tab pages. Ticking only ST_Setting and
                                                                                    ' User_Report is why frm_ST_Setting is later allowed
                                                                                    ' while frm_ST_Back_Up is refused.
                                                                                    For Each i In {Z_SH.Noe_SMA.ST_Setting, Z_SH.Noe_SMA.User_Report}
                                                                                        CType(u.TabControl1.Controls.Find("C" & CInt(i), True)(0), CheckBox).Checked = True
                                                                                    Next
                                                                                    ' The email box is found by its caption across every
                                                                                    ' tab page instead of by name. Single fails the test
                                                                                    ' if that caption is missing or appears twice.
                                                                                    u.TabControl1.TabPages.Cast(Of TabPage).SelectMany(Function(t) t.Controls.OfType(Of CheckBox)).Single(Function(c) c.Text = "مشاهده سامانه ایمیل").Checked = True
                                                                                    u.CmdSave_Click(u.CmdSave, EventArgs.Empty)
                                                                                End Sub)
                                              L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                                          End Sub)
            ' The menu click opens the user list, which fires the handlers above. The admin window
            ' is disposed before logging in as the new user.
            F.Mt_ST_U_Tarif.PerformClick()
            F.Dispose()
            ' Val turns the proposed code text into a number for the query. An empty Code would
            ' give 0 and find no row.
            Assert.Equal("Sara", Harness.Find("Select Name_User From User_Setting Where Code_User = " & Val(Code)))

            ' The default password must be refused and the one typed in the editor accepted. The
            ' checks that follow read ESH_User and the visibility flags as set by that successful
            ' login.
            Assert.False(MdlUser.Mdl_UserCheck(Nothing, "Sara", "1234"))
            Assert.True(MdlUser.Mdl_UserCheck(Nothing, "Sara", "77"))
            Assert.Equal(2, MdlsPoblic.ESH_User.z_User.Level_User)
            Assert.True(MdlsPoblic.ESH_User.Mdl_User_FormS("frm_ST_Setting", False))
            Assert.False(MdlsPoblic.ESH_User.Mdl_User_FormS("frm_ST_Back_Up", False))
            Assert.True(MdlsPoblic.ESH_User.Mdl_User_Report)
            ' Email is visible because its box was ticked. Chat stays hidden because no chat box
            ' was touched.
            Assert.True(MdlsPoblic.Visible_Email)
            Assert.False(MdlsPoblic.Visible_Chat)
            ' A new main window built under the new user's rights shows the visible result: Z_SMS1
            ' is hidden and Z_Email1 is shown.
            F = Main()
            Assert.False(F.Z_SMS1.Visible)
            Assert.True(F.Z_Email1.Visible)
        Finally
            F.Dispose()
            ' Cleanup deletes the user by name and logs admin back in, so the collection's promise
            ' of admin/1234 holds even if an assertion failed.
            MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Delete From User_Setting Where Name_User = 'Sara'")
            Assert.True(MdlUser.Mdl_UserCheck(Nothing, "admin", "1234"))
        End Try
    End Sub

    <Fact>
    Public Sub Empty_Required_Fields_And_Unequal_Passwords_Are_Refused()
        ' Boxes answers each message box with OK and returns the texts it saw. Five are expected:
        ' two from the user editor, then one each from settings, backup settings and the calendar.
        Dim Seen = Harness.Boxes("OK", Sub()
                                           Using u As New frm_ST_User(0)
                                               u.Show()
                                               ' The first save has a password but no name and
                                               ' yields the name message. The second has a name but
                                               ' txtPass2 "2" differs from txtPass "1" and yields
                                               ' the mismatch message. Neither save writes the
                                               ' user, which the count of 0 confirms.
                                               u.txtPass.Text = "1"
                                               u.CmdSave_Click(u.CmdSave, EventArgs.Empty)
                                               u.TextBox2.Text = "Reza"
                                               u.txtPass2.Text = "2"
                                               u.CmdSave_Click(u.CmdSave, EventArgs.Empty)
                                           End Using
                                           Using s As New frm_ST_Setting
                                               s.Show()
                                               ' An emptied company name blocks the settings save
                                               ' with the third message.
                                               s.txtname.Text = ""
                                               s.CmdSave_Click(s.CmdSave, EventArgs.Empty)
                                           End Using
                                           Using b As New frm_ST_Back_UP_Setting
                                               b.Show()
                                               b.txt_Dir.Text = Path.GetTempPath
                                               ' Encryption switched on with an empty password is
                                               ' refused. Back_Pass in Setting therefore stays
                                               ' empty, which the last assertion checks.
                                               b.Che_Enc.Checked = True
                                               b.txtPass1.Text = ""
                                               b.CmdSave_Click(b.CmdSave, EventArgs.Empty)
                                           End Using
                                           Using t As New frm_ST_Taghvim
                                               t.Show()
                                               ' Saving the calendar form with nothing filled
                                               ' yields the fifth message, matched only by its
                                               ' opening word.
                                               t.CmdSave_Click(t.CmdSave, EventArgs.Empty)
                                           End Using
                                       End Sub)
        Assert.Equal(5, Seen.Count)
        Assert.Contains("نام كاربر", Seen(0))
        Assert.Contains("كلمه عبور با تكرار آن يكسان نمي باشد", Seen(1))
        Assert.Contains("نام شركت/موسسه", Seen(2))
        Assert.Contains("رمز عبور", Seen(3))
        Assert.Contains("لطفا", Seen(4))
        Assert.Equal("0", Harness.Find("Select Count(*) From User_Setting Where Name_User = 'Reza'"))
        Assert.Equal("", Harness.Find("Select Back_Pass From Setting"))
    End Sub

    <Fact>
    Public Sub Own_Password_Changes_After_The_Old_One_Is_Given()
        Dim F As MdiMainForm = Main()
        Try
            Dim Seen = Harness.Boxes("OK", Sub()
                                               Harness.When_Open(Of frm_ST_User_Setting)(Sub(u)
                                                                                             ' The first save, with wrong old password "0000",
                                                                                             ' shows the only message. The second, with the
                                                                                             ' correct old password, changes it to 5678 without
                                                                                             ' any box, which Assert.Single proves.
                                                                                             u.txtPass_Old.Text = "0000"
                                                                                             u.txtPass.Text = "5678"
                                                                                             u.txtPass2.Text = "5678"
                                                                                             u.CmdSave_Click(u.CmdSave, EventArgs.Empty)
                                                                                             u.txtPass_Old.Text = "1234"
                                                                                             u.CmdSave_Click(u.CmdSave, EventArgs.Empty)
                                                                                         End Sub)
                                               ' The menu item opens frm_ST_User_Setting for the
                                               ' logged-in user, admin with Code_User 1.
                                               F.Mt_ST_U_Setting.PerformClick()
                                           End Sub)
            Assert.Single(Seen)
            Assert.Contains("كلمه عبور فعلي صحيح نمي باشد", Seen(0))
            Assert.False(MdlUser.Mdl_UserCheck(Nothing, "admin", "1234"))
            Assert.True(MdlUser.Mdl_UserCheck(Nothing, "admin", "5678"))
        Finally
            F.Dispose()
            ' Restores admin's password by writing ID_S directly as the Mdl_EncryptStr result
            ' under MdlsLock.Encript_Pass. The login check after it proves Mdl_UserCheck accepts a
            ' password stored this way.
            MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Update User_Setting Set ID_S = '" & MdlsPoblic.ESH_Public.Mdl_EncryptStr("1234", MdlsLock.Encript_Pass) & "' Where Code_User = 1")
            Assert.True(MdlUser.Mdl_UserCheck(Nothing, "admin", "1234"))
        End Try
    End Sub

    <Fact>
    Public Sub Settings_With_Logo_Head_The_Next_Report()
        Dim F As MdiMainForm = Main()
        Try
            Harness.When_Open(Of frm_ST_Setting)(Sub(s)
                                                     s.txtname.Text = "بیمارستان نمونه"
                                                     s.txtmatn.Text = "بخش دیالیز"
                                                     s.txtadd.Text = "تهران"
                                                     ' A blank 20×10 bitmap serves as the logo.
                                                     ' Company_Logo's width of 20 afterwards shows the
                                                     ' saved settings reached ESH_Public.
                                                     s.Z_Pic1.Image = New Bitmap(20, 10)
                                                     s.CmdSave_Click(s.CmdSave, EventArgs.Empty)
                                                 End Sub)
            F.Mt_ST_Setting.PerformClick()
            Assert.Equal("بیمارستان نمونه", Harness.Find("Select Titr_Report From Setting Where Code_Set = 1"))
            Assert.Equal(20, MdlsPoblic.ESH_Public.Company_Logo.Width)

            Dim Ds As New DataSet
            ' The report preview form, whose title equals the report title passed below, is closed
            ' as soon as it opens.
            Harness.When_Open(Of Form)(Sub(p) p.Close(), Function(p) p.Text = "گزارش")
            ' Mdl_Reprot_Load fills the empty DataSet. Its settings table's first row carries the
            ' saved name, description, address and the logo as a byte array.
            Assert.True(Mdls_Report.Mdl_Reprot_Load(F, Ds, "Test", "گزارش"))
            Dim Head As DataRow = Ds.Tables("تنظيمات").Rows(0)
            Assert.Equal("بیمارستان نمونه", Head("نام شركت"))
            Assert.Equal("بخش دیالیز", Head("توضيحات شركت"))
            Assert.Equal("تهران", Head("آدرس شركت"))
            Assert.IsType(Of Byte())(Head("آرم شرکت"))
        Finally
            F.Dispose()
            ' Blanks the four columns, then Mdl_Setting_Data_load reloads them so the cached name
            ' and logo do not reach other tests.
            MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Update Setting Set Titr_Report = '', Company_Desc = '', Company_ADD = '', Company_Logo = NULL Where Code_Set = 1")
            Mdls_Amval.Mdl_Setting_Data_load()
        End Try
    End Sub

    <Fact>
    Public Sub Back_Up_Now_Writes_The_File_In_The_Chosen_Folder()
        Dim F As MdiMainForm = Main()
        Dim Dir As String = Temp_Dir()
        Dim Proposed As String = ""
        Try
            ' The folder chosen in the backup settings (no trailing separator) holds the proposed file.
            Harness.When_Open(Of frm_ST_Back_UP_Setting)(Sub(s)
                                                             ' Dir comes from Path.Combine and carries no
                                                             ' trailing separator, so GetDirectoryName of the
                                                             ' proposed file must equal it exactly.
                                                             s.txt_Dir.Text = Dir
                                                             s.CmdSave_Click(s.CmdSave, EventArgs.Empty)
                                                         End Sub)
            ' Opening backup settings through the menu saves Dir. Any message the save shows is
            ' answered with OK and ignored.
            Harness.Boxes("OK", Sub() F.Mt_S_B_Setting.PerformClick())
            Dim Seen = Harness.Boxes("OK", Sub()
                                               Harness.When_Open(Of frm_ST_Back_Up)(Sub(b)
                                                                                        ' The proposed path is read before saving. It must
                                                                                        ' lie in Dir, start with "AltaVia(", end in ".BAK"
                                                                                        ' and exist once the save has shown its single
                                                                                        ' success message.
                                                                                        Proposed = b.txtDir.Text
                                                                                        b.CmdSave_Click(b.CmdSave, EventArgs.Empty)
                                                                                    End Sub)
                                               F.Mt_S_B_BackDore.PerformClick()
                                           End Sub)
            Assert.Equal(Dir, Path.GetDirectoryName(Proposed))
            Assert.StartsWith("AltaVia(", Path.GetFileName(Proposed))
            Assert.EndsWith(".BAK", Proposed)
            Assert.True(File.Exists(Proposed))
            Assert.Contains("پشتيبانگيري با موفقيت انجام شد", Seen.Single)
        Finally
            F.Dispose()
            ' Clearing Back_Dir and rerunning MDL_Back_UP_Setting reloads the backup settings, so
            ' later tests do not write into the temp folder.
            MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Update Setting Set Back_Dir = ''")
            MdlsBackUP.MDL_Back_UP_Setting()
        End Try
    End Sub

    <Fact>
    Public Sub Restore_Brings_Back_A_Row_Deleted_After_The_Backup()
        Dim Data = MdlsPoblic.ESH_Data
        Dim Bak As String = Path.Combine(Temp_Dir(), "AltaVia.BAK")
        ' The calendar row exists when the backup is taken and is deleted afterwards. Only a real
        ' restore can make the count 1 again.
        Data.Sql_Command(Nothing, "Insert into ST_Taghvim(Noe_STG,Date_STG,Noe_Tatil,Matn) values(0,'12/29',0,'Restore')")
        Try
            ' Backs up the database named by db_Name into the fresh temp folder.
            MdlsPoblic.ESH_Back.Back_Data(Nothing, Data.db_Name, Bak, False)
            Data.Sql_Command(Nothing, "Delete From ST_Taghvim Where Matn = 'Restore'")
            Assert.Equal("0", Harness.Find("Select Count(*) From ST_Taghvim Where Matn = 'Restore'"))

            ' The menu's handler: Restore_Data, then End (left out here) when it restored.
            Dim Restored As Boolean
            ' Restore_Data opens a file dialog with this title. The handler types Bak into the
            ' dialog's plain editable combobox, whose exact type check excludes derived
            ' comboboxes. It then clicks the button captioned Open, with any mnemonic ampersand
            ' ignored.
            Harness.When_Open(Of Form)(Sub(d)
                                           d.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = Bak
                                           d.Controls.OfType(Of Button).First(Function(c) c.Text.Replace("&", "") = "Open").PerformClick()
                                       End Sub, Function(d) d.Text = "بازيابي اطلاعات")
            ' Every question Restore_Data asks is answered Yes. Exactly two boxes are expected
            ' along the way.
            Dim Seen = Harness.Boxes("Yes", Sub() Restored = MdlsPoblic.ESH_Back.Restore_Data(Data))
            Assert.True(Restored)
            Assert.Equal(2, Seen.Count)
            Assert.Equal("1", Harness.Find("Select Count(*) From ST_Taghvim Where Matn = 'Restore'"))
        Finally
            ' The row is deleted whether or not the restore worked, keeping ST_Taghvim as it was.
            Data.Sql_Command(Nothing, "Delete From ST_Taghvim Where Matn = 'Restore'")
        End Try
    End Sub

    <Fact>
    Public Sub Backup_Settings_Drive_The_Encrypted_Backup_On_Exit()
        Dim F As MdiMainForm = Main()
        Dim Dir As String = Temp_Dir()
        Try
            ' Turns on automatic backup, subfolder and encryption with password b9, all in the
            ' chosen temp folder.
            Harness.When_Open(Of frm_ST_Back_UP_Setting)(Sub(s)
                                                             s.txt_Dir.Text = Dir
                                                             s.Che_Auto.Checked = True
                                                             s.Che_Sub.Checked = True
                                                             s.Che_Enc.Checked = True
                                                             s.txtPass1.Text = "b9"
                                                             s.txtPass2.Text = "b9"
                                                             s.CmdSave_Click(s.CmdSave, EventArgs.Empty)
                                                         End Sub)
            F.Mt_S_B_Setting.PerformClick()
            ' Back_Pass is stored encrypted under MdlsLock.Encript_Back. Decrypting it with that
            ' key gives back b9, and the two flags show the settings were loaded into memory.
            Assert.Equal("b9", MdlsPoblic.ESH_Public.Mdl_DecryptStr(Harness.Find("Select Back_Pass From Setting"), MdlsLock.Encript_Back))
            Assert.True(MdlsBackUP.Back_UP_Auto)
            Assert.True(MdlsPoblic.ESH_Back.Back_UP_Enc)

            ' Closing the main window asks a question, which is answered Yes. With automatic
            ' backup on, the close leaves exactly one encrypted .EBF file in a subfolder of Dir
            ' rather than in Dir itself.
            Harness.Boxes("Yes", Sub() F.Close())
            Assert.True(F.IsDisposed)
            Dim Files = Directory.GetFiles(Dir, "*", SearchOption.AllDirectories)
            Assert.Single(Files)
            Assert.EndsWith(".EBF", Files(0))
            Assert.NotEqual(Dir, Path.GetDirectoryName(Files(0)))
        Finally
            F.Dispose()
            ' Resets every backup column the settings form touched, then reloads the backup
            ' settings from the database.
            MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Update Setting Set Back_Dir = '', Back_Auto = 0, Back_Sub = 0, Back_Client = 0, Back_Enc = 0, Back_Pass = ''")
            MdlsBackUP.MDL_Back_UP_Setting()
        End Try
    End Sub

    <Fact>
    Public Sub SQL_Console_Opens_Only_With_Its_Password()
        Dim F As MdiMainForm = Main()
        Try
            ' Answer arms a handler for the password prompt: a plain Form, not a subclass, titled
            ' like the main window. It fills the prompt's only TextBox and clicks its
            ' AcceptButton.
            Dim Answer = Sub(Pass As String) Harness.When_Open(Of Form)(Sub(i)
                                                                           i.Controls.OfType(Of TextBox).Single.Text = Pass
                                                                           i.AcceptButton.PerformClick()
                                                                       End Sub, Function(i) i.GetType Is GetType(Form) AndAlso i.Text = F.Text)
            ' A wrong password leaves no SQL console among the open forms.
            Answer("x")
            F.Mt_S_B_SQL.PerformClick()
            Assert.Empty(Application.OpenForms.OfType(Of ESH.Tools.frm_ST_SQL))

            Dim Name As Object = Nothing
            ' The built-in password opens frm_ST_SQL. A query run through it returns admin as the
            ' first cell of its grid.
            Answer("<SQL_TOOL_PASSWORD>")
            Harness.When_Open(Of ESH.Tools.frm_ST_SQL)(Sub(q)
                                                           q.Controls.OfType(Of TextBox).Single.Text = "Select Name_User From User_Setting Where Code_User = 1"
                                                           q.Run()
                                                           Name = q.Controls.OfType(Of DataGridView).Single.Rows(0).Cells(0).Value
                                                       End Sub)
            F.Mt_S_B_SQL.PerformClick()
            Assert.Equal("admin", Name)

            ' A site's own password (the program's SQL_Tool_Pass setting) takes the built-in one's place.
            AltaVia.My.MySettings.Default("SQL_Tool_Pass") = "Site-9"
            Dim Tried As String = "", Opened As String = ""
            ' The handler records which password was current when the console opened. The loop
            ' assigns the outer Tried, so the handler sees each value in turn. Only "Site-9" may
            ' open it, so the built-in password is refused once a site password exists.
            Harness.When_Open(Of ESH.Tools.frm_ST_SQL)(Sub(q) Opened = Tried)
            For Each Tried In {"<SQL_TOOL_PASSWORD>", "Site-9"}
                Answer(Tried)
                F.Mt_S_B_SQL.PerformClick()
            Next
            Assert.Equal("Site-9", Opened)
        Finally
            AltaVia.My.MySettings.Default.Reload()
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Update_Shows_The_Program_And_Its_Version()
        Dim F As MdiMainForm = Main()
        Try
            Dim Text As String = ""
            ' Joins the update form's title with its first control's text. The program name and
            ' the assembly version must both appear in that combined text.
            Harness.When_Open(Of ESH.Tools.frm_Update)(Sub(u) Text = u.Text & u.Controls(0).Text)
            F.Mt_Update.PerformClick()
            Assert.Contains("Altavia", Text)
            Assert.Contains(AltaVia.My.MyProject.Application.Info.Version.ToString, Text)
        Finally
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub About_Shows_The_Version_And_Company()
        Dim F As MdiMainForm = Main()
        Try
            F.Mt_ST_About.PerformClick()
            ' About opens without blocking and is found among the open forms. Single requires
            ' exactly one instance.
            Dim A As frm_About = Application.OpenForms.OfType(Of frm_About).Single
            Assert.Equal("درباره " & F.Text, A.Text)
            Assert.Equal("نسخه: " & AltaVia.My.MyProject.Application.Info.Version.ToString, A.lblVersion.Text)
            Assert.Equal(MdlsPoblic.ESH_Public.Company_Name, A.lblCompany.Text)
            ' Closes About through its own exit handler, as its button would.
            A.CmdExit_Click(A.CmdExit, EventArgs.Empty)
        Finally
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub Occasions_Refuse_A_Second_Entry_For_The_Same_Day()
        Dim Seen As New List(Of String)
        ' Add arms a handler for the calendar editor. It sets the type, date 1999/07/15, holiday
        ' index 1 and text, then gathers every message the save shows. The editor opens only on
        ' the next cmdNew_Click.
        Dim Add = Sub(Noe As Integer, Matn As String)
                      Harness.When_Open(Of frm_ST_Taghvim)(Sub(t)
                                                               t.cmb_Noe.SelectedIndex = Noe
                                                               t.Z_Date1.Text = "1999/07/15"
                                                               t.cmb_Tatil.SelectedIndex = 1
                                                               t.txtMatn.Text = Matn
                                                               Seen.AddRange(Harness.Boxes("OK", Sub() t.CmdSave_Click(t.CmdSave, EventArgs.Empty)))
                                                           End Sub)
                  End Sub
        ' The list form is opened on the ST_Taghvim kind, and its New button opens the calendar
        ' editor.
        Using L As New frm_MSH(Z_SH.Noe_SMA.ST_Taghvim, False, Nothing)
            L.Show()
            Try
                ' A is saved with type 0. B, with the same type and day, is refused by one message
                ' naming A. C has type 1 on the same day and is accepted, so the check covers type
                ' together with date.
                Add(0, "Occasion A")
                L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                Add(0, "Occasion B")
                L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                Add(1, "Occasion C")
                L.cmdNew_Click(L.cmdNew, EventArgs.Empty)
                Assert.Single(Seen)
                Assert.Contains("اين تاريخ قبلا ذخيره شده است" & vbNewLine & "Occasion A", Seen(0))
                ' The date is stored as month/day only: "1999/07/15" becomes "07/15", with the
                ' year dropped.
                Assert.Equal("07/15", Harness.Find("Select Date_STG From ST_Taghvim Where Matn = 'Occasion A'"))
                Assert.Equal("1", Harness.Find("Select Noe_STG From ST_Taghvim Where Matn = 'Occasion C'"))
                Assert.Equal("0", Harness.Find("Select Count(*) From ST_Taghvim Where Matn = 'Occasion B'"))
            Finally
                ' Deletes all three occasions by prefix, whether or not they were saved.
                MdlsPoblic.ESH_Data.Sql_Command(L, "Delete From ST_Taghvim Where Matn Like 'Occasion%'")
            End Try
        End Using
    End Sub

End Class
