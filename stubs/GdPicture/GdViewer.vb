' Stand-in for GdPicture.GdViewer (the GdPicture document viewer control): shows one picture, from a
' file or from a GdPictureImaging handle, fitted to the control or zoomed with the mouse wheel and moved
' by dragging, and saves the shown page as JPEG. The other settings frm_Scan's designer gives are kept.
Namespace GdPicture

    Public Enum DisplayQuality
        DisplayQualityLow = 0
        DisplayQualityBilinear = 1
        DisplayQualityBicubic = 2
    End Enum
    Public Enum ViewerDocumentAlignment
        DocumentAlignmentTopLeft = 0
        DocumentAlignmentMiddleCenter = 1
    End Enum
    Public Enum ViewerDocumentPosition
        DocumentPositionTopLeft = 0
        DocumentPositionMiddleCenter = 1
    End Enum
    Public Enum MouseButton
        MouseButtonLeft = 0
        MouseButtonRight = 1
    End Enum
    Public Enum ViewerMouseMode
        MouseModeDefault = 0
        MouseModePan = 1
    End Enum
    Public Enum ViewerMouseWheelMode
        MouseWheelModeZoom = 0
        MouseWheelModeVerticalScroll = 1
    End Enum
    Public Enum ViewerZoomMode
        ZoomMode100 = 0
        ZoomModeFitToViewer = 1
        ZoomModeCustom = 2
    End Enum

    Public Enum GdPictureStatus
        OK = 0
        GenericError = 1
    End Enum

    Public Class GdViewer
        Inherits UserControl

        Private Page As Bitmap
        Private Shown_ID As Integer
        Private Offset As Point
        Private Drag_From As Point?

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property AnimateGIF As Boolean
        Public Property ContinuousViewMode As Boolean
        Public Property DisplayQuality As DisplayQuality = DisplayQuality.DisplayQualityBicubic
        Public Property DisplayQualityAuto As Boolean
        Public Property DocumentAlignment As ViewerDocumentAlignment = ViewerDocumentAlignment.DocumentAlignmentMiddleCenter
        Public Property DocumentPosition As ViewerDocumentPosition
        Public Property EnabledProgressBar As Boolean
        Public Property EnableMenu As Boolean
        Public Property EnableMouseWheel As Boolean = True
        Public Property ForceScrollBars As Boolean
        Public Property ForceTemporaryModeForImage As Boolean
        Public Property ForceTemporaryModeForPDF As Boolean
        Public Property Gamma As Single = 1
        Public Property HQAnnotationRendering As Boolean
        Public Property IgnoreDocumentResolution As Boolean
        Public Property KeepDocumentPosition As Boolean
        Public Property LockViewer As Boolean
        Public Property MagnifierHeight As Integer
        Public Property MagnifierWidth As Integer
        Public Property MagnifierZoomX As Single
        Public Property MagnifierZoomY As Single
        Public Property MouseButtonForMouseMode As MouseButton
        Public Property MouseMode As ViewerMouseMode = ViewerMouseMode.MouseModePan
        Public Property MouseWheelMode As ViewerMouseWheelMode
        Public Property OptimizeDrawingSpeed As Boolean
        Public Property PdfDisplayFormField As Boolean
        Public Property PdfEnableLinks As Boolean
        Public Property PDFShowDialogForPassword As Boolean
        Public Property RectBorderColor As Color
        Public Property RectBorderSize As Integer
        Public Property RectIsEditable As Boolean
        Public Property RegionsAreEditable As Boolean
        ''' <summary>
        ''' ScrollBars, Gamma and the magnifier, menu and progress-bar settings are only stored here
        ''' and change nothing on screen. The library's viewer acts on them.
        ''' </summary>
        Public Property ScrollBars As Boolean
        Public Property ScrollLargeChange As Short
        Public Property ScrollSmallChange As Short
        Public Property SilentMode As Boolean
        Public Property Zoom As Double = 1
        Public Property ZoomCenterAtMousePosition As Boolean
        Public Property ZoomMode As ViewerZoomMode = ViewerZoomMode.ZoomModeFitToViewer
        Public Property ZoomStep As Integer = 25

        Private Sub Show_Page(ByVal Img As Bitmap)
            If Page IsNot Nothing Then Page.Dispose()
            Page = Img
            Offset = Point.Empty
            Invalidate()
        End Sub

        ''' <summary>
        ''' Only images that Image.FromFile can read are shown, and only their first page or frame.
        ''' GdPicture's own viewer also opens PDF and multipage documents.
        ''' </summary>
        Public Sub DisplayFromFile(ByVal FilePath As String)
            Using Img = Image.FromFile(FilePath)
                Show_Page(New Bitmap(Img))
            End Using
        End Sub

        Public Sub DisplayFromGdPictureImage(ByVal ImageID As Integer)
            Show_Page(New Bitmap(GdPictureImaging.Images(ImageID)))
            Shown_ID = ImageID
        End Sub

        ''' <summary>Empties the viewer; ForceDispose also releases the imaging handle it was showing.</summary>
        Public Sub CloseDocument(ByVal ForceDispose As Boolean)
            If ForceDispose AndAlso Shown_ID <> 0 Then GdPictureImaging.Release(Shown_ID)
            Shown_ID = 0
            Show_Page(Nothing)
        End Sub

        Public Function SaveDocumentToJPEG(ByVal FilePath As String, ByVal Quality As Integer) As GdPictureStatus
            If Page Is Nothing Then Return GdPictureStatus.GenericError
            GdPictureImaging.Save_Jpeg(Page, FilePath, Quality)
            Return GdPictureStatus.OK
        End Function

        Private Function Scale_Now() As Double
            If ZoomMode <> ViewerZoomMode.ZoomModeFitToViewer Then Return If(ZoomMode = ViewerZoomMode.ZoomMode100, 1, Zoom)
            Return Math.Min(ClientSize.Width / Page.Width, ClientSize.Height / Page.Height)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Page Is Nothing Then Return
            Dim s = Scale_Now(), w = CInt(Page.Width * s), h = CInt(Page.Height * s)
            Dim x = 0, y = 0
            If DocumentAlignment = ViewerDocumentAlignment.DocumentAlignmentMiddleCenter Then
                x = (ClientSize.Width - w) \ 2 : y = (ClientSize.Height - h) \ 2
            End If
            e.Graphics.InterpolationMode = If(DisplayQuality = DisplayQuality.DisplayQualityBicubic, Drawing2D.InterpolationMode.HighQualityBicubic,
                                              If(DisplayQuality = DisplayQuality.DisplayQualityBilinear, Drawing2D.InterpolationMode.Bilinear, Drawing2D.InterpolationMode.NearestNeighbor))
            e.Graphics.DrawImage(Page, x + Offset.X, y + Offset.Y, w, h)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ' When MouseWheelMode is MouseWheelModeVerticalScroll, the wheel does nothing in this
            ' stub instead of scrolling the page.
            If Page Is Nothing OrElse LockViewer OrElse Not EnableMouseWheel OrElse MouseWheelMode <> ViewerMouseWheelMode.MouseWheelModeZoom Then Return
            Zoom = Scale_Now() * If(e.Delta > 0, 1 + ZoomStep / 100, 1 / (1 + ZoomStep / 100))
            ZoomMode = ViewerZoomMode.ZoomModeCustom
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim Btn = If(MouseButtonForMouseMode = MouseButton.MouseButtonLeft, MouseButtons.Left, MouseButtons.Right)
            If Not LockViewer AndAlso MouseMode = ViewerMouseMode.MouseModePan AndAlso e.Button = Btn Then Drag_From = e.Location - New Size(Offset)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Drag_From.HasValue Then
                Offset = e.Location - New Size(Drag_From.Value)
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Drag_From = Nothing
        End Sub
    End Class

End Namespace
