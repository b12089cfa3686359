' Stand-in for ESH.Tools.frm_Update, the maker's online updater: shows the program's name and version and
' the lock date and serial it is given, and says that no update can be fetched (there is no update
' server here).
Namespace ESH.Tools

    Public Class frm_Update
        Inherits Form

        Public Sub New(ByVal App_Name As String, ByVal Version As String, ByVal Lock_Date As Object, ByVal Serial As Object,
                       ByVal Form_BackColor As Object, ByVal Cmd_BackColor As Object, Optional ByVal Update_Address As Object = Nothing)
            Text = "بروزرسانی " & App_Name
            RightToLeft = RightToLeft.Yes
            RightToLeftLayout = True
            Size = New Size(420, 240)
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            If TypeOf Form_BackColor Is Color Then BackColor = CType(Form_BackColor, Color)
            Dim Lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            Lbl.Text = "برنامه: " & App_Name & vbNewLine & "نسخه: " & Version & vbNewLine &
                       "تاریخ قفل: " & CStr(Lock_Date) & vbNewLine & "سریال: " & CStr(Serial) & vbNewLine & vbNewLine &
                       "دریافت بروزرسانی ممکن نیست: سرور بروزرسانی در دسترس نیست."
            Dim Cmd As New Button With {.Text = "خروج", .Dock = DockStyle.Bottom, .Height = 32, .DialogResult = DialogResult.Cancel}
            If TypeOf Cmd_BackColor Is Color Then Cmd.BackColor = CType(Cmd_BackColor, Color)
            AddHandler Cmd.Click, Sub() Close()
            Controls.Add(Lbl)
            Controls.Add(Cmd)
            CancelButton = Cmd
        End Sub
    End Class

End Namespace
