' Stands in for the error and message part of the maker's ESH library (the ESH_Error object): message
' boxes with the library's style names, the error box and its log file (Error\Error.txt beside the program).
Imports System.IO

Namespace ESH.[Error]

    Public Class ESH_Error

        ' Kinds of message; the program also passes them as plain numbers (0 information, 1 warning).
        Public Enum Noe_Msgbox
            Information = 0
            info = 0
            MSG_W = 1
            Critical = 2
            YesNo = 3
            Yes_No = 3
            MsgBox_YesNo = 3
            MsgBoxStyle_YesNo = 3
            OKOnly = 4
            Ok_Only = 4
        End Enum

        ' Buttons; plain 0 is OK.
        Public Enum Noe_Button
            OK = 0
            DefaultButton1 = 1
            _1 = 1
            MSG_YESNO = 2
        End Enum

        ''' <summary>Shows Msg right-to-left with the icon and buttons named by Style and Button.</summary>
        Public Function MDL_MsgBox(ByVal Msg As String, Optional ByVal Style As Object = Noe_Msgbox.Information, _
                                   Optional ByVal Title As String = "", Optional ByVal Button As Object = Noe_Button.OK) As MsgBoxResult
            Dim S As MsgBoxStyle = MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading
            Select Case CInt(If(Style, 0))
                Case Noe_Msgbox.MSG_W : S = S Or MsgBoxStyle.Exclamation
                Case Noe_Msgbox.Critical : S = S Or MsgBoxStyle.Critical
                Case Noe_Msgbox.YesNo : S = S Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo
                Case Noe_Msgbox.OKOnly
                Case Else : S = S Or MsgBoxStyle.Information
            End Select
            If CInt(If(Button, 0)) = Noe_Button.MSG_YESNO Then S = S Or MsgBoxStyle.YesNo
            Return MsgBox(Msg, S, If(Title = "", Application.ProductName, Title))
        End Function

        ''' <summary>Tells the user that the field Caption is empty and puts the cursor in it.</summary>
        Public Sub EmptyError(ByVal Ctl As Control, ByVal Caption As Object, Optional ByVal S As String = "")
            MDL_MsgBox("لطفا " & CStr(If(Caption, "")).Replace(":", "").Trim & " را وارد كنيد" & If(S = "", "", vbNewLine & S), Noe_Msgbox.MSG_W, "")
            If Ctl IsNot Nothing AndAlso Ctl.CanFocus Then Ctl.Focus()
        End Sub

        ''' <summary>Error box for On Error handlers: Caption names the step (e.g. "L_Data_" + form title).</summary>
        Public Sub Error_Box(ByVal Err As ErrObject, ByVal MeForm As Form, ByVal Caption As String, Optional ByVal B As Boolean = False, Optional ByVal S As String = "")
            Show_Error(Err.Description, "Err " & Err.Number & " " & Err.Source & " line " & Err.Erl, MeForm, Caption, B, S, Nothing)
            Err.Clear()
        End Sub

        ''' <summary>Error box for Try handlers; S and O add the step and the statement that failed.</summary>
        Public Sub Error_Box(ByVal Ex As Exception, Optional ByVal MeForm As Form = Nothing, Optional ByVal B As Boolean = False, _
                             Optional ByVal S As String = "", Optional ByVal O As Object = Nothing)
            Show_Error(Ex.Message, Ex.ToString, MeForm, "", B, S, O)
        End Sub

        ' Writes the error to Error\Error.txt, then shows it; B adds the details to the box.
        Private Sub Show_Error(ByVal Msg As String, ByVal Detail As String, ByVal MeForm As Form, ByVal Caption As String, _
                               ByVal B As Boolean, ByVal S As String, ByVal O As Object)
            Dim Where As String = Trim(If(MeForm Is Nothing, "", MeForm.Name & " ") & Caption & " " & S)
            Dim Extra As String = If(O Is Nothing, "", CStr(O))
            Try
                Dim D As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Error")
                Directory.CreateDirectory(D)
                File.AppendAllText(Path.Combine(D, "Error.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " | " & Where & " | " & Msg & _
                                   vbNewLine & Detail & If(Extra = "", "", vbNewLine & Extra) & vbNewLine & New String("-"c, 60) & vbNewLine)
            Catch
            End Try
            MDL_MsgBox(Msg & If(B, vbNewLine & vbNewLine & Where & If(Extra = "", "", vbNewLine & Extra), ""), Noe_Msgbox.Critical, "خطا")
        End Sub

    End Class

End Namespace
