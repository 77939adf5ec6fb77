Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test a job, through the program's own forms as its start joins them.
Public Class JobTests

    ''' <summary>
    ''' Only the frame size is set, so LoadIniFile leaves Trigger at 0 and ExposureTime at 1000. The
    ''' file is written once to the temp folder and shared by every test, which is why frames here
    ''' are 320 by 240, or 76800 raw bytes.
    ''' </summary>
    Private Shared ReadOnly Sample As String = Ini("Width=320", "Height=240")

    ''' <summary>
    ''' A value outside the control's Minimum to Maximum makes NumericUpDown throw
    ''' ArgumentOutOfRangeException, not clamp.
    ''' </summary>
    Private Shared Sub SetValue(ByVal main As Form, ByVal name As String, ByVal value As Decimal)
        Find(Of NumericUpDown)(main, name).Value = value
    End Sub

    Private Shared Sub SetText(ByVal main As Form, ByVal name As String, ByVal value As String)
        Find(Of TextBox)(main, name).Text = value
    End Sub

    ' Capture number 0: Grab Continue runs until Stop.
    Private Shared Sub StartEndlessCapture(ByVal main As Form)
        SetText(main, "TextBoxCaptureNumber", "0")
        Click(main, "ButtonGrabContinue")
    End Sub

    ''' <summary>
    ''' Pump gives up with a TimeoutException after 15 seconds if the caption never returns.
    ''' </summary>
    Private Shared Sub GrabContinueUntilDone(ByVal main As Form)
        Click(main, "ButtonGrabContinue")
        Pump(Function() Text(main, "ButtonGrabContinue") = "Grab Continue")
    End Sub

    ' Shows the program and checks that it ends with no channel opened and no other dialog.
    Private Shared Sub ShowAndExpectTheEnd()
        Dim main = Show()
        ' Show returns once the queued answers are used, so this wait covers the program closing
        ' itself afterwards.
        Pump(Function() main.IsDisposed)
        Assert.False(Board(main).IsOpen)
        ' An empty list means no message box appeared and no dialog was left without an answer,
        ' since Gui's Tick records both.
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub Start_LicenceComesFirst_DisagreeClosesWithNoChannel()
        Answer("dialogLicence", Sub(f) Click(f, "ButtonDisagree"))
        ShowAndExpectTheEnd()
    End Sub

    <Fact>
    Public Sub Settings_BrowseAndChannelOpenTheFile_EmptyPathCloses()
        ' No Width or Height here, so the board keeps 640 by 480.
        Dim path As String = Ini("Trigger=2", "ExposureTime=700")
        Dim picked As String = Nothing
        Dim browsed As String = Nothing
        AgreeToLicence()
        ' BeginInvoke lets this Tick return before Browse opens its modal file dialog, so a later
        ' Tick can answer that dialog.
        Answer("Form_BROWSEINI", Sub(f) f.BeginInvoke(New Action(Sub() Click(f, "ButtonBrowse"))))
        Answer("DialogForm", Sub(f) ChooseFile(f, Sample))
        ' A path typed after an earlier choice stays when Browse is cancelled.
        Answer("Form_BROWSEINI", Sub(f)
                                     ' The settings dialog stays open and modal after the file
                                     ' dialog closes, so it takes this second answer. Each answer
                                     ' goes to the first open modal dialog whose type name matches
                                     ' the head of the queue.
                                     picked = Text(f, "TextBoxPath")
                                     SetText(f, "TextBoxPath", path)
                                     f.BeginInvoke(New Action(Sub() Click(f, "ButtonBrowse")))
                                 End Sub)
        Answer("DialogForm", Sub(f) f.DialogResult = DialogResult.Cancel)
        Answer("Form_BROWSEINI", Sub(f)
                                     browsed = Text(f, "TextBoxPath")
                                     ' This third answer reads the path kept after the cancelled
                                     ' Browse and submits it on channel 2.
                                     Settings(f, browsed, 2)
                                 End Sub)
        ' Show pumps until all six queued answers are used.
        Using main = Show()
            Assert.Equal(Sample, picked)
            Assert.Equal(path, browsed)
            Dim video = Board(main)
            Assert.True(video.IsOpen)
            Assert.Equal(2, video.GetType().GetField("m_channel", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(video))
            ' The trigger and exposure controls are expected to show the file's values of 2 and
            ' 700.
            Assert.Equal(2, Find(Of ComboBox)(main, "ComboBoxTrigger").SelectedIndex)
            Assert.Equal(700D, Find(Of NumericUpDown)(main, "NumericUpDownExposure").Value)
        End Using

        AgreeToLicence()
        ' An empty path is expected to close the program with no channel opened.
        Answer("Form_BROWSEINI", Sub(f) Settings(f, "", 0))
        ShowAndExpectTheEnd()
    End Sub

    <Fact>
    Public Sub GrabOne_ShowsOneFrameOfTheFileSize()
        Using main = Start(Sample)
            Click(main, "ButtonGrabOne")
            ' The time is expected as digits, a point and exactly three decimals.
            Assert.Matches("^\d+\.\d{3}$", Text(main, "TextBoxTime"))
            Using bmp As New Bitmap(New IO.MemoryStream(SaveImage(main, ".bmp")))
                Assert.Equal(New Size(320, 240), bmp.Size)
            End Using
            Assert.Empty(Messages)
        End Using
    End Sub

    <Fact>
    Public Sub GrabContinue_LocksControlsAndStopsAtTheCaptureNumberOrOnStop()
        Using main = Start(Sample)
            SetValue(main, "NumericUpDownLockImgNum", 3)
            Click(main, "ButtonGrabContinue")
            Assert.Equal("Stop", Text(main, "ButtonGrabContinue"))
            For Each name As String In {"ButtonGrabOne", "ComboBoxBinarize", "NumericUpDownLockImgNum", "ComboBoxTrigger"}
                Assert.False(Find(Of Control)(main, name).Enabled, name)
            Next
            Assert.Equal(3, Board(main).ContinuousGrab.Images.Count)
            ' With no capture number typed, the count that ends the grab is 10 frames, about 330
            ' ms at one frame every 33 ms.
            Pump(Function() Text(main, "ButtonGrabContinue") = "Grab Continue")
            Assert.Equal("10", Text(main, "TextBoxFrame"))
            Assert.True(Find(Of Control)(main, "ButtonGrabOne").Enabled)

            StartEndlessCapture(main)
            ' More than 12 frames shows the capture went past the 10 of the earlier run.
            Pump(Function() CInt(Text(main, "TextBoxFrame")) > 12)
            Assert.Equal("Stop", Text(main, "ButtonGrabContinue"))
            Click(main, "ButtonGrabContinue")
            ' StopCapture joins the capture thread, so the status is already 0 when the click
            ' returns.
            Assert.Equal(0, Board(main).ContinuousGrab.GrabStatus())
            Assert.Equal("Grab Continue", Text(main, "ButtonGrabContinue"))
            Assert.Empty(Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LockImageArrows_WrapThroughTheBuffers()
        Using main = Start(Sample)
            SetValue(main, "NumericUpDownLockImgNum", 3)
            SetText(main, "TextBoxCaptureNumber", "3")
            ' Frames 0, 1 and 2 go into ring(0), ring(1) and ring(2), so images(2) holds the
            ' newest frame.
            GrabContinueUntilDone(main)
            Dim images = Board(main).ContinuousGrab.Images.ToArray()
            ' Raised after the grab, the lock count browses past the locked buffers and the view stays.
            SetValue(main, "NumericUpDownLockImgNum", 4)
            Click(main, "ButtonLeft")
            Assert.Equal("3", Text(main, "TextBoxBufImgIndex"))
            ' The view keeps the newest frame while the index shows a buffer beyond the three that
            ' were locked.
            Assert.Same(images(2), View(main).Image)
            SetValue(main, "NumericUpDownLockImgNum", 3)

            Click(main, "ButtonLeft")
            Assert.Equal("2", Text(main, "TextBoxBufImgIndex"))
            Assert.Same(images(2), View(main).Image)
            Click(main, "ButtonRight")
            ' With three buffers, Right from index 2 wraps to 0, and the view follows to
            ' images(0).
            Assert.Equal("0", Text(main, "TextBoxBufImgIndex"))
            Assert.Same(images(0), View(main).Image)

            Click(main, "ButtonGrabOne")
            Dim shown = View(main).Image
            Click(main, "ButtonRight")
            Assert.Equal("1", Text(main, "TextBoxBufImgIndex"))
            ' After a single grab, the arrows move the index but are expected to leave the grabbed
            ' frame on view.
            Assert.Same(shown, View(main).Image)
        End Using
    End Sub

    <Fact>
    Public Sub Trigger_IndexIsWrittenToTheBoard()
        Using main = Start(Sample)
            Find(Of ComboBox)(main, "ComboBoxTrigger").SelectedIndex = 2
            ' The combo index is written straight to the board's Trigger.
            Assert.Equal(2, Board(main).Trigger)
        End Using
    End Sub

    <Fact>
    Public Sub Exposure_ShorterGivesADarkerFrame()
        Using main = Start(Sample)
            Click(main, "ButtonGrabOne")
            Dim full = SaveImage(main, ".raw")
            SetValue(main, "NumericUpDownExposure", 500)
            Assert.Equal(500UI, Board(main).ExposureTime)
            Click(main, "ButtonGrabOne")
            ' Capture's gain is ExposureTime / 1000. At 1000 the pattern reaches level 255,
            ' because x + y + shift covers all 256 values in a 320 by 240 frame. At 500 the top
            ' level is CInt(255 * 0.5) = CInt(127.5) = 128, since rounding goes to even.
            Assert.True(SaveImage(main, ".raw").Max() < full.Max())
        End Using
    End Sub

    <Fact>
    Public Sub Binarize_SplitsTheFrameAtTheThreshold()
        Using main = Start(Sample)
            SetValue(main, "NumericUpDownThreshold", 192)
            Find(Of ComboBox)(main, "ComboBoxBinarize").SelectedIndex = 1
            Click(main, "ButtonGrabOne")
            Dim raw = SaveImage(main, ".raw")
            ' In binary mode Capture writes only 255 or 0. Levels 192 to 255 are 64 of the 256
            ' values, which is 0.25.
            Assert.True(raw.All(Function(b) b = 0 OrElse b = 255))
            ' The pattern's levels are spread evenly, so a quarter of them are at or above 192.
            Assert.InRange(raw.Count(Function(b) b = 255) / raw.Length, 0.24, 0.26)
        End Using
    End Sub

    <Fact>
    Public Sub Reload_StopsUnlocksAndReopensWithTheNewFile()
        Using main = Start(Sample)
            StartEndlessCapture(main)
            ' The settings dialog is modal, so its answer is queued before the click that opens
            ' it.
            Answer("Form_BROWSEINI", Sub(f) Settings(f, Ini("Width=160", "Height=120", "Trigger=2", "ExposureTime=700"), 1))
            Click(main, "ButtonReLoadIni")
            Dim video = Board(main)
            Assert.Equal("Grab Continue", Text(main, "ButtonGrabContinue"))
            Assert.Equal(0, video.ContinuousGrab.GrabStatus())
            Assert.False(video.ContinuousGrab.IsMemoryLocked)
            Assert.True(video.IsOpen)
            Assert.Equal(2, Find(Of ComboBox)(main, "ComboBoxTrigger").SelectedIndex)
            Assert.Equal(700D, Find(Of NumericUpDown)(main, "NumericUpDownExposure").Value)
            Click(main, "ButtonGrabOne")
            ' The new file's 160 by 120 frame gives 19200 raw bytes, so the reload took effect.
            Assert.Equal(160 * 120, SaveImage(main, ".raw").Length)
        End Using
    End Sub

    <Fact>
    Public Sub SaveImage_WritesTheShownFrame_BeforeAGrabShowsTheLibraryError()
        Using main = Start(Sample)
            Assert.Null(SaveImage(main, ".bmp"))
            ' With no frame grabbed yet, saving is expected to write no file and to show exactly
            ' one message box, whose text begins with this fixed prefix.
            Assert.StartsWith("ライブラリが例外を発行しました。", Messages.Single())

            Click(main, "ButtonGrabOne")
            Dim raw = SaveImage(main, ".raw")
            Assert.Equal(320 * 240, raw.Length)
            For Each ext As String In {".bmp", ".png"}
                Using bmp As New Bitmap(New IO.MemoryStream(SaveImage(main, ext)))
                    For i As Integer = 0 To raw.Length - 1 Step 97
                        ' Rows have no padding, so raw byte i is the pixel at column i Mod 320,
                        ' row i \ 320; for example, i = 388 gives (68, 1). ToBitmap copies the
                        ' gray level into red, green and blue, so red alone is compared.
                        Assert.Equal(raw(i), bmp.GetPixel(i Mod 320, i \ 320).R)
                    Next
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DisplaySize_Mag1FitPlusMinus()
        Using main = Start(Sample)
            Click(main, "ButtonGrabOne")
            Dim view = Gui.View(main)
            Click(main, "ButtonFit")
            ' The fit magnification is the smaller of the two view-to-image ratios, compared to
            ' six decimal places.
            Assert.Equal(Math.Min(view.Width / 320, view.Height / 240), view.Display.Magnification, 6)
            Click(main, "ButtonMag1")
            Assert.Equal(1.0, view.Display.Magnification)
            Dim steps As New List(Of Double)
            For Each name As String In {"ButtonMinus", "ButtonMinus", "ButtonPlus"}
                Click(main, name)
                ' Rounding to six places keeps the sums of floating-point steps comparable with
                ' 0.5, 0.1 and 0.6.
                steps.Add(Math.Round(view.Display.Magnification, 6))
            Next
            Assert.Equal({0.5, 0.1, 0.6}, steps)
        End Using
    End Sub

    <Fact>
    Public Sub Ascope_CheckBoxTurnsTheOverlayOnAndOff()
        Using main = Start(Sample)
            Dim box = Find(Of CheckBox)(main, "CheckBoxAscope")
            Dim ascope = View(main).Display.OverlayAscope
            For Each state As CheckState In {CheckState.Checked, CheckState.Unchecked, CheckState.Indeterminate}
                box.CheckState = state
                ' Indeterminate counts as on. Enable and Active must both be set, since the view
                ' draws the A-scope only when both are true.
                Assert.Equal(state <> CheckState.Unchecked, ascope.Enable)
                Assert.Equal(state <> CheckState.Unchecked, ascope.Active)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CaptureNumber_NegativeBecomesZero_NotANumberBecomesTen()
        Using main = Start(Sample)
            SetText(main, "TextBoxCaptureNumber", "-5")
            ' The box is expected to be corrected as soon as its text changes, with no further
            ' input.
            Assert.Equal("0", Text(main, "TextBoxCaptureNumber"))
            SetText(main, "TextBoxCaptureNumber", "abc")
            Assert.Equal("10", Text(main, "TextBoxCaptureNumber"))
        End Using
    End Sub

    <Fact>
    Public Sub Close_StopsUnlocksAndClosesTheChannel()
        Dim main = Start(Sample)
        StartEndlessCapture(main)
        ' Close on a form shown without ShowDialog also disposes it. The board is still read from
        ' the form's field afterwards.
        main.Close()
        Dim video = Board(main)
        Assert.Equal(0, video.ContinuousGrab.GrabStatus())
        Assert.False(video.ContinuousGrab.IsMemoryLocked)
        Assert.False(video.IsOpen)
    End Sub

End Class
