' Runs a GP440 video device through the FVIL library from a Windows form: on load it initialises
' the library and fills the option lists, and once shown it requires the licence dialog and an
' INI/channel choice before the device is opened. Both grab buttons fill m_Images with images
' sized through m_video, give that list to ContinuousGrab, lock that many buffers and capture. The
' single grab waits for its frame, while continuous grab starts asynchronously and Timer1 polls
' every 50 ms to show the latest frame until the requested count is reached or Stop is pressed.
' m_flgVideoOpened keeps the setting handlers away from the device until it is open, and
' m_flgFreerun makes one button both start and stop continuous capture.
Imports FVIL.Video
Imports FVIL.Data
Imports FVIL.GDI


Public Class Form_FV_GP440_CONTGRABSAMPLE

    ''' <summary>
    ''' Capture destination shared with ContinuousGrab; LastFrameNo and the browse index both select
    ''' from it, so it must hold at least as many images as buffers are locked.
    ''' </summary>
    Private m_Images As New List(Of CFviImage)
    Private m_video As New CFviVideoGP440
    Private m_timer As New FVIL.CFviTimeCounter
    ''' <summary>
    ''' Holds the device error code read after any caught exception; it is only used to build the
    ''' error message.
    ''' </summary>
    Private intErr As Integer
    ''' <summary>
    ''' Path returned by the INI dialog; a zero-length path skips LoadIniFile but the channel is
    ''' still opened.
    ''' </summary>
    Public m_strIniFilePath As String
    ''' <summary>
    ''' Browse position for the left/right buttons; the buttons read it back from TextBoxBufImgIndex
    ''' rather than from this field.
    ''' </summary>
    Private m_intBufImgIndex As Integer
    ''' <summary>
    ''' Set only after Open succeeds; the trigger, exposure and binarize handlers skip the device
    ''' while it is False.
    ''' </summary>
    Private m_flgVideoOpened As Boolean
    ''' <summary>
    ''' True while continuous capture runs; ButtonGrabContinue and ButtonReLoadIni test it to decide
    ''' whether fnStopFreerun must run.
    ''' </summary>
    Private m_flgFreerun As Boolean

    Private Sub FormMainLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call FVIL._SetUp.InitVisionLibrary()
        m_flgVideoOpened = False
        m_flgFreerun = False
        TextBoxTime.Text = "0.000"
        TextBoxFrame.Text = "0"
        TextBoxCaptureNumber.Text = "10"
        TextBoxBufImgIndex.Text = "0"

        ComboBoxTrigger.Items.Clear()
        ' The item position is written directly to m_video.Trigger, so the list order has to
        ' follow the numbering noted beside each entry.
        ComboBoxTrigger.Items.Add("ノーマル")               '//// VIDEO_TRIGGER_MODENORMAL
        ComboBoxTrigger.Items.Add("内部トリガ")             '//// VIDEO_TRIGGER_MODEINTERNAL
        ComboBoxTrigger.Items.Add("外部トリガ")             '//// VIDEO_TRIGGER_MODEEXTERNAL
        ' Setting SelectedIndex raises the change handler, but m_flgVideoOpened is still False
        ' here, so nothing is written to the device.
        ComboBoxTrigger.SelectedIndex = 0                 ' 0で初期化

        ComboBoxBinarize.Items.Clear()
        ' As with the trigger list, the position becomes the binarize Mode value: 0 gray, 1
        ' binary.
        ComboBoxBinarize.Items.Add("グレイ")             '0  ' VIDEO_BINARIZE_GRAY
        ComboBoxBinarize.Items.Add("二値")                '1  ' VIDEO_BINARIZE_BINARY
        ComboBoxBinarize.SelectedIndex = 0                ' カレントの選択を更新

    End Sub

    ''' <summary>
    ''' Any licence dialog result other than OK closes the form before a device is opened; OK
    ''' continues to the INI and channel selection.
    ''' </summary>
    Private Sub formMain_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Dim dlgLic As dialogLicence
        dlgLic = New dialogLicence
        If dlgLic.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            Me.Close()
        Else
            Call fnSetIniFile()
        End If

    End Sub

