Partial Public Class frm_G_Bimar
    Inherits ESH.Tools.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the form loads, after InitializeComponent in the constructor has created the
    ''' controls, so every filter set below already exists.
    ''' </summary>
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The five date filters all start on MdlsDate.MeDate. No other date control on the form is
        ' set here.
        Z_Date_M2.Text = MdlsDate.MeDate
        Z_D_Tavalod2.Text = MdlsDate.MeDate
        Z_D_Start2.Text = MdlsDate.MeDate
        Z_D_Fote2.Text = MdlsDate.MeDate
        Z_D_Dializ2.Text = MdlsDate.MeDate

        ' Each drop-down starts on its first entry, so its list must already hold at least one
        ' item when Load runs.
        Z_C_Jens.SelectedIndex = 0
        Z_C_Erhash.SelectedIndex = 0
        Z_C_Blod.SelectedIndex = 0
        Z_C_HIV.SelectedIndex = 0
        Z_C_BGN.SelectedIndex = 0

        Z_C_Olaviat.SelectedIndex = 0
        z_C_AM.SelectedIndex = 0
    End Sub
End Class
