''' <summary>
''' Compares the local clock with the server time from a getdate() query and, if the user agrees,
''' copies the server time to the local date and time; it returns True on every path.
''' </summary>
Module MdlsDate

    Public MeDate As String

    Function MDL_Date_Sync() As Boolean

        Dim Date_Sync = CDate(ESH_Data.Find_Data(frm_ST_Load, "Select getdate()"))
        Dim dd = CInt(Math.Abs(DateDiff(DateInterval.Minute, Date_Sync, Now())))
        ' A gap of two minutes or less passes silently, while three or more prompts the user.
        If dd > 2 Then
            If ESH_Error.MDL_MsgBox("تاريخ سيستم شما با سرور " & dd & " دقيقه اختلاف دارد - هماهنگ شود؟", ESH_Error.Noe_Msgbox.Yes_No) = MsgBoxResult.Yes Then
                Today = Date_Sync
                TimeString = Date_Sync
                MeDate = ESH_Date.Mdl_Date_Load(Now)
                ESH_Error.MDL_MsgBox("تاريخ سيستم شما با سرور هماهنگ شد", ESH_Error.Noe_Msgbox.Ok_Only)
            Else
                Return True
            End If

        End If
        Return True
    End Function

End Module