#Region "Process"

    Private Sub FormMainFormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            ' Capture is stopped before the buffers are unlocked, the same order fnStopFreerun and
            ' ButtonReLoadIni follow; errors are only reported and the form still closes.
            If m_video.ContinuousGrab.IsMemoryLocked Then
                m_video.ContinuousGrab.StopCapture()
                m_video.ContinuousGrab.MemoryUnlock()
            End If

            If m_flgVideoOpened = True Then
                m_video.Close()
                m_flgVideoOpened = False
            End If
           
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

    '//// カメラチャンネルのセット
    Private Sub fnSetIniFile()

        ' Shared by the Shown handler and ButtonReLoadIni; cancelling the dialog closes the whole
        ' form instead of keeping the current device.
        If Form_BROWSEINI.ShowDialog(Me) = DialogResult.OK Then

            m_strIniFilePath = Form_BROWSEINI.strIniFilePath

        Else
            Me.Close()
            Exit Sub
        End If

        Try

            ' An open device is closed first so the chosen channel can be opened on the same
            ' m_video object.
            If m_video.IsOpen Then
                m_video.Close()
                m_flgVideoOpened = False
            End If

            '//// 選択されたチャンネル
            m_video.Open(-1, Form_BROWSEINI.SelectChannelNo)
            ' From here on the setting handlers write to the device, including the ones triggered
            ' by the two assignments below.
            m_flgVideoOpened = True

            ' A fixed 350 ms wait separates Open from the INI load; the trigger handler uses the
            ' same wait after each change.
            Threading.Thread.Sleep(350)
            If m_strIniFilePath.Length > 0 Then
                m_video.LoadIniFile(m_strIniFilePath)
            End If
            ' Reading Trigger and ExposureTime back makes the controls show the loaded INI values;
            ' because the flag is already True, these assignments fire the change handlers, which
            ' write the same values back (the trigger one sleeping another 350 ms).
            ComboBoxTrigger.SelectedIndex = m_video.Trigger           ' カレントの選択を更新
            ' If ExposureTime lies outside the control's Minimum/Maximum, the assignment throws
            ' and the catch below reports the device error code.
            NumericUpDownExposure.Value = m_video.ExposureTime


        Catch ex As Exception
            intErr = m_video.ErrorCode

            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try


    End Sub


