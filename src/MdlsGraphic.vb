Imports System.IO

Module MdlsGraphic

    ''' <summary>
    ''' Colours of forms and buttons: the user settings Form_BackColor and cmd_BackColor.
    ''' </summary>
    Public ReadOnly Property G_Form_BackColor As Color
        Get
            Return My.Settings.Form_BackColor
        End Get
    End Property
    Public ReadOnly Property G_Cmd_BackColor As Color
        Get
            Return My.Settings.cmd_BackColor
        End Get
    End Property
    ' Background of an ordinary day in the calendar (Fridays and holidays have their own).
    Public Taghvim_BackColor As Color = Color.Gainsboro

    ''' <summary>
    ''' Builds the shortcut panel (Panel1) of the main window: one button per screen the user may
    ''' open. The layout saved for this form and user is used; without one, the screens are laid out
    ''' in Num_Col columns in the order of their ids.
    ''' </summary>
    Public Sub Mdl_GraphicLoad(ByVal MeForm As Form, ByVal Name_Form As String, ByVal Num_Col As Integer)

        Dim Pnl As Panel = MeForm.Controls("Panel1")
        Pnl.AutoScroll = True
        For Each C As Control In Pnl.Controls.Cast(Of Control).ToArray
            C.Dispose()
        Next

        Dim Width As Integer = (Pnl.ClientSize.Width - 20) \ Num_Col
        If File.Exists(Short_File(Name_Form)) Then
            For Each Line As String In File.ReadAllLines(Short_File(Name_Form))
                ' id|left|top|width|caption
                Dim S() As String = Split(Line, "|", 5)
                If S.Length = 5 AndAlso Short_Open_IS(Val(S(0))) Then Short_Add(Pnl, Val(S(0)), Val(S(1)), Val(S(2)), Val(S(3)), S(4))
            Next
        Else
            Dim j As Integer = 0
            For i As Integer = 1 To 220
                If Short_Open_IS(i) Then
                    Short_Add(Pnl, i, 2 + (j Mod Num_Col) * Width, 2 + (j \ Num_Col) * 34, Width - 4, ESH_User.Short_z_Obj(i).zCaption)
                    j += 1
                End If
            Next
        End If

    End Sub

    Private Sub Short_Add(ByVal Pnl As Panel, ByVal ID As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal W As Integer, ByVal Caption As String)
        Dim B As New Button
        B.Tag = ID
        B.Name = "Short_" & ID
        B.Text = Caption
        B.FlatStyle = FlatStyle.Flat
        B.BackColor = G_Cmd_BackColor
        B.Size = New Size(W, 32)
        B.Location = New Point(X + Pnl.AutoScrollPosition.X, Y + Pnl.AutoScrollPosition.Y)
        Pnl.Controls.Add(B)
    End Sub

    ''' <summary>
    ''' Saves the buttons of the panel as this form's layout for the logged-in user.
    ''' </summary>
    Public Sub Mdl_Short_Save(ByVal MeForm As Form, ByVal Name_Form As String)
        Dim Pnl As Panel = MeForm.Controls("Panel1")
        Dim Lines As New List(Of String)
        For Each B As Control In Pnl.Controls
            Lines.Add(B.Tag & "|" & (B.Left - Pnl.AutoScrollPosition.X) & "|" & (B.Top - Pnl.AutoScrollPosition.Y) & "|" & B.Width & "|" & B.Text)
        Next
        File.WriteAllLines(Short_File(Name_Form), Lines)
    End Sub

    ''' <summary>
    ''' Back to the first layout: the saved one is removed and the panel rebuilt.
    ''' </summary>
    Public Sub Mdl_Short_Reset(ByVal MeForm As Form, ByVal Name_Form As String)
        If File.Exists(Short_File(Name_Form)) Then File.Delete(Short_File(Name_Form))
        Mdl_GraphicLoad(MeForm, Name_Form, 1)
    End Sub

    Private Function Short_File(ByVal Name_Form As String) As String
        Return Dir_Setting & "Short_" & Name_Form & "_" & ESH_User.z_User.Code_User & ".txt"
    End Function

    ''' <summary>
    ''' Opens the screen of a shortcut: a list screen of Z_SH.Noe_SMA through MDL_Form_SMA, any
    ''' other through MDL_Form_Load with a new form of the registered form name.
    ''' </summary>
    Public Sub Mdl_Short_Open(ByVal MeForm As Form, ByVal ID As Integer)
        If Short_IS_SMA(ID) Then
            MDL_Form_SMA(MeForm, CType(ID, Z_SH.Noe_SMA), False, False, Nothing)
        Else
            Dim C As Reflection.ConstructorInfo = Short_Form(ID)
            MDL_Form_Load(MeForm, C.Invoke(C.GetParameters.Select(Function(P) P.DefaultValue).ToArray), True, True)
        End If
    End Sub

    ''' <summary>
    ''' A shortcut is offered for a screen (an entry registered visible) the user is allowed and
    ''' the program can open without further arguments.
    ''' </summary>
    Private Function Short_Open_IS(ByVal ID As Integer) As Boolean
        If Short_IS_Menu Is Nothing OrElse ID < 1 OrElse ID > 220 Then Return False
        If Not Short_IS_Menu(ID) OrElse Not ESH_User.Short_z_Obj(ID).Visible Then Return False
        Return Short_IS_SMA(ID) OrElse Short_Form(ID) IsNot Nothing
    End Function

    ' Entries registered through Noe_SMA.ToString carry the enum member's name.
    Private Function Short_IS_SMA(ByVal ID As Integer) As Boolean
        Return [Enum].GetName(GetType(Z_SH.Noe_SMA), ID) = ESH_User.Short_z_Obj(ID).zName
    End Function

    ' The constructor of the form class named by the entry whose parameters all have defaults.
    Private Function Short_Form(ByVal ID As Integer) As Reflection.ConstructorInfo
        Dim T As Type = GetType(MdlsGraphic).Assembly.GetType("AltaVia." & ESH_User.Short_z_Obj(ID).zName)
        If T Is Nothing OrElse Not GetType(Form).IsAssignableFrom(T) Then Return Nothing
        Return T.GetConstructors.FirstOrDefault(Function(C) C.GetParameters.All(Function(P) P.IsOptional))
    End Function

End Module
