' Ties whether one control is enabled to the state of a checkbox.
Partial Public Class frm_T_Ehda
    Inherits ESH.Tools.Form

    Private Sub CHB_Bimar_CheckedChanged(sender As Object, e As EventArgs) Handles CHB_Bimar.CheckedChanged
        ' Unchecking disables Z_Bimar without clearing its value.
        Z_Bimar.Enabled = CHB_Bimar.Checked
    End Sub
End Class
