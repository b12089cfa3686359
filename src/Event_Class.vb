''' <summary>
''' Numeric event kinds that Event_Save writes to E_Event.Noe_Event, with related kinds sharing a
''' range of tens.
''' </summary>
Public Class Event_Class
    Public Enum Event_Type As Integer
        Note = 8
        SMS_Recive = 10
        SMS_Send = 11
        Email_Recive = 20
        AN_Recive = 30
        AN_Recive_Copy = 31
        AN_Send = 35
        AN_Send_E = 36
        AN_Send_Copy = 37
        Paraf = 50
    End Enum
End Class
