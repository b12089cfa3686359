Partial Public Class frm_G_Bimar
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' Builds the designer's controls, including every filter box and check-box that Frm_Load and
    ''' CHB_CheckedChanged later touch.
    ''' </summary>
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
        ' Each box set here is the second of a range pair that CHB_CheckedChanged toggles, for
        ' example Z_D_Tavalod2 beside Z_D_Tavalod, so the first box of each pair keeps its
        ' designer value.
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

        ' Z_C_Olaviat and z_C_AM also have their own check-boxes in CHB_CheckedChanged, like the
        ' five combos above. Setting SelectedIndex to 0 on an empty list throws in WinForms, which
        ' would stop Load.
        Z_C_Olaviat.SelectedIndex = 0
        z_C_AM.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A filter check-box turns on the filter controls beside it; the report reads them only while
    ''' it is ticked.
    ''' </summary>
    Private Sub CHB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB_Aele.CheckedChanged, CHB_Bank.CheckedChanged, CHB_Bimar.CheckedChanged, CHB_Bime.CheckedChanged, CHB_Bime_Takmili.CheckedChanged, CHB_C_Am.CheckedChanged, CHB_C_BGN.CheckedChanged, CHB_C_Blod.CheckedChanged, CHB_C_Erhash.CheckedChanged, CHB_C_HIV.CheckedChanged, CHB_C_Jens.CheckedChanged, CHB_City.CheckedChanged, CHB_City_Dializ.CheckedChanged, CHB_D_Dializ.CheckedChanged, CHB_D_Fote.CheckedChanged, CHB_D_M.CheckedChanged, CHB_D_Start.CheckedChanged, CHB_D_Tavalod.CheckedChanged, CHB_Dializ.CheckedChanged, CHB_Doctor.CheckedChanged, CHB_Elat.CheckedChanged, CHB_Fote.CheckedChanged, CHB_Hepatit.CheckedChanged, CHB_Hosbital.CheckedChanged, CHB_Jesmi.CheckedChanged, CHB_Jop.CheckedChanged, CHB_Jop_H.CheckedChanged, CHB_Jop_P.CheckedChanged, CHB_List_Daro.CheckedChanged, CHB_Maskan.CheckedChanged, CHB_Meliat.CheckedChanged, CHB_Olaviat.CheckedChanged, CHB_Ostan.CheckedChanged, CHB_Ostan2.CheckedChanged, CHB_Other.CheckedChanged, CHB_Poshesh.CheckedChanged, CHB_Prdakht.CheckedChanged, CHB_Price.CheckedChanged, CHB_Rejim.CheckedChanged, CHB_T_Dializ.CheckedChanged, CHB_Tahsilat.CheckedChanged, CHB_Tahsilat_H.CheckedChanged, CHB_Vaziat.CheckedChanged, Chb_List_Sabeghe.CheckedChanged, Chb_Tahol.CheckedChanged
        ' The empty array is only a starting value: every check-box in the Handles list has a Case
        ' below, so a known sender always replaces it, and an unmatched one would make the loop do
        ' nothing.
        Dim Ctl() As Control = {}
        ' sender is an Object, so .Name and .Checked are late-bound. Each sender is matched by
        ' comparing its Name string with the check-box names.
        Select Case sender.Name
            ' Range filters list four controls, two inputs and their two labels, so the labels
            ' grey out together with the boxes.
            Case CHB_Bimar.Name : Ctl = {Z_Bimar, Z_Bimar2, lblAz_Bimar, lblTa_Bimar}
            Case CHB_Doctor.Name : Ctl = {Z_Doctor, Z_Doctor2, lblAz_Doctor, lblTa_Doctor}
            Case CHB_Hosbital.Name : Ctl = {Z_Hosbital, Z_Hosbital2, lblAz_Hosbital, lblTa_Hosbital}
            ' Single-list filters toggle just one control.
            Case CHB_Meliat.Name : Ctl = {Z_SL_Meliat}
            Case CHB_City.Name : Ctl = {Z_SL_City}
            Case CHB_Poshesh.Name : Ctl = {Z_SL_Poshesh}
            Case CHB_Jop.Name : Ctl = {Z_SL_Jop}
            Case CHB_Tahsilat.Name : Ctl = {Z_SL_Tahsilat}
            Case CHB_Maskan.Name : Ctl = {Z_SL_Maskan}
            Case Chb_Tahol.Name : Ctl = {Z_SL_Tahol}
            Case CHB_Jop_P.Name : Ctl = {Z_SL_Jop_P}
            Case CHB_Jop_H.Name : Ctl = {Z_SL_Jop_H}
            Case CHB_Tahsilat_H.Name : Ctl = {Z_SL_Tahsilat_H}
            Case CHB_Bime.Name : Ctl = {Z_SL_Bime}
            Case CHB_Bime_Takmili.Name : Ctl = {Z_SL_Bime_Takmili}
            Case CHB_Elat.Name : Ctl = {Z_SL_Elat}
            Case CHB_Dializ.Name : Ctl = {Z_SL_Dializ}
            Case CHB_Hepatit.Name : Ctl = {Z_SL_Hepatit}
            Case CHB_City_Dializ.Name : Ctl = {Z_SL_City_Dializ}
            Case CHB_Jesmi.Name : Ctl = {Z_SL_Jesmi}
            Case CHB_Rejim.Name : Ctl = {Z_SL_Rejim}
            Case CHB_Other.Name : Ctl = {Z_SL_Other}
            Case CHB_Vaziat.Name : Ctl = {Z_SL_Vaziat}
            Case CHB_Prdakht.Name : Ctl = {Z_SL_Prdakht}
            Case CHB_Bank.Name : Ctl = {Z_SL_Bank}
            Case CHB_Fote.Name : Ctl = {Z_SL_Fote}
            ' The pairing is not by suffix: CHB_Ostan drives Z_SL_Ostan1 and CHB_Ostan2 drives
            ' Z_SL_Ostan3, so keep this mapping when renaming.
            Case CHB_Ostan.Name : Ctl = {Z_SL_Ostan1}
            Case CHB_Ostan2.Name : Ctl = {Z_SL_Ostan3}
            ' The date ranges here include the second boxes that Frm_Load filled with
            ' MdlsDate.MeDate.
            Case CHB_D_M.Name : Ctl = {Z_Date_M, Z_Date_M2, lblaz_D_M, lblTa_D_M}
            Case CHB_D_Tavalod.Name : Ctl = {Z_D_Tavalod, Z_D_Tavalod2, lblaz_D_Tavalod, lblTa_D_Tavalod}
            Case CHB_D_Start.Name : Ctl = {Z_D_Start, Z_D_Start2, lblaz_D_Start, lblTa_D_Start}
            Case CHB_D_Dializ.Name : Ctl = {Z_D_Dializ, Z_D_Dializ2, lblaz_D_Dializ, lblTa_D_Dializ}
            Case CHB_D_Fote.Name : Ctl = {Z_D_Fote, Z_D_Fote2, lblaz_D_Fote, lblTa_D_Fote}
            Case CHB_Price.Name : Ctl = {Z_Price11, Z_Price12, lblaz_Price, lblta_Price}
            Case CHB_Aele.Name : Ctl = {txtAele, txtAele2, lblaz_Aele, lblta_Aele}
            Case CHB_T_Dializ.Name : Ctl = {txtDializ, txtDializ2, lblaz_T_Dializ, lblta_T_Dializ}
            Case CHB_List_Daro.Name : Ctl = {Z_List_Daro}
            Case Chb_List_Sabeghe.Name : Ctl = {Z_List_Sabeghe}
            ' The combos Frm_Load set to index 0 keep that selection while disabled.
            Case CHB_C_Jens.Name : Ctl = {Z_C_Jens}
            Case CHB_C_Blod.Name : Ctl = {Z_C_Blod}
            Case CHB_C_Erhash.Name : Ctl = {Z_C_Erhash}
            Case CHB_C_HIV.Name : Ctl = {Z_C_HIV}
            Case CHB_Olaviat.Name : Ctl = {Z_C_Olaviat}
            Case CHB_C_Am.Name : Ctl = {z_C_AM}
            Case CHB_C_BGN.Name : Ctl = {Z_C_BGN}
        End Select
        ' Enabled follows the tick state directly. For example, ticking CHB_Price enables
        ' Z_Price11, Z_Price12, lblaz_Price and lblta_Price, and unticking disables all four. Text
        ' and selections are not cleared.
        For Each C As Control In Ctl
            C.Enabled = sender.Checked
        Next
    End Sub
End Class