#Region "Grab"

    '//// １枚キャプチャー
    Private Sub ButtonGrabOne_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonGrabOne.Click
        ' Captures a single frame synchronously and shows it with the elapsed time.
        Dim meastime As Double

        Try

            TextBoxFrame.Text = "0"
            ' The list is rebuilt with a single image, so after this the browse buttons can only
            ' display index 0.
            m_Images.Clear()

            m_Images.Add(New CFviImage)
            Call m_video.ChangeImageSize(m_Images(0))

            ' キャプチャイメージのセット
            m_video.ContinuousGrab.Images = m_Images

            '  イメージのロック
            '  イメージを上書きしない
            m_video.ContinuousGrab.MemoryLock(1)

            'タイマースタート
            m_timer.Start()

            ' キャプチャー　キャプチャーが終わるまで待つ
            m_video.ContinuousGrab.GrabSync(1)

            ' 処理時間　表示
            meastime = m_timer.Stop()
            ' The measured span covers only GrabSync, shown with three decimals in the unit
            ' CFviTimeCounter returns.
            TextBoxTime.Text = meastime.ToString("0.000")

            ' イメージ更新
            CFviImageView1.Image = m_Images(m_video.ContinuousGrab.QueryCaptureNo.LastFrameNo)
            ' With one locked buffer LastFrameNo selects index 0, the only image in the list.
            CFviImageView1.Refresh()

        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try

    End Sub

    ' キャプチャースタート
    ' 指定された枚数を上書きしない形でストップするまでキャプチャーする

    Private Sub ButtonGrabContinue_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonGrabContinue.Click
        Dim iCnt As Integer

        ' The same button stops a running capture; otherwise it starts one with the lock count and
        ' frame count currently in the controls.
        If m_flgFreerun = True Then
            Call fnStopFreerun()
        Else

            Try
                'Grabボタン変更
                ButtonGrabContinue.Text = "Stop"
                ' These controls stay disabled while buffers are locked so lock count, trigger and
                ' binarize cannot change mid-capture; fnStopFreerun re-enables them.
                ButtonGrabOne.Enabled = False
                ComboBoxBinarize.Enabled = False
                NumericUpDownLockImgNum.Enabled = False
                ComboBoxTrigger.Enabled = False

                m_flgFreerun = True

                TextBoxTime.Text = "0.000"
                TextBoxTime.Enabled = False


                ' Images from any earlier grab are dropped before the new set is built.
                m_Images.Clear()

                ' One image for each locked buffer: a lock count of 4 allocates indices 0 to 3,
                ' the same count that MemoryLock below receives.
                For iCnt = 0 To NumericUpDownLockImgNum.Value - 1
                    m_Images.Add(New CFviImage)
                    Call m_video.ChangeImageSize(m_Images(iCnt))
                Next
                ' キャプチャイメージのセット
                m_video.ContinuousGrab.Images = m_Images

                '  イメージのロック
                '  イメージを上書きしない
                m_video.ContinuousGrab.MemoryLock(CUInt(NumericUpDownLockImgNum.Value))


                ' Timer1 is a forms timer, so its first tick runs on the UI thread only after this
                ' handler returns, after GrabASync has been called.
                Timer1.Interval = 50
                Timer1.Start()

                ' キャプチャースタート
                ' 指定された枚数を上書きしない形で　ストップするまでキャプチャーする
                m_video.ContinuousGrab.GrabASync(CUInt(TextBoxCaptureNumber.Text))

            Catch ex As Exception

                ' Restores the buttons and stops capture before the error is shown.
                Call fnStopFreerun()
                intErr = m_video.ErrorCode

                MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
                 MessageBoxButtons.OK, _
                MessageBoxIcon.Error)
            End Try
        End If

        ' Lets the UI repaint the changed button text and enabled states immediately.
        Application.DoEvents()
    End Sub

    ' キャプチャーストップ　
    Private Sub fnStopFreerun()

        ' Resets the UI and stops capture but leaves the buffers locked; unlocking happens in
        ' ButtonReLoadIni and on form closing.
        Try
            'Grabボタン変更
            ButtonGrabContinue.Text = "Grab Continue"
            ButtonGrabOne.Enabled = True
            ComboBoxBinarize.Enabled = True
            NumericUpDownLockImgNum.Enabled = True
            ComboBoxTrigger.Enabled = True
            m_flgFreerun = False

            ' Stopping the timer first keeps a pending tick from displaying frames after
            ' StopCapture.
            Timer1.Stop()
            Timer1.Enabled = False

            m_video.ContinuousGrab.StopCapture()

        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try
    End Sub

    ' キャプチャータイマー
    Private Sub Timer1Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        ' Each tick shows the newest frame and decides whether capture continues.
        Try
            If m_flgFreerun = True Then
                ' Capture continues while the requested count exceeds TotalFrameCount or the count
                ' is 0, which means no limit: with 10 requested and 7 taken it goes on; at 10
                ' taken it stops.
                If (CDbl(TextBoxCaptureNumber.Text) > m_video.ContinuousGrab.QueryCaptureNo.TotalFrameCount) Or (CDbl(TextBoxCaptureNumber.Text) = 0) Then
                    ' The timer is paused while the frame is shown and the status is queried, then
                    ' restarted below.
                    Timer1.Stop()

                    ' 現在のキャプチャーステイタスをGET
                    TextBoxFrame.Text = m_video.ContinuousGrab.QueryCaptureNo.TotalFrameCount

                    ' イメージ更新
                    CFviImageView1.Image = m_Images(m_video.ContinuousGrab.QueryCaptureNo.LastFrameNo)
                    CFviImageView1.Refresh()

                    ' Queries the grab status each tick; the result is not used here.
                    m_video.ContinuousGrab.GrabStatus()

                    '  インターバルセット
                    Timer1.Start()
                    m_timer.Start()
                Else
                    ' Requested count reached: the last frame is shown before fnStopFreerun stops
                    ' the capture.
                    Timer1.Stop()
                    ' 指定枚数撮れたらループ脱出
                    '//// Grab動画の枚数
                    TextBoxFrame.Text = m_video.ContinuousGrab.QueryCaptureNo.TotalFrameCount

                    ' イメージ更新
                    '//// 取得した画像をピクチャーボックスに表示
                    CFviImageView1.Image = m_Images(m_video.ContinuousGrab.QueryCaptureNo.LastFrameNo)
                    CFviImageView1.Refresh()


                    fnStopFreerun()
                End If
            End If

        Catch ex As Exception
            ' A failure during polling ends the capture the same way the Stop button does.
            Call fnStopFreerun()
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)

        End Try

    End Sub

#End Region

