' Stands in for the hardware-lock (dongle) part of the maker's ESH library (the ESH_Lock object).
' No dongle exists here: every answer is the one for a missing lock, and nothing makes it pass.
Namespace ESH.HardLock

    Public Class Lock

        ''' <summary>Is the program's lock plugged in: never.</summary>
        Public Function Lock_Find() As Boolean
            Return False
        End Function

        ''' <summary>Releases the lock's session; with no lock there is none to release.</summary>
        Public Sub Logout()
        End Sub

        ''' <summary>Date stored in the lock: none without a lock.</summary>
        Public ReadOnly Property Lock_Date As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>Serial number of the lock: none without a lock.</summary>
        Public Function GetSerial(ByVal O As Object) As String
            Return ""
        End Function

    End Class

End Namespace
