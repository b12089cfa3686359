' Drives a data-entry form for one T_Bimaran record. The constructor takes a TableCode, and the
' Load handler uses it to choose between loading an existing row with L_data and proposing a new
' code from ESH_Data.Max_Data. Custom Z_Keylost events move focus along the fields and across tab
' pages. Three radio buttons switch the transfer and Fot sections on or off. Save checks the
' controls in a fixed order, shows the tab holding the first failure, and calls S_Data only when
' every check passes.
Imports ESH
Partial Public Class frm_T_Bimar
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' A TableCode above zero means an existing record is opened. Zero or a negative value starts a
    ''' new record when the form loads.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long)

        EditMode = False

        Me.TableCode = TableCode

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' These selections must follow InitializeComponent, because the combo controls do not
        ' exist before it runs. Each combo starts on its first item.
        Z_C_Blod.SelectedIndex = 0
        Z_C_Erhash.SelectedIndex = 0
        Z_C_Jens.SelectedIndex = 0
        Z_C_Foriat.SelectedIndex = 0
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The date is filled in before the branch, so both new and existing records show it.
        Z_D_M.Text = MeDate

        If Me.TableCode > 0 Then

            Call L_data()

        Else
            ' For a new record, the code box is filled with the value ESH_Data.Max_Data returns
            ' for column Code_M of T_Bimaran.
            Me.txtCode.Text = ESH_Data.Max_Data(Me, "T_Bimaran", "Code_M", 1)
        End If

        txtCode.Focus()

    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTavalod.Z_Keylost, Z_SL_City.Z_KeyLost, txtMatn_Madad.Z_Keylost, txtMatnPezeshk.Z_Keylost, Z_Price_M.Z_KeyLost, Z_ACC1.Z_KeyLost, txt_EN_Name.Z_Keylost
        ' The handler dispatches on the control's Name, so these names must stay unique. A sender
        ' not listed here does nothing.
        Select Case sender.Name
            Case Z_SL_City.Name : txtCodeMeli.Focus()
            Case txtTavalod.Name : Z_D_Tavalod.Focus()
            Case txt_EN_Name.Name : txt_EN_Father.Focus()
            Case Z_ACC1.Name : TabControl1.SelectedTab = TP_Madad
            ' The tab is switched before Focus, because a control on a hidden tab page cannot take
            ' focus.
            Case txtMatn_Madad.Name : TabControl1.SelectedTab = TP_Pezeshk : Z_SL_Elat.Focus()
            Case txtMatnPezeshk.Name : TabControl1.SelectedTab = TP_Kheyrie : Z_SL_Vaziat.Focus()
            Case Z_Price_M.Name : txtHesab.Focus()
        End Select
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_Zende.CheckedChanged, Radi_Ente.CheckedChanged, Radio_Fote.CheckedChanged
        ' Every dependent control is disabled first and then re-enabled from the current
        ' selection. Radio_Zende therefore leaves everything disabled.
        Z_D_Entaghal.Enabled = False
        Label27.Enabled = False
        txtMatn_Enteghal.Enabled = False
        GRP_Fot.Enabled = False
        If Radi_Ente.Checked = True Then
            Z_D_Entaghal.Enabled = True
            Label27.Enabled = True
            txtMatn_Enteghal.Enabled = True

        End If
        If Radio_Fote.Checked = True Then
            GRP_Fot.Enabled = True
        End If
    End Sub
    Public Overloads Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click

        ' Only the first failing control is acted on, and later controls are not checked. For
        ' example, if txtName and Z_SL_Elat both fail, only TP_1 is shown.
        If txtCode.Check_Validate() = False Then
            TP_Select(TP_1)
        ElseIf txtName.Check_Validate = False Then
            TP_Select(TP_1)
        ElseIf txtFame.Check_Validate = False Then
            TP_Select(TP_1)
        ElseIf Z_C_Jens.Check_Validate = False Then
            TP_Select(TP_1)
        ElseIf Z_SL_Meliat.Check_Validate() = False Then
            TP_Select(TP_1)
        ElseIf Z_SL_City.Check_Validate() = False Then
            TP_Select(TP_1)
        ElseIf Z_SL_VDializ.Check_Validate = False Then
            TP_Select(TP_1)
        ElseIf Z_SL_Poshesh.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Jop.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Tahsilat.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Maskan.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Tahol.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Bime.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Bime_Takmili.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Jop_P.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Jop_H.Check_Validate() = False Then
            TP_Select(TP_Madad)
        ElseIf Z_SL_Tahsilat_H.Check_Validate() = False Then
            TP_Select(TP_Madad)

        ElseIf Z_SL_Elat.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_SL_Dializ.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_SL_City_Dializ.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_Hosbital.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_Doctor.Check_Validate = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_C_Blod.Check_Validate = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_C_Erhash.Check_Validate = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_SL_Other.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_SL_Jesmi.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_SL_Rejim.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
        ElseIf Z_SL_Vaziat.Check_Validate = False Then
            TP_Select(TP_Kheyrie)
        ElseIf Z_SL_Prdakht.Check_Validate = False Then
            TP_Select(TP_Kheyrie)
        ElseIf Z_SL_Bank.Check_Validate() = False Then
            TP_Select(TP_Kheyrie)
        Else
            ' Z_SL_Fote is required only when Radio_Fote is checked, matching when GRP_Fot is
            ' enabled.
            If Me.Radio_Fote.Checked = True Then
                If Z_SL_Fote.Check_Validate = False Then
                    TP_Select(TP_Kheyrie)
                    Exit Sub
                End If

            End If
            ' Setting DialogResult closes a form shown with ShowDialog. If S_Data returns False,
            ' the form stays open with its entries.
            If S_Data() = True Then
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            End If
        End If


    End Sub
    ''' <summary>
    ''' All validation failures in CmdSave_Click go through this helper to bring the tab holding the
    ''' failing control to the front.
    ''' </summary>
    Private Sub TP_Select(ByVal xTab As TabPage)
        TabControl1.SelectedTab = xTab
    End Sub


End Class
