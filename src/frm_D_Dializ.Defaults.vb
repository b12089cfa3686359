' Refills the temporary table with default items from a view whenever the user selection changes,
' and asks for confirmation first if the grid already has rows.
Option Explicit On

Imports ESH.Error.ESH_Error
Imports MdlsPoblic

Partial Public Class frm_D_Dializ
    Inherits ESH.Tools.Form

    Private Sub cmbUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUser.SelectedIndexChanged
        If MSH.RowCount > 0 Then
            ' A No answer or a failed delete leaves the table untouched.
            If ESH_Error.MDL_MsgBox("لیست خالی و پیش فرض پر شود؟", Noe_Msgbox.YesNo, "", Noe_Button._1) <> MsgBoxResult.Yes Then Exit Sub
            If Not ESH_Data.Sql_Command(Me, "Delete from " & Name_TMP_Data, True) Then Exit Sub
        End If

        ' The selected index is used as the Noe filter, so index 2 copies the rows where Noe = 2.
        If Not ESH_Data.Sql_Command(Me, "INSERT INTO " & Name_TMP_Data & "(Code_Kala,Value,Matn_Ka) Select " & _
                                    "Code_Kala,Num_Kala,Matn_Kala from V_Dializ_Kala Where Noe = " & _
                                    cmbUser.SelectedIndex & " Order By Code_Kala", True) Then Exit Sub
        SMA()
    End Sub

End Class
