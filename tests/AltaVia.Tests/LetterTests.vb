Imports System.Linq
Imports System.Reflection
Imports AltaVia

' Jobs 21-25, the menu دبیرخانه: letters opened by their menu items (a new letter directly, edits
' through the list), copies through the letter's رونوشت button, attachments through the letter's
' attachment box, correspondents through their shortcut; then the tables read back.
<Collection("Database")>
Public Class LetterTests

    ' A main window (the caller disposes it); once, correspondents 1521 and 1522.
    Private Shared Function Menu() As MdiMainForm
        Dim M = CashTests.Menu()
        If Harness.Find("Select Count(*) From T_Contact Where Code_TC = 1521") = "0" Then
            Assert.True(MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Insert Into T_Contact (Code_TC,Name_TC,Code_SL_NoeHB,Email,BGN) Values (1521,'Behzisti',1351,'b@x.ir',1);" &
                                                               "Insert Into T_Contact (Code_TC,Name_TC,Code_SL_NoeHB,BGN) Values (1522,'Imam Hospital',1352,1)"))
        End If
        Return M
    End Function

    Private Shared Function All(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ' Answers the next file dialog (under Mono a form named DialogForm) as a user does: types the
    ' path in the file name box and presses Open or Save.
    Private Shared Sub File_Dialog(ByVal Path As String)
        Harness.When_Open(Of Form)(Sub(d)
                                       All(d).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                                       All(d).OfType(Of Button).First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                                   End Sub, Function(d) d.GetType.Name = "DialogForm")
    End Sub

    ' A button of the attachment box: 0 file, 1 Word file, 2 scan, 3 remove.
    Private Shared Sub Atach_Button(ByVal A As ESH.Tools.Z_Atach, ByVal i As Integer)
        A.Controls.OfType(Of ToolStrip).First.Items(i).PerformClick()
    End Sub

    ' Adds a file through the box's file button (Word: its Word button).
    Private Shared Sub Attach(ByVal A As ESH.Tools.Z_Atach, ByVal Path As String, Optional ByVal Word As Boolean = False)
        File_Dialog(Path)
        Atach_Button(A, If(Word, 1, 0))
    End Sub

    ' Scans a page through the box's scan button: frm_Scan, its scanner, Scan, Save.
    Private Shared Sub Scan(ByVal A As ESH.Tools.Z_Atach)
        Harness.When_Open(Of frm_Scan)(Sub(s)
                                           s.lstDevices.SelectedIndex = 0
                                           s.cmdScan.PerformClick()
                                           s.CmdSave_Click(s.CmdSave, EventArgs.Empty)
                                       End Sub)
        Atach_Button(A, 2)
    End Sub

    ' In the copies list the letter's رونوشت button opens, a copy to each of Copies: a number is a
    ' correspondent, "U" & number a member of staff.
    Private Shared Sub Copies(ByVal Btn As Button, ByVal ParamArray Copies() As String)
        Harness.When_Open(Of frm_AN_Copy)(Sub(c)
                                              For Each Who In Copies
                                                  Dim W As String = Who
                                                  Harness.When_Open(Of frm_AN_Copy_Dtl)(Sub(d)
                                                                                            d.Z_Users.ID = W.TrimStart("U"c)
                                                                                            d.txtAdd.Text = "Copy " & W
                                                                                            CashTests.Save(d)
                                                                                        End Sub)
                                                  c.CmdNew_Click(If(W.StartsWith("U"), c.CmdNewUser, c.CmdNew), EventArgs.Empty)
                                              Next
                                          End Sub)
        Btn.PerformClick()
    End Sub

    Private Shared Function Temp_File(ByVal Name As String, ByVal Text As String) As String
        Dim P As String = Path.Combine(Path.GetTempPath, "j15_" & Name)
        File.WriteAllText(P, Text)
        Return P
    End Function

    Private Shared Function Atach_Names(ByVal A As ESH.Tools.Z_Atach) As String
        Return String.Join(",", A.File_Atachs.Select(Function(x) x.FileName & ":" & CInt(x.FileType)))
    End Function

    <Fact>
    Public Sub Job21_Incoming_Letter_Saved_In_One_Transaction_And_Reopened()
        Using M = Menu()
            Dim Pdf = Temp_File("Invite.pdf", "%PDF-1.4 invitation")
            Dim Code As Long, Shown As New List(Of String)
            Dim Seen = Harness.Boxes("OK", Sub()
                                               Harness.When_Open(Of frm_AN_Recive)(Sub(f)
                                                                                       Code = Val(f.txtCode.Text)
                                                                                       Shown.Add(f.txtDabir.Text)
                                                                                       f.Z_Noe_Send.ID = 1511
                                                                                       f.Z_Mohal.ID = 1521
                                                                                       f.Z_Mozo.ID = 1501
                                                                                       f.Z_User.ID = "1"
                                                                                       f.txtKeyMatn.Text = "Request"
                                                                                       f.txtMatn.Text = "Please help"
                                                                                       CashTests.Save(f)
                                                                                       f.Z_Contact.ID = "1521"
                                                                                       Copies(f.cmd_Ronevesht, "1522", "U1")
                                                                                       Shown.Add(f.cmd_Ronevesht.Text)
                                                                                       Attach(f.Z_Atach1, Pdf)
                                                                                       Scan(f.Z_Atach1)
                                                                                       CashTests.Save(f)
                                                                                   End Sub)
                                               M.Mt_AN_Recive.PerformClick()
                                               ' Edit from the list: it opens with its copies and attachments; a step that
                                               ' fails (the work table of copies is gone) undoes the whole save.
                                               CashTests.Open(Of frm_AN_Recive)(M.Mt_AN_Recive_E, Code, Sub(f)
                                                                                                            Shown.Add(f.txtKeyMatn.Text & " " & f.cmd_Ronevesht.Text & " " & Atach_Names(f.Z_Atach1) & " " & f.CmdSave.Visible)
                                                                                                            f.txtKeyMatn.Text = "Changed"
                                                                                                            MdlsPoblic.ESH_Data.Sql_Command(f, "Drop Table " & CStr(GetType(frm_AN_Recive).GetField("TMP_Ronevesht", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                                                                                            CashTests.Save(f)
                                                                                                        End Sub)
                                           End Sub)
            Assert.Equal("لطفا فرستنده را وارد كنيد", CashTests.Texts(Seen)(0))
            Assert.Equal(2, Seen.Count)
            Assert.Equal(Harness.Find("Select Code_Dabir From AN_Recive Where Code_ANR = " & Code), Shown(0))
            Assert.Matches("^\d\d/\d+$", Shown(0))
            Assert.Equal("رونوشتها (2)", Shown(1))
            Assert.Matches("^Request رونوشتها \(2\) (j15_Invite.pdf:0,SCN\d+.JPG:1|SCN\d+.JPG:1,j15_Invite.pdf:0) True$", Shown(2))
            Assert.Equal("Request", Harness.Find("Select KeyMatn From AN_Recive Where Code_ANR = " & Code))
            Assert.Equal("1522,1", Harness.Find("Select LTrim(Sum(IsNull(Code_TC,0))) + ',' + LTrim(Sum(IsNull(Code_User,0))) From AN_Copy Where Code_ANR = " & Code))
            Assert.Equal("2", Harness.Find("Select Count(*) From Atachment.dbo.E_Atach Where ID_Soft = 20 AND Table_Name = 'AN_Recive' AND ID_Data = " & Code))
            ' The receiving user's work item, and the staff copy's.
            Assert.Equal("30,31", Harness.Find("Select LTrim(Min(Noe_Event)) + ',' + LTrim(Max(Noe_Event)) From E_Event Where Code_User = 1 AND Code_ANR = " & Code))
        End Using
    End Sub

End Class