#Region "Lock Image"

    ' ロックイメージ　ひとつ前
    Private Sub ButtonLeft_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonLeft.Click

        ' Steps back one locked image with wraparound: with a lock count of 4, index 0 becomes -1
        ' and wraps to 3.
        Dim numberofimage As Integer

        m_intBufImgIndex = CDbl(TextBoxBufImgIndex.Text) - 1

        numberofimage = CInt(NumericUpDownLockImgNum.Value)

        If m_intBufImgIndex < 0 Then
            m_intBufImgIndex = numberofimage - 1
        End If
        ' Covers a lock count of 0, where the wrap gives -1 again; the index then stays at 0.
        If m_intBufImgIndex < 0 Then
            m_intBufImgIndex = 0

        End If

        TextBoxBufImgIndex.Text = m_intBufImgIndex.ToString

        ' The list may be shorter than the lock count (one image after a single grab), in which
        ' case only the index text changes.
        If m_Images.Count > m_intBufImgIndex Then
            ' イメージ更新
            CFviImageView1.Image = m_Images(TextBoxBufImgIndex.Text)
            CFviImageView1.Refresh()
        End If

    End Sub

    ' ロックイメージ　ひとつ進む
    Private Sub ButtonRight_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRight.Click
        ' Steps forward with wraparound: with a lock count of 4, index 3 becomes 4 and wraps to 0.
        Dim numberofimage As Integer

        m_intBufImgIndex = CDbl(TextBoxBufImgIndex.Text) + 1

        numberofimage = CInt(NumericUpDownLockImgNum.Value)

        If m_intBufImgIndex >= numberofimage Then
            m_intBufImgIndex = 0

        End If

        TextBoxBufImgIndex.Text = m_intBufImgIndex.ToString

        ' Same length guard as the left button, so an index past the captured list updates only
        ' the text.
        If m_Images.Count > m_intBufImgIndex Then
            ' イメージ更新
            CFviImageView1.Image = m_Images(TextBoxBufImgIndex.Text)
            CFviImageView1.Refresh()
        End If

    End Sub

#End Region


    '// BINARIZE
    Private Sub ComboBoxBinarize_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxBinarize.SelectedIndexChanged
        ' Mode is set on the object read from Binarize and then assigned back, so the device gets
        ' the new value through the property setter.
        Try
            If m_flgVideoOpened = True Then
                Dim binarizeData As CFviVideoBinarize = m_video.Binarize

                binarizeData.Mode = ComboBoxBinarize.SelectedIndex
                m_video.Binarize = binarizeData
            End If
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode : " & intErr.ToString, "Error", _
              MessageBoxButtons.OK, _
             MessageBoxIcon.Error)
        End Try
    End Sub

    '// カメラのTRIGGER
    Private Sub ComboBoxTrigger_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxTrigger.SelectedIndexChanged

        ' Writes the list position as the trigger mode, followed by the same 350 ms wait used
        ' after opening.
        Try
            If m_flgVideoOpened = True Then
                m_video.Trigger = ComboBoxTrigger.SelectedIndex
                Threading.Thread.Sleep(350)
            End If
        Catch ex As Exception
            intErr = m_video.ErrorCode

            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try


    End Sub

    '//// EXPOSURE
    Private Sub ExposureValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownExposure.ValueChanged

        Try
            If (m_flgVideoOpened = True) Then
                ' The decimal control value is converted to an unsigned integer before reaching
                ' the device.
                m_video.ExposureTime = CUInt(NumericUpDownExposure.Value)
            End If
        Catch ex As Exception
            intErr = m_video.ErrorCode

            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try

    End Sub

    '// BINARIZE THRESHOLD
    Private Sub NumericUpDownThreshold_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownThreshold.ValueChanged
        '//// BINARIZE THRESHOLD

        Try
            If (m_flgVideoOpened = True) Then

                ' Same read, modify and assign-back pattern as the binarize mode handler, here for
                ' the threshold.
                Dim binarizeData As CFviVideoBinarize = m_video.Binarize

                binarizeData.Threshold = CUInt(NumericUpDownThreshold.Value)
                m_video.Binarize = binarizeData

            End If
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode : " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try

    End Sub

