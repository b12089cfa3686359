' Edits one record of T_Ehda on a tabbed form. The constructor stores TableCode. On load, a
' positive TableCode makes L_data fill the form; otherwise a fresh code is fetched and placed in
' txtCode. Keyboard handlers chain focus from the last field of one tab to the first field of the
' next. Saving validates the controls in a fixed order, shows the tab holding the first control
' that fails, and on success calls S_Data and returns DialogResult.Yes to the caller.
Partial Public Class frm_T_Ehda
    Inherits ESH.Tools.Form

    ''' <summary>
    ''' A TableCode above zero opens an existing record in Frm_Load; zero or less starts a new one.
    ''' </summary>
    Public Sub New(ByVal TableCode As Long)
        EditMode = False
        Me.TableCode = TableCode
        ' This call is required by the Windows Form Designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frm_T_AltaVia_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtCode.Focus()
    End Sub
    ''' <summary>
    ''' Each group is placed ten pixels below the previous one's Bottom, so the order matters: if
    ''' GRP_1 is 100 high, it spans 10 to 110 and GRP_2 starts at 120. TP_Pezeshk is selected while
    ''' positioning and TP_1 afterwards, so the form opens on TP_1.
    ''' </summary>
    Private Sub GRP_Show()
        TabControl1.SelectedTab = TP_Pezeshk
        GRP_1.Top = 10
        GRP_2.Top = GRP_1.Bottom + 10
        GRP_3.Top = GRP_2.Bottom + 10
        GRP_4.Top = GRP_3.Bottom + 10
        GRP_5.Top = GRP_4.Bottom + 10
        TabControl1.SelectedTab = TP_1
    End Sub
    Private Sub Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Z_D_Ehda.Text = MeDate

        ' Each of these combo boxes must already hold at least one item, or setting index 0
        ' throws.
        Z_C_Blod.SelectedIndex = 0
        Z_C_Erhash.SelectedIndex = 0
        Z_C_Jens.SelectedIndex = 0
        Z_C_Natije.SelectedIndex = 0
        If TableCode > 0 Then
            L_data()
        Else
            ' A new record takes its code from ESH_Data.Max_Data over column Code_EH of T_Ehda.
            txtCode.Text = ESH_Data.Max_Data(Me, "T_Ehda", "Code_EH", 1)
        End If
        GRP_Show()
        txtCode.Focus()
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTavalod.Z_Keylost, Z_SL_City.Z_KeyLost, txtMatn.Z_Keylost, txtMatn_Madad.Z_Keylost
        ' Controls are matched by Name, so renaming a control breaks its focus route.
        Select Case sender.Name
            Case Z_SL_City.Name
                txtCode_Meli.Focus()
            Case txtTavalod.Name
                Z_D_Tavalod.Focus()
            Case txtMatn.Name
                TabControl1.SelectedTab = TP_Madad
                Z_SL_Poshesh.Focus()
            Case txtMatn_Madad.Name
                TabControl1.SelectedTab = TP_Pezeshk
                Z_C_Blod.Focus()
        End Select

    End Sub
    ''' <summary>
    ''' Only the first failing control is reported. If txtName and Z_C_Blod both fail, TP_1 is
    ''' shown, because TP_1 checks come before TP_Madad and TP_Pezeshk.
    ''' </summary>
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        If txtCode.Check_Validate() = False Then
            TP_Select(TP_1)
            Exit Sub
        ElseIf txtName.Check_Validate() = False Then
            TP_Select(TP_1)
            Exit Sub
        ElseIf txtFame.Check_Validate() = False Then
            TP_Select(TP_1)
            Exit Sub
        ElseIf Z_C_Jens.Check_Validate() = False Then
            TP_Select(TP_1)
            Exit Sub
        ElseIf Z_SL_Meliat.Check_Validate() = False Then
            TP_Select(TP_1)
            Exit Sub
        ElseIf Z_SL_City.Check_Validate() = False Then
            TP_Select(TP_1)
            Exit Sub
        ElseIf Z_SL_Poshesh.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Jop.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Tahsilat.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Tahol.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Nesbat.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Rezayat.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Bime.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Bime_Takmili.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Bank.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_SL_Elat.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_Doctor.Check_Validate() = False Then
            TP_Select(TP_Madad)
            Exit Sub
        ElseIf Z_C_Blod.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
            Exit Sub
        ElseIf Z_C_Erhash.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
            Exit Sub
        ElseIf Z_C_Natije.Check_Validate() = False Then
            TP_Select(TP_Pezeshk)
            Exit Sub
        End If

        ' The form closes with Yes only when S_Data returns True. On False it stays open with the
        ' entered values.
        If S_Data() Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub TP_Select(ByVal xTab As TabPage)
        TabControl1.SelectedTab = xTab
    End Sub
End Class
