' Stand-in for GdPicture.GdPictureImaging and GdPicture.LicenseManager (the GdPicture imaging toolkit):
' image handles, the filters frm_Scan applies, JPEG saving and the TWAIN scanner calls. No scanner is
' attached here: TWAIN answers as one source, "Blank Page Scanner", whose every scan is a blank white
' A4 page in colour at the resolution asked for.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace GdPicture

    Public Enum TwainPixelType
        TWPT_BW = 0
        TWPT_GRAY = 1
        TWPT_RGB = 2
    End Enum

    Public Class LicenseManager
        Public Function RegisterKEY(ByVal Key As String) As Boolean
            Return True
        End Function
    End Class

    Public Class GdPictureImaging
        Friend Shared ReadOnly Images As New Dictionary(Of Integer, Bitmap)
        Private Shared Next_ID As Integer = 1
        Private Const Source_Name As String = "Blank Page Scanner"

        Private Log_File As String
        Private Opened As Boolean
        Private Resolution As Integer = 200

        Private Sub Log(ByVal Text As String)
            If Log_File <> "" Then IO.File.AppendAllText(Log_File, Now.ToString("HH:mm:ss ") & Text & vbCrLf)
        End Sub

        Public Sub TwainLogStart(ByVal FilePath As String)
            Log_File = FilePath
            Log("TWAIN log started")
        End Sub

        Public Sub TwainLogStop()
            Log("TWAIN log stopped")
            Log_File = Nothing
        End Sub

        Public Function TwainGetSourceCount(ByVal hwnd As IntPtr) As Integer
            Return 1
        End Function

        Public Function TwainGetSourceName(ByVal hwnd As IntPtr, ByVal SourceNo As Integer) As String
            Return If(SourceNo = 1, Source_Name, "")
        End Function

        Public Function TwainOpenSource(ByVal hwnd As IntPtr, ByVal SourceName As String) As Boolean
            Opened = (SourceName = Source_Name)
            Log("Open source '" & SourceName & "': " & Opened)
            Return Opened
        End Function

        Public Sub TwainSetHideUI(ByVal Hide As Boolean)
        End Sub

        Public Sub TwainSetIndicators(ByVal ShowIndicators As Boolean)
        End Sub

        Public Sub TwainSetResolution(ByVal Dpi As Integer)
            If Dpi > 0 Then Resolution = Dpi
        End Sub

        ''' <summary>The source scans in 24-bit colour only, so the pixel type and bit depth asked for change nothing.</summary>
        Public Sub TwainSetPixelType(ByVal PixelType As TwainPixelType)
        End Sub

        Public Sub TwainSetBitDepth(ByVal BitDepth As Integer)
        End Sub

        ''' <summary>Scans one page from the open source and returns its image handle (0 when no source is open).</summary>
        Public Function TwainAcquireToGdPictureImage(ByVal hwnd As IntPtr) As Integer
            If Not Opened Then Return 0
            Dim Page As New Bitmap(CInt(8.27 * Resolution), CInt(11.69 * Resolution), PixelFormat.Format24bppRgb)
            Page.SetResolution(Resolution, Resolution)
            Using g = Graphics.FromImage(Page)
                g.Clear(Color.White)
            End Using
            Log("Acquired a blank page at " & Resolution & " dpi")
            Return Add_Image(Page)
        End Function

        Public Sub TwainCloseSource()
            Opened = False
        End Sub

        Public Sub TwainUnloadSourceManager(ByVal hwnd As IntPtr)
            Opened = False
        End Sub

        Friend Shared Function Add_Image(ByVal Img As Bitmap) As Integer
            SyncLock Images
                Dim ID = Next_ID
                Next_ID += 1
                Images(ID) = Img
                Return ID
            End SyncLock
        End Function

        Public Function CreateClonedGdPictureImage(ByVal ImageID As Integer) As Integer
            Return Add_Image(New Bitmap(Images(ImageID)))
        End Function

        Public Sub ReleaseGdPictureImage(ByVal ImageID As Integer)
            Release(ImageID)
        End Sub

        Friend Shared Sub Release(ByVal ImageID As Integer)
            If Images.ContainsKey(ImageID) Then
                Images(ImageID).Dispose()
                Images.Remove(ImageID)
            End If
        End Sub

        Public Function GetBitDepth(ByVal ImageID As Integer) As Integer
            Return Image.GetPixelFormatSize(Images(ImageID).PixelFormat)
        End Function

        Public Sub SaveAsJPEG(ByVal ImageID As Integer, ByVal FilePath As String, ByVal Quality As Integer)
            Save_Jpeg(Images(ImageID), FilePath, Quality)
        End Sub

        Friend Shared Sub Save_Jpeg(ByVal Img As Image, ByVal FilePath As String, ByVal Quality As Integer)
            Dim Codec = ImageCodecInfo.GetImageEncoders().First(Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
            ' Through a managed stream, so the path is the one the program's own file reads resolve (Mono maps \ there, GDI+ does not).
            Using Params As New EncoderParameters(1), S As New IO.FileStream(FilePath, IO.FileMode.Create)
                Params.Param(0) = New EncoderParameter(Encoder.Quality, CLng(Quality))
                Img.Save(S, Codec, Params)
            End Using
        End Sub

        Public Sub Rotate(ByVal ImageID As Integer, ByVal RotateFlip As RotateFlipType)
            ' Turned as a 32-bit copy: Mono's GDI+ crashes when a 24-bit page is turned in place.
            Dim Img = Images(ImageID)
            Using Tmp = Img.Clone(New Rectangle(0, 0, Img.Width, Img.Height), PixelFormat.Format32bppRgb)
                Tmp.RotateFlip(RotateFlip)
                Images(ImageID) = Tmp.Clone(New Rectangle(0, 0, Tmp.Width, Tmp.Height), PixelFormat.Format24bppRgb)
            End Using
            Img.Dispose()
        End Sub

        ' ---- pixel access (all images made here are 24-bit) ----
        Private Shared Function Read_Pixels(ByVal Img As Bitmap, ByRef Stride As Integer) As Byte()
            Dim bd = Img.LockBits(New Rectangle(0, 0, Img.Width, Img.Height), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)
            Stride = bd.Stride
            Dim Buf(bd.Stride * Img.Height - 1) As Byte
            Marshal.Copy(bd.Scan0, Buf, 0, Buf.Length)
            Img.UnlockBits(bd)
            Return Buf
        End Function

        Private Shared Function Lum(ByVal Buf As Byte(), ByVal Stride As Integer, ByVal x As Integer, ByVal y As Integer) As Integer
            Dim i = y * Stride + x * 3
            Return (CInt(Buf(i)) * 11 + CInt(Buf(i + 1)) * 59 + CInt(Buf(i + 2)) * 30) \ 100
        End Function

        ''' <summary>True when at least Confidence percent of the page is white paper.</summary>
        Public Function IsBlank(ByVal ImageID As Integer, ByVal Confidence As Single) As Boolean
            Dim Img = Images(ImageID), Stride As Integer
            Dim Buf = Read_Pixels(Img, Stride)
            Dim White As Long = 0
            For y = 0 To Img.Height - 1
                For x = 0 To Img.Width - 1
                    If Lum(Buf, Stride, x, y) >= 230 Then White += 1
                Next
            Next
            Return White * 100.0 / (CLng(Img.Width) * Img.Height) >= Confidence
        End Function

        Public Sub FxNegative(ByVal ImageID As Integer)
            Dim Img = Images(ImageID)
            Dim bd = Img.LockBits(New Rectangle(0, 0, Img.Width, Img.Height), ImageLockMode.ReadWrite, PixelFormat.Format24bppRgb)
            Dim Buf(bd.Stride * Img.Height - 1) As Byte
            Marshal.Copy(bd.Scan0, Buf, 0, Buf.Length)
            For i = 0 To Buf.Length - 1
                Buf(i) = CByte(255 - Buf(i))
            Next
            Marshal.Copy(Buf, 0, bd.Scan0, Buf.Length)
            Img.UnlockBits(bd)
        End Sub

        ''' <summary>Cleans 1-bit (black and white) pages only; the pages made here are 24-bit, so there is nothing to clean.</summary>
        Public Sub FxBitonalRemoveIsolatedDots2x2(ByVal ImageID As Integer)
        End Sub

        ''' <summary>Works on 1-bit (black and white) pages only; the pages made here are 24-bit, so there is nothing to remove.</summary>
        Public Sub RemoveHolePunch(ByVal ImageID As Integer)
        End Sub

        ''' <summary>Cuts off the dark rows and columns along the edges (scanner lid borders).</summary>
        Public Sub CropBlackBordersEx(ByVal ImageID As Integer)
            Dim Img = Images(ImageID), Stride As Integer
            Dim Buf = Read_Pixels(Img, Stride)
            Dim Dark_Row = Function(y As Integer) Enumerable.Range(0, Img.Width).Count(Function(x) Lum(Buf, Stride, x, y) < 64) >= Img.Width * 0.9
            Dim Dark_Col = Function(x As Integer) Enumerable.Range(0, Img.Height).Count(Function(y) Lum(Buf, Stride, x, y) < 64) >= Img.Height * 0.9
            Dim Top = 0, Bottom = Img.Height - 1, Left = 0, Right = Img.Width - 1
            While Top <= Bottom AndAlso Dark_Row(Top) : Top += 1 : End While
            While Bottom > Top AndAlso Dark_Row(Bottom) : Bottom -= 1 : End While
            While Left <= Right AndAlso Dark_Col(Left) : Left += 1 : End While
            While Right > Left AndAlso Dark_Col(Right) : Right -= 1 : End While
            ' An all-dark page has no paper to keep, so it is left as it is.
            If Top > Bottom OrElse Left > Right Then Return
            If Top = 0 AndAlso Left = 0 AndAlso Bottom = Img.Height - 1 AndAlso Right = Img.Width - 1 Then Return
            Images(ImageID) = Img.Clone(New Rectangle(Left, Top, Right - Left + 1, Bottom - Top + 1), PixelFormat.Format24bppRgb)
            Img.Dispose()
        End Sub

        ''' <summary>
        ''' Straightens a page turned by up to MaxAngle degrees: the angle at which the dark pixels line up in the
        ''' sharpest rows (projection profile, tried every AngleStep degrees) is turned back, filling with BackColor.
        ''' </summary>
        Public Sub AutoDeskew(ByVal ImageID As Integer, ByVal MaxAngle As Single, ByVal BackColor As Color, ByVal AngleStep As Single, ByVal Optimize As Boolean)
            Dim Img = Images(ImageID), Stride As Integer
            Dim Buf = Read_Pixels(Img, Stride)
            Dim Sample = Math.Max(1, Img.Width \ 400)
            Dim Pts As New List(Of PointF)
            For y = 0 To Img.Height - 1 Step Sample
                For x = 0 To Img.Width - 1 Step Sample
                    If Lum(Buf, Stride, x, y) < 128 Then Pts.Add(New PointF(x, y))
                Next
            Next
            ' A page without dark marks has no lines to line up.
            If Pts.Count = 0 OrElse AngleStep <= 0 Then Return
            Dim Best_Angle As Single = 0, Best_Score As Double = -1
            Dim a As Single = -MaxAngle
            While a <= MaxAngle
                Dim r = a * Math.PI / 180, Bins As New Dictionary(Of Integer, Integer)
                For Each p In Pts
                    Dim k = CInt((p.Y * Math.Cos(r) - p.X * Math.Sin(r)) / Sample)
                    Bins(k) = If(Bins.ContainsKey(k), Bins(k), 0) + 1
                Next
                Dim Score = Bins.Values.Sum(Function(n) CDbl(n) * n)
                If Score > Best_Score Then Best_Score = Score : Best_Angle = a
                a += AngleStep
            End While
            If Best_Angle = 0 Then Return
            Dim Out As New Bitmap(Img.Width, Img.Height, PixelFormat.Format24bppRgb)
            Out.SetResolution(Img.HorizontalResolution, Img.VerticalResolution)
            Using g = Graphics.FromImage(Out)
                g.Clear(BackColor)
                g.TranslateTransform(Img.Width / 2.0F, Img.Height / 2.0F)
                g.RotateTransform(-Best_Angle)
                g.DrawImage(Img, -Img.Width / 2.0F, -Img.Height / 2.0F, Img.Width, Img.Height)
            End Using
            Images(ImageID) = Out
            Img.Dispose()
        End Sub
    End Class

End Namespace