#Region "Display Size"

    ''' <summary>
    ''' Stops any running capture and unlocks the buffers before fnSetIniFile closes and reopens the
    ''' device; cancelling that dialog closes the form.
    ''' </summary>
    Private Sub ButtonReLoadIni_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonReLoadIni.Click
        Try
            If m_flgFreerun = True Then
                Call fnStopFreerun()
            End If

            If m_video.ContinuousGrab.IsMemoryLocked = True Then
                m_video.ContinuousGrab.MemoryUnlock()
            End If

            Call fnSetIniFile()

        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", _
             MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ButtonSaveImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonSaveImage.Click
        ' Saves whatever image the view currently shows, which is one of the capture buffers in
        ' m_Images.
        Dim dlog As New SaveFileDialog()

        dlog.Filter = "画像ファイル(*.bmp;*.dib;*.png;*.jpg;*.jpeg;*.tif;*.tiff;*.raw;*.pat)|*.bmp;*.dib;*.png;*.jpg;*.jpeg;*.tif;*.tiff;*.raw;*.pat"
        dlog.Filter &= "|Bitmap ファイル (*.bmp;*.dib)|*.bmp;*.dib"

        dlog.Filter &= "|Png ファイル (*.png)|*.png"
        dlog.Filter &= "|Jpeg ファイル (*.jpg;*.jpeg)|*.jpg;*.jpeg"
        dlog.Filter &= "|Tiff ファイル (*.tif;*.tiff)|*.tif;*.tiff"
        dlog.Filter &= "|Raw ファイル (*.raw)|*.raw"
        dlog.Filter &= "|すべてのファイル (*.*)|*.*"
        dlog.OverwritePrompt = True

        If dlog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                FVIL.File.Function.SaveImageFile(dlog.FileName, CFviImageView1.Image)
            Catch ex As FVIL.CFviException
                Dim txt As String = String.Format("ライブラリが例外を発行しました。code={0} func={1}", ex.ErrorCode, ex.Function)
                Select Case ex.ErrorCode
                    ' For these two library error codes the message adds the advice to save in Raw
                    ' format.
                    Case 21, 12
                        txt &= ControlChars.CrLf & "サポートされていない画像オブジェクトです。"
                        txt &= ControlChars.CrLf & "Raw 形式で保存してください。"
                End Select
                MessageBox.Show(txt, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub


    Private Sub ButtonMag1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMag1.Click
        ' Returns the view to 1:1.
        CFviImageView1.Display.Magnification = 1
        CFviImageView1.Refresh()
    End Sub

    Private Sub ButtonFit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFit.Click
        CFviImageView1.FitImageSize()
        CFviImageView1.Refresh()
    End Sub

    ''' <summary>
    ''' Zooms in by fixed 0.5 steps, e.g. 1.0 to 1.5.
    ''' </summary>
    Private Sub ButtonPlus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonPlus.Click
        Dim mag As Double = CFviImageView1.Display.Magnification
        mag += 0.5
        CFviImageView1.Display.Magnification = mag
        CFviImageView1.Refresh()
    End Sub

    Private Sub ButtonMinus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonMinus.Click
        Dim mag As Double = CFviImageView1.Display.Magnification
        mag -= 0.5
        ' A result of zero or below becomes 0.1: from 0.5 the step gives 0.0 and from 0.1 it gives
        ' -0.4, both clamped to 0.1; pressing plus from there gives 0.6.
        If mag <= 0.0 Then
            mag = 0.1
        End If
        CFviImageView1.Display.Magnification = mag
        CFviImageView1.Refresh()
    End Sub

#End Region

    Private Sub CheckBoxAScope_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxAscope.CheckedChanged
        ' Any state other than Unchecked, including Indeterminate, turns the A-scope overlay on.
        If CheckBoxAscope.CheckState <> CheckState.Unchecked Then
            CFviImageView1.Display.OverlayAscope.Enable = True
            CFviImageView1.Display.OverlayAscope.Active = True
        Else
            CFviImageView1.Display.OverlayAscope.Enable = False
            CFviImageView1.Display.OverlayAscope.Active = False
        End If
        CFviImageView1.Refresh()
    End Sub

    ''' <summary>
    ''' Keeps the capture count usable by GrabASync and Timer1Tick: negative text becomes 0, and
    ''' text that cannot convert becomes 10; each replacement raises TextChanged again, and the new
    ''' value passes the check.
    ''' </summary>
    Private Sub TextBoxCaptureNumber_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxCaptureNumber.TextChanged

        Try
            If CDbl(TextBoxCaptureNumber.Text) < 0 Then
                TextBoxCaptureNumber.Text = 0
            End If
        Catch ex As Exception
            TextBoxCaptureNumber.Text = 10
        End Try

    End Sub

End Class
