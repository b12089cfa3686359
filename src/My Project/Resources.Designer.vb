Namespace My.Resources
    ' The images the program names. Their original files are not in the sources, so each is a
    ' plain placeholder picture of the size the forms show it at.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources
        Private Function Placeholder(ByVal Width As Integer, ByVal Height As Integer, ByVal Back As Color) As Bitmap
            Dim Bmp As New Bitmap(Width, Height)
            Using G As Graphics = Graphics.FromImage(Bmp)
                G.Clear(Back)
                G.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            End Using
            Return Bmp
        End Function

        Friend ReadOnly Property _1 As Bitmap
            Get
                Return Placeholder(48, 48, Color.LightGreen)
            End Get
        End Property
        Friend ReadOnly Property _2 As Bitmap
            Get
                Return Placeholder(48, 48, Color.Khaki)
            End Get
        End Property
        Friend ReadOnly Property _3 As Bitmap
            Get
                Return Placeholder(48, 48, Color.LightCoral)
            End Get
        End Property
        Friend ReadOnly Property camera As Bitmap
            Get
                Return Placeholder(24, 24, Color.LightSteelBlue)
            End Get
        End Property
        Friend ReadOnly Property delete As Bitmap
            Get
                Return Placeholder(24, 24, Color.LightPink)
            End Get
        End Property
        Friend ReadOnly Property file_text As Bitmap
            Get
                Return Placeholder(24, 24, Color.WhiteSmoke)
            End Get
        End Property
        Friend ReadOnly Property paper_clip As Bitmap
            Get
                Return Placeholder(24, 24, Color.LightGray)
            End Get
        End Property
        Friend ReadOnly Property Splash As Bitmap
            Get
                Return Placeholder(500, 300, Color.SteelBlue)
            End Get
        End Property
    End Module
End Namespace
