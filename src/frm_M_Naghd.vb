' A Windows form that records or edits one row of table M_Naghd, tied either to a T_Bimar record
' or to a T_Ehda record, as chosen by the constructor's Noe_Naghd argument. On load it either
' reads the row whose Code_MP equals TableCode, which switches on EditMode, or proposes a new
' code. Save validates the controls in a fixed order, then S_Data builds an Update or an Insert
' statement and sets DialogResult to Yes on success. Choosing a person in Z_Bimar fills read-only
' fields with their latest payment and their total.
Imports Gdpicture
Public Class frm_M_Naghd
    ''' <summary>
    ''' Holds the Code_MP of the row to edit, passed in as a Long; 0 means a new row.
    ''' </summary>
    Dim TableCode As String
    Dim Noe_Naghd As Z_SH.Noe_SMA
    ''' <summary>
    ''' Only L_data sets this to True, and only after it finds the row; S_Data uses it to choose
    ''' Update or Insert.
    ''' </summary>
    Dim EditMode As Boolean = False
#Region " Tools "
#Region "Exit"
    Public Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Dispose()
    End Sub
#End Region
#End Region

    Public Sub New(ByVal Noe_Naghd As Z_SH.Noe_SMA, Optional ByVal TableCode As Long = 0)
        Me.TableCode = TableCode
        Me.Noe_Naghd = Noe_Naghd
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Dim Str_naghd As String = "کمک مددکاری به "
        ' Values other than these two cases leave Z_Bimar's type and caption and the window title
        ' as the designer set them.
        Select Case Noe_Naghd
            Case Z_SH.Noe_SMA.M_Naghd_Bimar
                Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Bimar
                Me.Z_Bimar.Caption = "بیمار"
                Me.Text = "ثبت " & Str_naghd & "بیماران"
            Case Z_SH.Noe_SMA.M_Naghd_Ehda
                Me.Z_Bimar.Noe_Form = Z_SH.Noe_SMA.T_Ehda
                Me.Z_Bimar.Caption = "اهداءکننده"
                Me.Text = "ثبت " & Str_naghd & "اهداءکنندگان"
        End Select
    End Sub
#Region "Form Load"
    Private Sub Frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Today's date is the default; L_data overwrites it when a row is loaded.
        Me.Z_Date1.Text = MeDate
        ' For example, New(M_Naghd_Bimar, 25) loads row 25; if that row is missing, EditMode stays
        ' False and a save inserts.
        If Me.TableCode > 0 Then
            L_data()
        Else
            Me.txtCode.Text = ESH_Data.Max_Data(Me, "M_Naghd", "Code_MP", 1)
        End If
    End Sub
#End Region
#Region "Save"
    Public Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The checks run in order and the first failure stops the save; a zero price reports an
        ' empty-field error that uses Label3's text.
        If Me.txtCode.Check_Validate(Nothing) = False Then Exit Sub
        If Me.Z_SL_Madad.Check_Validate = False Then Exit Sub
        If Me.Z_Price_Vahed.z_Price = 0 Then ESH_Error.EmptyError(Me.Z_Price_Vahed, Me.Label3.Text, "") : Exit Sub
        If Me.Z_Bimar.Check_Validate = False Then Exit Sub
        If Me.Z_Sl_Komak.Check_Validate = False Then Exit Sub
        ' The Khayer account is validated only while Checkbox2 is ticked, which matches S_Data
        ' writing Null otherwise.
        If Me.Checkbox2.Checked AndAlso Me.Z_SL_Khayer.Check_Validate = False Then Exit Sub

        If Me.S_Data Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub
#End Region
#Region " Z_Change "
    Private Sub Price_Vahed_Z_Change(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Z_Price_Vahed.Z_Change
        ' The name check limits the update of lblHorof to events raised by Z_Price_Vahed itself.
        If Sender.name = Me.Z_Price_Vahed.Name Then
            Me.lblHorof.Text = Z_Price_Vahed.get_z_Horof
        End If
    End Sub
#End Region
#Region " Z_KeyPress "
    Private Sub Z_Price_Vahed_Z_KeyLost(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Z_Price_Vahed.Z_KeyLost
        Me.Z_SL_Madad.Focus()
    End Sub
#End Region
#Region "Is Khayer Checked"
    Private Sub Checkbox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Checkbox2.CheckedChanged
        ' Unticking disables the Khayer selector, and S_Data then stores Null for Code_SL_Khayer.
        Me.Z_SL_Khayer.Enabled = Me.Checkbox2.Checked
    End Sub
#End Region

#Region "L_Data"
    Public Sub L_data()
        ' Any runtime error jumps to L0 and is shown through Error_Box with a context tag.
        On Error GoTo L0
        Dim DS As New DataSet
        If ESH_Data.Open_Data(Me, DS, "Select * from M_Naghd Where Code_MP = " & Val(TableCode), , "DB") = False Then Exit Sub
        With DS.Tables("DB")
            If .Rows.Count = 0 Then Exit Sub
            EditMode = True

            Me.txtCode.Text = .Rows(0)("Code_MP")
            Me.Z_Date1.Text = .Rows(0)("Date_MP")
            Me.Z_Price_Vahed.z_Price = .Rows(0)("Price")

            Me.Z_SL_Madad.ID = .Rows(0)("Code_SL_Madad")
            ' S_Data stores the ID in just one of Code_M and Code_EH and sets the other to Null,
            ' so this sum returns that ID when Null_Load turns Null into zero.
            Me.Z_Bimar.ID = (ESH_Public.Null_Load(.Rows(0)("Code_M")) _
                            + ESH_Public.Null_Load(.Rows(0)("Code_EH")))
            Me.Z_Sl_Komak.ID = .Rows(0)("Code_SL_Naghd")
            Me.Z_SL_Khayer.ID = ESH_Public.Null_Load(.Rows(0)("Code_SL_Khayer"))
            ' Ticking the box raises CheckedChanged, which enables Z_SL_Khayer.
            If Z_SL_Khayer.Code > 0 Then Me.Checkbox2.Checked = True
            Me.txtMatn.Text = .Rows(0)("Matn_MP").ToString

        End With
        Exit Sub
L0:
        ESH_Error.Error_Box(Err, Me, "L_Data_" & Me.Text)
    End Sub
#End Region

#Region "S_Data"
    Private Function S_Data() As Boolean
        On Error GoTo L0
        Dim Q As String = ""

        ' The Update also rewrites Code_MP from txtCode, while the Where clause uses the original
        ' TableCode, so an edited code changes the row's key.
        If EditMode Then
            Q = " Update M_Naghd Set "
            Q &= " Code_MP = " & Val(Me.txtCode.Text)
            Q &= ", Date_MP ='" & Me.Z_Date1.Text.Replace("'", "''") & "'"
            Q &= ", Price = " & Val(Me.Z_Price_Vahed.z_Price)
            Q &= ", Code_SL_Madad = " & Me.Z_SL_Madad.ID
            ' The selected ID goes to Code_M for patient payments and to Code_EH otherwise, and
            ' the other column is set to Null.
            If Noe_Naghd = Z_SH.Noe_SMA.M_Naghd_Bimar Then
                Q &= ", Code_M = " & Val(Me.Z_Bimar.ID)
                Q &= ", Code_EH = Null"
            Else
                Q &= ", Code_M = Null"
                Q &= ", Code_EH =" & Val(Me.Z_Bimar.ID)
            End If

            Q &= ", Code_SL_Naghd = " & Me.Z_Sl_Komak.ID


            If Me.Checkbox2.Checked Then
                Q &= ", Code_SL_Khayer = " & Me.Z_SL_Khayer.ID
            Else
                Q &= ", Code_SL_Khayer = Null "
            End If

            ' Doubling single quotes keeps the text inside its SQL string literal.
            Q &= ", Matn_MP ='" & Me.txtMatn.Text.Trim.Replace("'", "''") & "'"
            Q &= ", BGN = 1"
            Q &= ", Code_User = " & ESH_User.z_User.Code_User
            Q &= ", Date_Edit = GetDate()"
            Q &= ", Save_Setting = " & Save_Setting
            Q &= "  Where Code_MP =" & Val(TableCode)
        Else
            ' If New_Find_Code returns True, the insert is abandoned and the save reports False.
            If ESH_Data.New_Find_Code(Me, Me.txtCode, "M_Naghd", "Code_MP") Then Return False
            ' The Insert names no columns, so the table's column order must match this value
            ' order, which mirrors the Update's column list.
            Q = "Insert into M_Naghd values("
            Q &= "  " & Val(Me.txtCode.Text)
            Q &= ", '" & Me.Z_Date1.Text.Replace("'", "''") & "'"
            Q &= ", " & Val(Me.Z_Price_Vahed.z_Price)
            Q &= ", " & Me.Z_SL_Madad.ID
            If Noe_Naghd = Z_SH.Noe_SMA.M_Naghd_Bimar Then
                Q &= ", " & Val(Me.Z_Bimar.ID)
                Q &= ", Null"
            Else
                Q &= ", Null"
                Q &= ", " & Val(Me.Z_Bimar.ID)
            End If

            Q &= ", " & Me.Z_Sl_Komak.ID
            If Me.Checkbox2.Checked Then
                Q &= ", " & Me.Z_SL_Khayer.ID
            Else
                Q &= ", Null "
            End If

            Q &= ", '" & Me.txtMatn.Text.Trim.Replace("'", "''") & "'"
            Q &= ", 1"
            Q &= ", " & ESH_User.z_User.Code_User
            Q &= ", GetDate()"
            Q &= ", " & Save_Setting
            Q &= ")"
        End If
        ' On an error, control passes to L0 and the function returns its default, False, so the
        ' form stays open.
        Return ESH_Data.Sql_Command(Me, Q, True)
        Exit Function
L0:
        ESH_Error.Error_Box(Err, Me, "S_Data_" & Me.Text)
    End Function
#End Region

#Region " Z_S_Hesab Change "
    ''' <summary>
    ''' Name_Table and Name_Code depend on the Noe_Form given in the constructor, so the same code
    ''' serves both person types.
    ''' </summary>
    Private Sub Z_S_Hesab_Z_Change(ByVal sender As Object) Handles Z_Bimar.Z_Change
        Dim Last_Date As String
        Dim Last_Price As Double
        Me.xtxtAdd.Text = ESH_Data.Find_Data(Me, "Select Name_Father From " & Z_Bimar.Name_Table & " Where " & Z_Bimar.Name_Code & " = " & Val(Me.Z_Bimar.ID))
        ' With Top 1 and Order By Date_MP Desc, the latest payment is returned; its Code_MP goes
        ' to xTXTCode and its date and price fill the next two fields.
        Me.xTXTCode.Text = ESH_Data.Find_Dual_Data(Me, "Select Top 1 Code_MP,Date_MP,Price From M_Naghd Where   " & Me.Z_Bimar.Name_Code & " =" & Val(Me.Z_Bimar.ID) & " Order By Date_MP Desc", Last_Date, Last_Price, Nothing, Nothing, Nothing)
        Me.xTxtDate.Text = Last_Date
        Me.xtxtPrice.z_Price = Last_Price
        ' The filter uses Z_Bimar.Name_Code as a column of M_Naghd, so it matches only when that
        ' name equals Code_M or Code_EH.
        Me.xTxtMande.z_Price = ESH_Data.Find_Data(Me, "Select Sum(Price) From M_Naghd Where " & Me.Z_Bimar.Name_Code & " = " & Val(Me.Z_Bimar.ID))
    End Sub
#End Region
End Class
