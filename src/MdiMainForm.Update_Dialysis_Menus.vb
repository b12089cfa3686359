Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

    Private Sub Mt_Update_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mt_Update.Click
        ' The update screen receives the running assembly version, the lock date and serial from
        ' ESH_Lock, and the shared form and button colors.
        MDL_Form_Load(Me, New ESH.Tools.frm_Update("Altavia", My.Application.Info.Version.ToString, ESH_Lock.Lock_Date, ESH_Lock.GetSerial(Nothing), G_Form_BackColor, G_Cmd_BackColor, Nothing), False, True)
    End Sub

    Private Sub Mt_G_Anbar_Dializ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Mt_G_Anbar_Dializ.Click
        MDL_Form_Load(Me, New frm_G_Anbar_Dializ(Nothing), True, True)
    End Sub

    Private Sub Mt_D_Nobat_Click(sender As Object, e As EventArgs) Handles Mt_D_Nobat.Click, Mt_D_Nobat_M.Click
        ' Both items share this handler, which picks a case by the late-bound sender.name, so a
        ' renamed item matches no case and opens nothing.
        Select Case sender.name
            Case Mt_D_Nobat.Name : MDL_Form_SMA(Me, Z_SH.Noe_SMA.D_Nobat, False, False, Nothing)
            Case Mt_D_Nobat_M.Name : MDL_Form_Load(Me, New frm_D_Nobat_M, True, True)
        End Select

    End Sub
End Class
