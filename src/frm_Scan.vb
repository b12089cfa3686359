' Lists the TWAIN scanners, takes one image from the chosen device using the form's settings, runs
' optional clean-up filters on it and shows it in a viewer; an image file can be opened into the
' viewer instead. Building the form shows it as a modal dialog straight away, and the path of the
' saved JPEG comes back through the constructor's ByRef argument. One GdPictureImaging object
' serves every method: loading the form starts the log and fills the device list, each scan opens
' and then closes a source, and closing the form unloads the source manager.
Imports ESH.Tools.General

Public Class frm_Scan
    Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds the TWAIN session state for the whole form, so the source manager used through it is
    ''' unloaded in FormClosed.
    ''' </summary>
    Private oGdPictureImaging As New GdPicture.GdPictureImaging

    ''' <summary>
    ''' Runs inside ShowDialog in the constructor, so the device list is filled before the user sees
    ''' the form.
    ''' </summary>
    Private Sub frm_Scan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oLicenseManager As New GdPicture.LicenseManager

        oLicenseManager.RegisterKEY("YOUR-GDPICTURE-LICENSE-KEY")

        'Start to log the Twain session (only used here to debug this sample code)
        'This method is not required in a classic scan session
        oGdPictureImaging.TwainLogStart("Scanner_twain.log")
        DisplayTwainDevices()
    End Sub

    Private Sub frm_Scan_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
        'Unload the Twain Source Manager
        oGdPictureImaging.TwainUnloadSourceManager(Handle)

        'Stop to log the Twain session (only used here to debug this sample code)
        oGdPictureImaging.TwainLogStop()
    End Sub

    Private Sub DisplayTwainDevices()
        Try
            Dim i As Integer
            Dim nSourceCount As Integer
            nSourceCount = oGdPictureImaging.TwainGetSourceCount(Handle)
            ' Source numbers start at 1 here. With zero sources the list stays empty, and
            ' OpenSelectedSource later reports that no device is available.
            For i = 1 To nSourceCount
                lstDevices.Items.Add(oGdPictureImaging.TwainGetSourceName(Handle, i))
            Next
        Catch ex As Exception
            ' If listing the sources throws, both buttons are turned off so no scan session can
            ' start.
            cmdScan.Enabled = False
            cmdSetting.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' The constructor's ByRef parameter of the same name hides this field, so the field is reached
    ''' as Me.Pictures.
    ''' </summary>
    Dim Pictures As String

    ''' <summary>
    ''' Returns only after the dialog closes, and disposes the form itself. The caller's string is
    ''' overwritten only when the result is Yes, which only CmdSave sets; any other way of closing
    ''' leaves the string as it was.
    ''' </summary>
    Public Sub New(ByRef Pictures As String)

        ' This call is required by the designer.

        Me.InitializeComponent()

        If Me.ShowDialog() = DialogResult.Yes Then
            Pictures = Me.Pictures
        End If
        Me.Dispose()

    End Sub

    Public Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' The scan goes to the temp folder; each name carries a new GUID, so every save gets its own file.
        Dim Name As String = IO.Path.Combine(IO.Path.GetTempPath, "SCN" & Guid.NewGuid().ToString("N") & ".JPG")

        ' Saves whatever the viewer shows, whether scanned or opened from a file, at quality 100.
        ' On failure the dialog stays open and nothing is returned.
        If Me.GdViewer1.SaveDocumentToJPEG(Name, 100) <> GdPicture.GdPictureStatus.OK Then
            MsgBox("Can't save the displayed image !")
            Exit Sub
        End If

        Me.Pictures = Name
        ' Setting DialogResult closes the modal form, so ShowDialog in the constructor returns
        ' Yes.
        Me.DialogResult = Windows.Forms.DialogResult.Yes


    End Sub

    ''' <summary>
    ''' Returns True only when a source was actually opened; every False path has already shown the
    ''' user a message.
    ''' </summary>
    Private Function OpenSelectedSource() As Boolean
        Dim nIndex As Integer
        Dim bRet As Boolean

        If lstDevices.Items.Count > 0 Then
            'Are we able to open the selected source ?
            nIndex = lstDevices.SelectedIndex

            If nIndex >= 0 Then
                bRet = oGdPictureImaging.TwainOpenSource(Handle, CStr(lstDevices.Items(nIndex)))
                If bRet = False Then
                    'The selected source is unavailable
                    MsgBox("Can't open selected TWAIN device")
                End If
                OpenSelectedSource = bRet
            Else
                'No source is selected
                MsgBox("Please, select a TWAIN device first !")
                OpenSelectedSource = False
            End If
        Else
            MsgBox("No TWAIN Device available !")
            OpenSelectedSource = False
        End If
    End Function

    Private Sub cmdScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScan.Click
        Dim nImageID As Integer

        If OpenSelectedSource() Then
            ' CheckState converts to Boolean as Unchecked=0 to False, and Checked=1 or
            ' Indeterminate=2 to True.
            oGdPictureImaging.TwainSetHideUI(CBool(chkHideUI.CheckState))
            oGdPictureImaging.TwainSetIndicators(True)
            oGdPictureImaging.TwainSetResolution(CInt(Me.NumericUpDown1.Value))
            oGdPictureImaging.TwainSetPixelType(GdPicture.TwainPixelType.TWPT_RGB)
            oGdPictureImaging.TwainSetBitDepth(8)

            ' A result of 0 means no image was acquired.
            nImageID = oGdPictureImaging.TwainAcquireToGdPictureImage(Me.Handle)

            If nImageID <> 0 Then
                ' The ID is passed ByRef. A blank page is released and its ID set to 0, so the
                ' check is repeated.
                ApplyImageFilters(nImageID)
                If nImageID <> 0 Then
                    DisplayImage(nImageID)
                    oGdPictureImaging.SaveAsJPEG(nImageID, My.Application.Info.DirectoryPath & "\acquire.jpg", 90)
                    ' The viewer holds a clone, so releasing the original does not affect the
                    ' display.
                    oGdPictureImaging.ReleaseGdPictureImage(nImageID)
                End If
            End If

            ' Reached whether or not acquisition succeeded, so every opened source is closed.
            oGdPictureImaging.TwainCloseSource()
        End If
    End Sub

    Private Sub DisplayImage(ByVal ImageID As Integer)
        Me.GdViewer1.CloseDocument(True)
        ' DoEvents lets the viewer repaint before the caller goes on to save and release the
        ' original.
        Me.GdViewer1.DisplayFromGdPictureImage(oGdPictureImaging.CreateClonedGdPictureImage(ImageID))
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Filters run in a fixed order: blank check at 99, negative, dot removal, rotation, hole
    ''' punch, deskew, then crop. Dot and hole-punch removal run only when GetBitDepth reports 1.
    ''' </summary>
    Private Sub ApplyImageFilters(ByRef ImageID As Integer)
        If chkRemoveBlankPages.Checked Then
            If oGdPictureImaging.IsBlank(ImageID, 99.0F) Then
                oGdPictureImaging.ReleaseGdPictureImage(ImageID)
                ImageID = 0
                Exit Sub
            End If
        End If
        If ChkNeg.CheckState = CheckState.Checked Then
            oGdPictureImaging.FxNegative(ImageID)
        End If

        If chkRemoveDots.CheckState = CheckState.Checked And oGdPictureImaging.GetBitDepth(ImageID) = 1 Then
            oGdPictureImaging.FxBitonalRemoveIsolatedDots2x2(ImageID)
        End If

        ' With both boxes checked, 90 + 180 = 270 degrees, done as one rotation.
        If chkRotate90.CheckState = CheckState.Checked And chkRotate180.CheckState = CheckState.Checked Then
            oGdPictureImaging.Rotate(ImageID, System.Drawing.RotateFlipType.Rotate270FlipNone)
        Else
            If chkRotate90.CheckState = CheckState.Checked Then
                oGdPictureImaging.Rotate(ImageID, System.Drawing.RotateFlipType.Rotate90FlipNone)
            End If
            If chkRotate180.CheckState = CheckState.Checked Then
                oGdPictureImaging.Rotate(ImageID, System.Drawing.RotateFlipType.Rotate180FlipNone)
            End If
        End If

        If chkRemoveHP.CheckState = CheckState.Checked And oGdPictureImaging.GetBitDepth(ImageID) = 1 Then
            oGdPictureImaging.RemoveHolePunch(ImageID)
        End If

        If chkAutoDesk.CheckState = CheckState.Checked Then
            oGdPictureImaging.AutoDeskew(ImageID, 12.0F, Color.White, 0.25F, False)
        End If

        If ChkAutoCrop.CheckState = CheckState.Checked Then
            oGdPictureImaging.CropBlackBordersEx(ImageID)
        End If
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        Dim Open As New OpenFileDialog(), Result As DialogResult
        Open.CheckFileExists = True
        Open.CheckPathExists = True
        Open.Filter = "Image Files(*.BMP;*.JPG;*.GIF)|*.BMP;*.JPG;*.GIF|All files (*.*)|*.*"
        Open.Title = "تصاویر"
        Result = Open.ShowDialog()
        If Result = Windows.Forms.DialogResult.OK Then
            ' A loaded file replaces what the viewer shows and can be returned through CmdSave
            ' without scanning or filtering.
            Me.GdViewer1.DisplayFromFile(Open.FileName)
        End If
    End Sub
End Class
