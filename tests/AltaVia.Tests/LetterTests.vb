Imports System.Linq
Imports System.Reflection
Imports AltaVia

' The menu دبیرخانه: letters opened by their menu items (a new letter directly, edits
' through the list), copies through the letter's رونوشت button, attachments through the letter's
' attachment box, correspondents through their shortcut; then the tables read back.
<Collection("Database")>
Public Class LetterTests

    ' Scans that earlier runs left in the temp folder (frm_Scan saves there) are removed first: Mono's
    ' file dialog, opened on that folder, can hang while it stops making their thumbnails.
    Public Sub New()
        ' Only files matching SCN*.JPG are deleted here; the j15_ files from Temp_File stay, and
        ' File.WriteAllText overwrites them on the next run.
        For Each F In Directory.GetFiles(Path.GetTempPath, "SCN*.JPG")
            File.Delete(F)
        Next
    End Sub

    ' A main window (the caller disposes it); once, correspondents 1521 and 1522.
    Private Shared Function Menu() As MdiMainForm
        ' The main window comes from CashTests.Menu. The check below runs on every call, so the
        ' inserts happen only while correspondent 1521 is absent.
        Dim M = CashTests.Menu()
        ' Only 1521 is tested; the single command below inserts both rows.
        If Harness.Find("Select Count(*) From T_Contact Where Code_TC = 1521") = "0" Then
            ' The two Insert statements are joined by a semicolon and run as one command, and
            ' Assert.True fails the test if Sql_Command returns False. Only 1521 gets an Email.
            ' Later tests use 1521 as sender or contact and 1522 as a copy recipient.
            Assert.True(MdlsPoblic.ESH_Data.Sql_Command(Nothing, "Insert Into T_Contact (Code_TC,Name_TC,Code_SL_NoeHB,Email,BGN) Values (1521,'Behzisti',1351,'b@x.ir',1);" &
                                                               "Insert Into T_Contact (Code_TC,Name_TC,Code_SL_NoeHB,BGN) Values (1522,'Imam Hospital',1352,1)"))
        End If
        Return M
    End Function

    ''' <summary>
    ''' Flattens the whole control tree depth-first, each control before its own descendants. A
    ''' panel P holding buttons A and B yields P, A, B, so First in File_Dialog takes the outermost
    ''' match in control order.
    ''' </summary>
    Private Shared Function All(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ' Answers the next file dialog (under Mono a form named DialogForm) as a user does: types the
    ' path in the file name box and presses Open or Save.
    Private Shared Sub File_Dialog(ByVal Path As String)
        ' The handler must be registered before the click that opens the dialog, which is why
        ' Attach and the double-click in the attachments test call this first. The predicate
        ' limits it to a form whose type name is DialogForm.
        Harness.When_Open(Of Form)(Sub(d)
                                       ' The editable combo, with style DropDown, is taken as the
                                       ' file name box; a DropDownList combo cannot take typed
                                       ' text, so it is passed over.
                                       All(d).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path
                                       ' The ampersand marks a mnemonic in a caption, so it is
                                       ' removed before comparing and "&Open" matches "Open".
                                       All(d).OfType(Of Button).First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                                   End Sub, Function(d) d.GetType.Name = "DialogForm")
    End Sub

    ' A button of the attachment box: 0 file, 1 Word file, 2 scan, 3 remove.
    Private Shared Sub Atach_Button(ByVal A As ESH.Tools.Z_Atach, ByVal i As Integer)
        ' Takes the first ToolStrip among the box's direct controls and picks its item by
        ' position, so the index meanings above follow that item order.
        A.Controls.OfType(Of ToolStrip).First.Items(i).PerformClick()
    End Sub

    ' Adds a file through the box's file button (Word: its Word button).
    Private Shared Sub Attach(ByVal A As ESH.Tools.Z_Atach, ByVal Path As String, Optional ByVal Word As Boolean = False)
        ' The answer is registered before the click so it is waiting when the dialog opens.
        File_Dialog(Path)
        ' Index 1 is the Word button, 0 the plain file button.
        Atach_Button(A, If(Word, 1, 0))
    End Sub

    ' Scans a page through the box's scan button: frm_Scan, its scanner, Scan, Save.
    Private Shared Sub Scan(ByVal A As ESH.Tools.Z_Atach)
        ' Same order as Attach: the frm_Scan handler is in place before the scan button is clicked
        ' below.
        Harness.When_Open(Of frm_Scan)(Sub(s)
                                           ' Picks the first listed device, so at least one
                                           ' scanner must be listed.
                                           s.lstDevices.SelectedIndex = 0
                                           s.cmdScan.PerformClick()
                                           ' The save handler is called directly with CmdSave as
                                           ' sender. The saved page is what shows in the box as a
                                           ' type-1 entry, SCN…JPG:1 in the assertions, and it
                                           ' matches the pattern the constructor clears.
                                           s.CmdSave_Click(s.CmdSave, EventArgs.Empty)
                                       End Sub)
        ' Index 2 is the scan button; clicking it opens frm_Scan and fires the handler above.
        Atach_Button(A, 2)
    End Sub

    ' In the copies list the letter's رونوشت button opens, a copy to each of Copies: a number is a
    ' correspondent, "U" & number a member of staff.
    Private Shared Sub Copies(ByVal Btn As Button, ByVal ParamArray Copies() As String)
        ' The outer handler waits for frm_AN_Copy, which the click on Btn at the end opens; inside
        ' it, each entry of Copies adds one copy through a detail form.
        CashTests.On_Open(Of frm_AN_Copy)(Sub(c)
                                              For Each Who In Copies
                                                  ' Copies the loop value into a local, which the
                                                  ' detail-form lambda below captures.
                                                  Dim W As String = Who
                                                  CashTests.On_Open(Of frm_AN_Copy_Dtl)(Sub(d)
                                                                                            ' TrimStart removes the leading U, so "U1" sets ID
                                                                                            ' "1" while "1522" stays as it is; the same ID box
                                                                                            ' is filled for both kinds.
                                                                                            d.Z_Users.ID = W.TrimStart("U"c)
                                                                                            ' The note carries the raw entry, e.g. "Copy 1522",
                                                                                            ' which the copies test reads back when it edits
                                                                                            ' that row.
                                                                                            d.txtAdd.Text = "Copy " & W
                                                                                            ' The detail handler is registered before the
                                                                                            ' CmdNew_Click call below opens the form.
                                                                                            CashTests.Save(d)
                                                                                        End Sub)
                                                  ' Entries starting with U pass CmdNewUser as sender,
                                                  ' the others CmdNew; the same handler runs in both
                                                  ' cases.
                                                  c.CmdNew_Click(If(W.StartsWith("U"), c.CmdNewUser, c.CmdNew), EventArgs.Empty)
                                              Next
                                          End Sub)
        ' Clicking the letter's button opens frm_AN_Copy, which runs the handler registered above.
        Btn.PerformClick()
    End Sub

    Private Shared Function Temp_File(ByVal Name As String, ByVal Text As String) As String
        ' The j15_ prefix sets these files apart; "Invite.pdf" becomes <temp>\j15_Invite.pdf,
        ' which Atach_Names later reports as j15_Invite.pdf.
        Dim P As String = Path.Combine(Path.GetTempPath, "j15_" & Name)
        File.WriteAllText(P, Text)
        Return P
    End Function

    Private Shared Function Atach_Names(ByVal A As ESH.Tools.Z_Atach) As String
        ' Each attachment becomes name:type, with the FileType enum cast to an integer, joined by
        ' commas in the box's list order. A PDF from the file button gives j15_Invite.pdf:0 and a
        ' scan gives SCN…JPG:1.
        Return String.Join(",", A.File_Atachs.Select(Function(x) x.FileName & ":" & CInt(x.FileType)))
    End Function

    ''' <summary>
    ''' Two incoming letters are entered through the menu; the first gets copies and attachments. A
    ''' save that fails partway is checked to leave the first letter as it was, and that letter is
    ''' then deleted along with its copies, attachments and events.
    ''' </summary>
    <Fact>
    Public Sub Incoming_Letters_Saved_In_One_Transaction_Reopened_And_Deleted()
        ' Using disposes the main window when the test ends, even if an assertion fails.
        Using M = Menu()
            Dim Pdf = Temp_File("Invite.pdf", "%PDF-1.4 invitation")
            Dim Codes As New List(Of Long), Shown As New List(Of String)
            ' Letter(c) gives "subject copies attachments events" for incoming letter c: its
            ' KeyMatn, then the counts of AN_Copy rows, of E_Atach rows for software 20 and table
            ' AN_Recive, and of user 1's events of types 30 or 31. LTrim turns each count into
            ' text for the concatenation. With no AN_Recive row nothing is returned, and the
            ' assertion after the delete expects Nothing.
            Dim Letter As Func(Of Long, String) = Function(c) Harness.Find("Select KeyMatn + ' ' + LTrim((Select Count(*) From AN_Copy Where Code_ANR = " & c & ")) + ' ' + " &
                "LTrim((Select Count(*) From Atachment.dbo.E_Atach Where ID_Soft = 20 AND Table_Name = 'AN_Recive' AND ID_Data = " & c & ")) + ' ' + " &
                "LTrim((Select Count(*) From E_Event Where Code_User = 1 AND Noe_Event In (30,31) AND Code_ANR = " & c & ")) From AN_Recive Where Code_ANR = " & c)
            ' Every message box shown inside the block is answered Yes, and Seen keeps what they
            ' showed for CashTests.Texts.
            Dim Seen = Harness.Boxes("Yes", Sub()
                                                For Each Subject In {"Request", "Thanks"}
                                                    ' The handler is registered on each pass, before the
                                                    ' menu click at the end of the loop opens a new
                                                    ' letter.
                                                    CashTests.On_Open(Of frm_AN_Recive)(Sub(f)
                                                                                            ' The code and number the new form proposes are
                                                                                            ' recorded before any save.
                                                                                            Codes.Add(Val(f.txtCode.Text))
                                                                                            Shown.Add(f.txtDabir.Text)
                                                                                            ' Every required field but the sender (Z_Contact) is
                                                                                            ' filled here.
                                                                                            f.Z_Noe_Send.ID = 1511
                                                                                            f.Z_Mohal.ID = 1521
                                                                                            f.Z_Mozo.ID = 1501
                                                                                            f.Z_User.ID = "1"
                                                                                            f.txtKeyMatn.Text = Subject
                                                                                            If Subject = "Request" Then
                                                                                                ' This save happens before the sender is set, so it
                                                                                                ' brings up the first message checked below, which
                                                                                                ' asks for the sender.
                                                                                                CashTests.Save(f)
                                                                                                ' Copies go to correspondent 1522 and user 1 while
                                                                                                ' the letter is still unsaved; the button's caption
                                                                                                ' then counts 2, which is Shown(1).
                                                                                                Copies(f.cmd_Ronevesht, "1522", "U1")
                                                                                                Shown.Add(f.cmd_Ronevesht.Text)
                                                                                                ' A PDF and a scanned page are attached, giving the
                                                                                                ' two attachment rows.
                                                                                                Attach(f.Z_Atach1, Pdf)
                                                                                                Scan(f.Z_Atach1)
                                                                                            End If
                                                                                            ' With the sender set, this save goes through; for
                                                                                            ' "Thanks" it is the only save.
                                                                                            f.Z_Contact.ID = "1521"
                                                                                            CashTests.Save(f)
                                                                                        End Sub)
                                                    ' The menu item opens a new frm_AN_Recive, which
                                                    ' runs the handler above.
                                                    M.Mt_AN_Recive.PerformClick()
                                                Next
                                                ' Edit from the list: it opens with its copies and attachments; a step that
                                                ' fails (the work table of copies is gone) undoes the whole save.
                                                CashTests.Open(Of frm_AN_Recive)(M.Mt_AN_Recive_E, Codes(0), Sub(f)
                                                                                                                 ' Records the reopened letter's subject, copy
                                                                                                                 ' caption, attachments and whether Save is offered.
                                                                                                                 ' The attachments may come back in either order,
                                                                                                                 ' which the pattern for Shown(3) allows.
                                                                                                                 Shown.Add(f.txtKeyMatn.Text & " " & f.cmd_Ronevesht.Text & " " & Atach_Names(f.Z_Atach1) & " " & f.CmdSave.Visible)
                                                                                                                 f.txtKeyMatn.Text = "Changed"
                                                                                                                 ' The private field TMP_Ronevesht is read by
                                                                                                                 ' reflection to get the name of the copies' work
                                                                                                                 ' table, and that table is dropped so the save below
                                                                                                                 ' fails partway.
                                                                                                                 MdlsPoblic.ESH_Data.Sql_Command(f, "Drop Table " & CStr(GetType(frm_AN_Recive).GetField("TMP_Ronevesht", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                                                                                                 ' This save fails, and the later check "Request 2 2
                                                                                                                 ' 2" shows the subject, copies, attachments and
                                                                                                                 ' events all unchanged.
                                                                                                                 CashTests.Save(f)
                                                                                                             End Sub)
                                                ' The copies, two attachments and the two work items (receiver, staff copy).
                                                Shown.Add(Letter(Codes(0)))
                                                ' Deletes the first letter from the edit list; its
                                                ' confirmation is answered Yes and becomes the last
                                                ' message checked.
                                                CashTests.Delete(M.Mt_AN_Recive_E, Codes(0))
                                            End Sub)
            Dim T = CashTests.Texts(Seen)
            ' Only the first and third messages are pinned, the sender prompt and the delete
            ' confirmation naming the code; T(1) is left unchecked.
            Assert.Equal({"لطفا فرستنده را وارد كنيد", "آیا مایل به حذف ردیف " & Codes(0) & " هستید؟"}, {T(0), T(2)})
            ' Shown holds, in order: the first letter's proposed number, its copy caption, the
            ' second letter's proposed number, the reopened state, and Letter after the failed
            ' save. The second letter's proposed number is what was stored.
            Assert.Equal(Harness.Find("Select Code_Dabir From AN_Recive Where Code_ANR = " & Codes(1)), Shown(2))
            ' The number reads two digits, a slash, then digits.
            Assert.Matches("^\d\d/\d+$", Shown(0))
            Assert.NotEqual(Shown(0), Shown(2))
            Assert.Equal("رونوشتها (2)", Shown(1))
            ' The PDF and the scan may be listed in either order; Save stays visible on reopening.
            Assert.Matches("^Request رونوشتها \(2\) (j15_Invite.pdf:0,SCN[0-9a-f]+.JPG:1|SCN[0-9a-f]+.JPG:1,j15_Invite.pdf:0) True$", Shown(3))
            ' After the failed save the letter still has its subject, two copies, two attachments
            ' and two events, so nothing of that save remained.
            Assert.Equal("Request 2 2 2", Shown(4))
            Assert.Null(Letter(Codes(0)))
            ' The second letter has no copies or attachments and only one event.
            Assert.Equal("Thanks 0 0 1", Letter(Codes(1)))
            ' Unlike Letter, this counts events of any user and type and reads from E_Event with
            ' an aggregate, so a row comes back even after the delete. All three counts are zero.
            Assert.Equal("0 0 0", Harness.Find("Select LTrim((Select Count(*) From AN_Copy Where Code_ANR = " & Codes(0) & ")) + ' ' + LTrim((Select Count(*) From Atachment.dbo.E_Atach Where ID_Soft = 20 AND Table_Name = 'AN_Recive' AND ID_Data = " & Codes(0) & ")) + ' ' + LTrim(Count(*)) From E_Event Where Code_ANR = " & Codes(0)))
        End Using
    End Sub

    ' The outgoing letter's required fields but the requesting user (Z_User_1) and the subject text.
    Private Shared Sub Fill_Send(ByVal f As frm_AN_Send)
        f.Z_Contact.ID = "1521"
        f.Z_Noe_Send.ID = 1512
        f.Z_User_2.ID = "1"
        f.Z_Mozo.ID = 1503
    End Sub

    ' The Word pane of the outgoing letter (its text box).
    Private Shared Function Word(ByVal f As frm_AN_Send) As RichTextBox
        ' Takes the first RichTextBox among Z_Office1's direct controls.
        Return f.Z_Office1.Controls.OfType(Of RichTextBox).First
    End Function

    ''' <summary>
    ''' Two outgoing letters are entered with Word text. The first must be refused until its
    ''' requesting user is set; it then reopens with its text. The second is deleted together with
    ''' its stored document.
    ''' </summary>
    <Fact>
    Public Sub Outgoing_Letters_With_Their_Word_Text_Reopened_And_Deleted()
        Using M = Menu()
            Dim Codes As New List(Of Long), Shown As New List(Of String)
            Dim Seen = Harness.Boxes("Yes", Sub()
                                               For Each Body In {"Dear sir, the patient needs help.", "Second letter"}
                                                   CashTests.On_Open(Of frm_AN_Send)(Sub(f)
                                                                                         ' Codes.Count right after this Add gives 1 and 2,
                                                                                         ' used for "Subject 1" and "Subject 2" and to pick
                                                                                         ' which letter tries the early save.
                                                                                         Codes.Add(Val(f.txtCode.Text))
                                                                                         Fill_Send(f)
                                                                                         f.txtMatn.Text = "Subject " & Codes.Count
                                                                                         ' cmdDaftar is pressed before txtDabir is read, so
                                                                                         ' Shown(0) and Shown(1) hold the numbers as they
                                                                                         ' stand after it.
                                                                                         f.cmdDaftar.PerformClick()
                                                                                         Shown.Add(f.txtDabir.Text)
                                                                                         Word(f).Text = Body
                                                                                         ' Only the first letter tries to save without
                                                                                         ' Z_User_1, which brings up the only prompt asserted
                                                                                         ' below.
                                                                                         If Codes.Count = 1 Then CashTests.Save(f)
                                                                                         f.Z_User_1.ID = "1"
                                                                                         CashTests.Save(f)
                                                                                     End Sub)
                                                   M.Mt_AN_Send.PerformClick()
                                               Next
                                               ' Reopens the first letter; Shown(2) is its Word
                                               ' text, subject, number and whether Save is visible,
                                               ' joined by bars.
                                               CashTests.Open(Of frm_AN_Send)(M.Mt_AN_Send_E, Codes(0), Sub(f) Shown.Add(Word(f).Text & "|" & f.txtMatn.Text & "|" & f.txtDabir.Text & "|" & f.CmdSave.Visible))
                                               ' Shown(3) counts the second letter's AN_Docs rows
                                               ' before it is deleted.
                                               Shown.Add(Harness.Find("Select Count(*) From AN_Docs Where Code_ANS = " & Codes(1)))
                                               CashTests.Delete(M.Mt_AN_Send_E, Codes(1))
                                           End Sub)
            ' Exactly two messages appear: the requesting-user prompt and the delete confirmation
            ' for the second letter.
            Assert.Equal({"لطفا کاربر / درخواست کننده را وارد كنيد", "آیا مایل به حذف ردیف " & Codes(1) & " هستید؟"}, CashTests.Texts(Seen))
            Assert.NotEqual(Shown(0), Shown(1))
            Assert.Equal("Dear sir, the patient needs help.|Subject 1|" & Shown(0) & "|True", Shown(2))
            ' The second letter's Word text was stored, and went with it when it was deleted.
            Assert.Equal("1", Shown(3))
            ' After the delete, neither an AN_Docs row nor the AN_Send row of the second letter
            ' remains.
            Assert.Equal("0 0", Harness.Find("Select LTrim(Count(*)) + ' ' + LTrim((Select Count(*) From AN_Send Where Code_ANS = " & Codes(1) & ")) From AN_Docs Where Code_ANS = " & Codes(1)))
            ' Count(Data) counts only non-null values, so 1 means the first letter's document
            ' holds data.
            Assert.Equal("1", Harness.Find("Select Count(Data) From AN_Docs Where Code_ANS = " & Codes(0)))
            ' The requesting and the signing user's work items.
            Assert.Equal("35,36", Harness.Find("Select LTrim(Min(Noe_Event)) + ',' + LTrim(Max(Noe_Event)) From E_Event Where Code_User = 1 AND Code_ANS = " & Codes(0)))
        End Using
    End Sub

    ''' <summary>
    ''' One outgoing letter gets copies through its copy form. A copy with no correspondent is
    ''' refused, one copy is edited and another removed, and two copies remain after saving.
    ''' </summary>
    <Fact>
    Public Sub Carbon_Copies_Added_Edited_Removed()
        Using M = Menu()
            Dim Code As Long, Shown As New List(Of String)
            Dim Seen = Harness.Boxes("Yes", Sub()
                                                CashTests.On_Open(Of frm_AN_Send)(Sub(f)
                                                                                      Code = Val(f.txtCode.Text)
                                                                                      Fill_Send(f)
                                                                                      f.Z_User_1.ID = "1"
                                                                                      f.txtMatn.Text = "With copies"
                                                                                      ' Entry "0" names no correspondent, and its refused
                                                                                      ' save brings up the first message checked below.
                                                                                      ' 1522, U1 and 1521 each add a row, making three.
                                                                                      Copies(f.cmd_Ronevesht, "0", "1522", "U1", "1521")
                                                                                      ' Registered before the second click on the copy
                                                                                      ' button below, so it handles the copy form's second
                                                                                      ' opening.
                                                                                      CashTests.On_Open(Of frm_AN_Copy)(Sub(c)
                                                                                                                            CashTests.On_Open(Of frm_AN_Copy_Dtl)(Sub(d)
                                                                                                                                                                      ' The edit form opens with row 0's values, which is
                                                                                                                                                                      ' why Shown(0) reads "1522 Copy 1522".
                                                                                                                                                                      Shown.Add(d.Z_Users.ID & " " & d.txtAdd.Text)
                                                                                                                                                                      d.txtAdd.Text = "Changed"
                                                                                                                                                                      CashTests.Save(d)
                                                                                                                                                                  End Sub)
                                                                                                                            ' Row 0 is edited and row 2 deleted; the delete asks
                                                                                                                            ' a question, answered Yes.
                                                                                                                            c.MSH.CurrentRowIndex = 0
                                                                                                                            c.CmdSEdit_Click(c.CmdSEdit, EventArgs.Empty)
                                                                                                                            c.MSH.CurrentRowIndex = 2
                                                                                                                            c.CmdSDelete_Click(c.CmdSDelete, EventArgs.Empty)
                                                                                                                            ' Three rows minus one gives the "2" expected.
                                                                                                                            Shown.Add(c.MSH.RowCount.ToString)
                                                                                                                        End Sub)
                                                                                      f.cmd_Ronevesht.PerformClick()
                                                                                      ' The caption counts the two remaining copies.
                                                                                      Shown.Add(f.cmd_Ronevesht.Text)
                                                                                      CashTests.Save(f)
                                                                                  End Sub)
                                                M.Mt_AN_Send.PerformClick()
                                            End Sub)
            Assert.Equal({"لطفا مخاطب را وارد كنيد", "ردیف انتخاب شده حذف شود؟"}, CashTests.Texts(Seen))
            Assert.Equal({"1522 Copy 1522", "2", "رونوشتها (2)"}, Shown)
            Assert.Equal("2", Harness.Find("Select Count(*) From AN_Copy Where Code_ANS = " & Code))
            ' The edited note reached AN_Copy for correspondent 1522.
            Assert.Equal("Changed", Harness.Find("Select Matn_ANC From AN_Copy Where Code_TC = 1522 AND Code_ANS = " & Code))
            ' The staff copy's work item.
            Assert.Equal("1", Harness.Find("Select Count(*) From E_Event Where Noe_Event = 37 AND Code_User = 1 AND Code_ANS = " & Code))
        End Using
    End Sub

    ''' <summary>
    ''' An outgoing letter gets a PDF, a text file through the Word button and a scan, and the
    ''' second one is removed before saving. On reopening, a double click saves the PDF to a path
    ''' typed in the file dialog.
    ''' </summary>
    <Fact>
    Public Sub Attachments_Added_Scanned_Removed_And_Saved_Out()
        Using M = Menu()
            Dim Pdf = Temp_File("Report.pdf", "%PDF-1.4 report")
            Dim Txt = Temp_File("Note.txt", "note")
            ' A Guid in "N" format (32 hex digits, no dashes) gives a new output path on each run.
            Dim Out As String = Path.Combine(Path.GetTempPath, "j15_Out_" & Guid.NewGuid.ToString("N") & ".pdf")
            Dim Code As Long, Fits As Boolean, Shown As New List(Of String)
            ' Only one message is expected, the save notice, so boxes are answered OK.
            Dim Seen = Harness.Boxes("OK", Sub()
                                               CashTests.On_Open(Of frm_AN_Send)(Sub(f)
                                                                                     Code = Val(f.txtCode.Text)
                                                                                     Fill_Send(f)
                                                                                     f.Z_User_1.ID = "1"
                                                                                     f.txtMatn.Text = "With attachments"
                                                                                     ' The list order is PDF, text file, scan, so item 1
                                                                                     ' is the text file that is removed below.
                                                                                     Attach(f.Z_Atach1, Pdf)
                                                                                     Attach(f.Z_Atach1, Txt, True)
                                                                                     Scan(f.Z_Atach1)
                                                                                     Dim L = f.Z_Atach1.Controls.OfType(Of ListView).First
                                                                                     ' The files show in the box's 35 px beside its buttons.
                                                                                     Fits = f.Z_Atach1.ClientRectangle.Contains(L.Bounds) AndAlso Not L.Bounds.IntersectsWith(f.Z_Atach1.Controls.OfType(Of ToolStrip).First.Bounds) AndAlso L.ClientRectangle.Contains(L.Items(0).Bounds)
                                                                                     ' The remove button acts on the focused item, so
                                                                                     ' item 1 is focused first.
                                                                                     L.FocusedItem = L.Items(1)
                                                                                     Atach_Button(f.Z_Atach1, 3)
                                                                                     ' Shown(0) lists what remains before saving.
                                                                                     Shown.Add(Atach_Names(f.Z_Atach1))
                                                                                     CashTests.Save(f)
                                                                                 End Sub)
                                               M.Mt_AN_Send.PerformClick()
                                               ' Reopened: a double click on the file saves it where the user says.
                                               CashTests.Open(Of frm_AN_Send)(M.Mt_AN_Send_E, Code, Sub(f)
                                                                                                      ' The reloaded list may come back in another order,
                                                                                                      ' so the index is looked up by name and the
                                                                                                      ' comparison below sorts first.
                                                                                                      Shown.Add(Atach_Names(f.Z_Atach1))
                                                                                                      Dim L = f.Z_Atach1.Controls.OfType(Of ListView).First
                                                                                                      L.FocusedItem = L.Items(f.Z_Atach1.File_Atachs.FindIndex(Function(a) a.FileName = "j15_Report.pdf"))
                                                                                                      ' The dialog answer is registered before the double
                                                                                                      ' click that opens it.
                                                                                                      File_Dialog(Out)
                                                                                                      ' OnDoubleClick is protected, so it is called by
                                                                                                      ' reflection to raise DoubleClick as a user's double
                                                                                                      ' click would.
                                                                                                      GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(L, {EventArgs.Empty})
                                                                                                  End Sub)
                                           End Sub)
            ' The one message holds the success text, a line break, then the path.
            Assert.Equal({"ذخیره با موفقیت انجام شد" & vbNewLine & Out}, CashTests.Texts(Seen))
            Assert.True(Fits)
            Assert.Matches("^j15_Report.pdf:0,SCN[0-9a-f]+.JPG:1$", Shown(0))
            ' OrderBy on a Boolean sorts False before True, so the j15 entry comes first; the
            ' sorted reload must match the list before saving.
            Assert.Equal(Shown(0), String.Join(",", Shown(1).Split(","c).OrderBy(Function(x) Not x.StartsWith("j15"))))
            ' The saved file holds exactly the text Temp_File wrote.
            Assert.Equal("%PDF-1.4 report", File.ReadAllText(Out))
            ' The stored types span 0 to 1: the PDF and the scan.
            Assert.Equal("0,1", Harness.Find("Select LTrim(Min(NoeFile)) + ',' + LTrim(Max(NoeFile)) From Atachment.dbo.E_Atach Where ID_Soft = 20 AND Table_Name = 'AN_Send' AND ID_Data = " & Code))
        End Using
    End Sub

    ''' <summary>
    ''' Two correspondents are added from their shortcut on the main window; the first must be
    ''' refused until it has a name. A stored one reopens whole even after its type is cleared. The
    ''' two letter shortcuts open the forms their captions name.
    ''' </summary>
    <Fact>
    Public Sub Correspondents_From_Their_Shortcut()
        Using M = Menu()
            ' The shortcut is found by name: "Short_" followed by the integer value of the enum
            ' member.
            Dim Shortcut As Control = M.Panel1.Controls("Short_" & CInt(Z_SH.Noe_SMA.AN_Contact))
            Dim Codes As New List(Of Long), Shown As String = ""
            Dim Seen = Harness.Boxes("OK", Sub()
                                               For Each Name In {"Red Crescent", "Kidney Society"}
                                                   ' Code 0 opens the form for a new correspondent.
                                                   CashTests.Open(Of frm_AN_Contact)(Shortcut, 0, Sub(f)
                                                                                                   Codes.Add(Val(f.txtCode.Text))
                                                                                                   f.Z_Sl_Takhasos.ID = 1351
                                                                                                   f.txtEmail.Text = "info@x.ir"
                                                                                                   ' The first one is saved before a name is set, which
                                                                                                   ' brings up the only message expected.
                                                                                                   If Codes.Count = 1 Then CashTests.Save(f)
                                                                                                   f.txtFame.Text = Name
                                                                                                   f.txtTel.Text = "0211234567"
                                                                                                   CashTests.Save(f)
                                                                                               End Sub)
                                               Next
                                               ' Reopens the second correspondent by its code to
                                               ' read its fields and add one more.
                                               CashTests.Open(Of frm_AN_Contact)(Shortcut, Codes(1), Sub(f)
                                                                                                      Shown = f.txtFame.Text & " " & f.Z_Sl_Takhasos.ID & " " & f.txtEmail.Text & " " & f.txtTel.Text
                                                                                                      f.txtRais.Text = "Dr Amini"
                                                                                                      CashTests.Save(f)
                                                                                                  End Sub)
                                               ' One with no type still loads whole.
                                               MdlsPoblic.ESH_Data.Sql_Command(M, "Update T_Contact Set Code_SL_NoeHB = Null Where Code_TC = " & Codes(1))
                                               ' With Code_SL_NoeHB set to Null, the email still
                                               ' loads; it is appended to Shown.
                                               CashTests.Open(Of frm_AN_Contact)(Shortcut, Codes(1), Sub(f) Shown &= " " & f.txtEmail.Text)
                                           End Sub)
            Assert.Equal({"لطفا نام سازمان را وارد كنيد"}, CashTests.Texts(Seen))
            Assert.Equal("Kidney Society 1351 info@x.ir 0211234567 info@x.ir", Shown)
            ' Get_Name_Contact returns the first correspondent's name.
            Assert.Equal("Red Crescent", Harness.Find("Select dbo.Get_Name_Contact(" & Codes(0) & ")"))
            Assert.Equal("Dr Amini", Harness.Find("Select Rais From T_Contact Where Code_TC = " & Codes(1)))

            ' The two letter shortcuts open the forms their captions name.
            Dim Opened As New List(Of String)
            For Each Id In {Z_SH.Noe_SMA.AN_S_Send, Z_SH.Noe_SMA.AN_S_Recive}
                ' The shortcut is cast to Button. F stays Nothing until the handler below sees one
                ' of the two letter forms.
                Dim B As Button = M.Panel1.Controls("Short_" & CInt(Id)), F As Form = Nothing
                ' The handler accepts either letter form, whichever the shortcut opens.
                Harness.When_Open(Of Form)(Sub(x) F = x, Function(x) TypeOf x Is frm_AN_Send OrElse TypeOf x Is frm_AN_Recive)
                ' Any message box during the click is answered No.
                Harness.Boxes("No", Sub() B.PerformClick())
                Opened.Add(B.Text & " " & F.Name)
                ' The form was opened outside any Using, so it is disposed here.
                F.Dispose()
            Next
            Assert.Equal({"ثبت نامه های صادره frm_AN_Send", "ثبت نامه های دریافتی frm_AN_Recive"}, Opened)
        End Using
    End Sub

End Class
