' Stand-in for the vision library's board classes (FVIL.Video) and for the four-channel
' frame-grabber board behind them: its camera gives a moving gray pattern about every 33 ms.
' The real library and board can't be had here; see README.md.

Imports System.Threading
Imports FVIL.Data

Namespace Video

    Public Class CFviVideoBinarize

        ' 0 gray, 1 binary.
        Public Property Mode As Integer
        ' In binary mode a pixel at or above the threshold becomes 255, one below it 0.
        Public Property Threshold As UInteger = 128

        Friend Function Copy() As CFviVideoBinarize
            Return DirectCast(MemberwiseClone(), CFviVideoBinarize)
        End Function

    End Class

    Public Class CFviVideoGP440

        Private m_channel As Integer = -1
        Private m_binarize As New CFviVideoBinarize
        ' The frame size of the channel, set by the settings file.
        Friend Width As Integer = 640
        Friend Height As Integer = 480

        ' 0 normal, 1 internal, 2 external. The stand-in camera gives frames in every mode.
        Public Property Trigger As Integer
        ' In µs. 1000 gives full brightness; shorter is darker, longer is clipped at 255.
        Public Property ExposureTime As UInteger = 1000
        ' The code of the last failure.
        Public Property ErrorCode As Integer
        Public ReadOnly Property ContinuousGrab As CFviVideoContinuousGrab

        Public Sub New()
            ContinuousGrab = New CFviVideoContinuousGrab(Me)
        End Sub

        ' The caller gets a copy; a changed copy is assigned back.
        Public Property Binarize As CFviVideoBinarize
            Get
                Return m_binarize.Copy()
            End Get
            Set(ByVal value As CFviVideoBinarize)
                m_binarize = value.Copy()
            End Set
        End Property

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return m_channel >= 0
            End Get
        End Property

        ' There is one board (-1 or 0) with channels 0 to 3.
        Public Sub Open(ByVal board As Integer, ByVal channel As Integer)
            If board < -1 OrElse board > 0 OrElse channel < 0 OrElse channel > 3 Then
                Fail(CFviException.ErrInvalidArgument, "Open")
            End If
            m_channel = channel
        End Sub

        Public Sub Close()
            ContinuousGrab.StopCapture()
            m_channel = -1
        End Sub

        ' Reads Width, Height, Trigger and ExposureTime from the [Video] section of a settings file.
        ' Keys that are missing keep their value.
        Public Sub LoadIniFile(ByVal path As String)
            If Not IO.File.Exists(path) Then
                Fail(CFviException.ErrFileNotFound, "LoadIniFile")
            End If

            Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim section As String = ""
            Dim found As Boolean = False
            For Each line As String In IO.File.ReadAllLines(path)
                line = line.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    section = line.Substring(1, line.Length - 2).Trim()
                    found = found Or section.Equals("Video", StringComparison.OrdinalIgnoreCase)
                ElseIf line.Contains("=") AndAlso section.Equals("Video", StringComparison.OrdinalIgnoreCase) Then
                    Dim pos As Integer = line.IndexOf("="c)
                    values(line.Substring(0, pos).Trim()) = line.Substring(pos + 1).Trim()
                End If
            Next
            If Not found Then
                Fail(CFviException.ErrFileFormat, "LoadIniFile")
            End If

            Dim w As Long = IniValue(values, "Width", Width, 1, 65535)
            Dim h As Long = IniValue(values, "Height", Height, 1, 65535)
            Dim trig As Long = IniValue(values, "Trigger", Trigger, 0, 2)
            Dim exposure As Long = IniValue(values, "ExposureTime", ExposureTime, 0, UInteger.MaxValue)
            Width = CInt(w)
            Height = CInt(h)
            Trigger = CInt(trig)
            ExposureTime = CUInt(exposure)
        End Sub

        Private Function IniValue(ByVal values As Dictionary(Of String, String), ByVal key As String, ByVal current As Long, ByVal min As Long, ByVal max As Long) As Long
            Dim text As String = Nothing
            If Not values.TryGetValue(key, text) Then
                Return current
            End If
            Dim n As Long
            If Not Long.TryParse(text, n) OrElse n < min OrElse n > max Then
                Fail(CFviException.ErrFileFormat, "LoadIniFile")
            End If
            Return n
        End Function

        Public Sub ChangeImageSize(ByVal image As CFviImage)
            image.Resize(Width, Height)
        End Sub

        Friend Sub Fail(ByVal code As Integer, ByVal func As String)
            ErrorCode = code
            Throw New CFviException(code, func)
        End Sub

        ' Frame number frameNo of the camera, written into image.
        Friend Sub Capture(ByVal image As CFviImage, ByVal frameNo As Long)
            Dim bin As CFviVideoBinarize = m_binarize
            Dim gain As Double = ExposureTime / 1000.0
            Dim shift As Integer = CInt((frameNo * 4) Mod 256)
            SyncLock image
                image.Resize(Width, Height)
                For y As Integer = 0 To image.Height - 1
                    For x As Integer = 0 To image.Width - 1
                        Dim level As Integer = CInt(Math.Min(255.0, ((x + y + shift) Mod 256) * gain))
                        If bin.Mode = 1 Then
                            level = If(level >= bin.Threshold, 255, 0)
                        End If
                        image.Pixels(y * image.Width + x) = CByte(level)
                    Next
                Next
            End SyncLock
        End Sub

    End Class

    ' Where the newest frame of a capture went.
    Public Structure CFviCaptureNo

        ' Frames of the current capture.
        Public ReadOnly TotalFrameCount As Long
        ' Index in Images of the newest frame.
        Public ReadOnly LastFrameNo As Integer

        Friend Sub New(ByVal total As Long, ByVal last As Integer)
            TotalFrameCount = total
            LastFrameNo = last
        End Sub

    End Structure

    Public Class CFviVideoContinuousGrab

        Private Const FrameInterval As Integer = 33

        Private ReadOnly m_video As CFviVideoGP440
        Private ReadOnly m_stop As New ManualResetEvent(False)
        ' Guards the counters, which the capture thread writes and the caller reads.
        Private ReadOnly m_sync As New Object
        Private m_total As Long
        Private m_last As Integer
        Private m_lockCount As Integer
        Private m_thread As Thread

        Public Property Images As List(Of CFviImage)

        Friend Sub New(ByVal video As CFviVideoGP440)
            m_video = video
        End Sub

        ' Locks the first count images as the capture ring, in place of any earlier lock.
        Public Sub MemoryLock(ByVal count As UInteger)
            If Images Is Nothing OrElse count < 1 OrElse count > Images.Count Then
                m_video.Fail(CFviException.ErrInvalidArgument, "MemoryLock")
            End If
            m_lockCount = CInt(count)
        End Sub

        Public Sub MemoryUnlock()
            m_lockCount = 0
        End Sub

        Public ReadOnly Property IsMemoryLocked As Boolean
            Get
                Return m_lockCount > 0
            End Get
        End Property

        ' Captures count frames and returns when they are in.
        Public Sub GrabSync(ByVal count As UInteger)
            StartCapture(count, "GrabSync")
            m_thread.Join()
        End Sub

        ' Captures count frames in the background, or until StopCapture when count is 0.
        Public Sub GrabASync(ByVal count As UInteger)
            StartCapture(count, "GrabASync")
        End Sub

        Public Sub StopCapture()
            If m_thread IsNot Nothing Then
                m_stop.Set()
                m_thread.Join()
                m_thread = Nothing
            End If
        End Sub

        Public Function QueryCaptureNo() As CFviCaptureNo
            SyncLock m_sync
                Return New CFviCaptureNo(m_total, m_last)
            End SyncLock
        End Function

        ' Non-zero while a capture runs.
        Public Function GrabStatus() As Integer
            Return If(m_thread IsNot Nothing AndAlso m_thread.IsAlive, 1, 0)
        End Function

        Private Sub StartCapture(ByVal count As UInteger, ByVal func As String)
            If Not m_video.IsOpen Then
                m_video.Fail(CFviException.ErrNotOpen, func)
            End If
            If m_lockCount = 0 Then
                m_video.Fail(CFviException.ErrNotLocked, func)
            End If
            StopCapture()
            SyncLock m_sync
                m_total = 0
                m_last = 0
            End SyncLock
            m_stop.Reset()
            Dim ring As List(Of CFviImage) = Images.GetRange(0, m_lockCount)
            m_thread = New Thread(Sub() Run(ring, count))
            m_thread.IsBackground = True
            m_thread.Start()
        End Sub

        ' Frame k goes into ring(k Mod ring.Count).
        Private Sub Run(ByVal ring As List(Of CFviImage), ByVal count As UInteger)
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Dim frame As Long = 0
            While count = 0 OrElse frame < count
                Dim wait As Long = (frame + 1) * FrameInterval - clock.ElapsedMilliseconds
                If m_stop.WaitOne(CInt(Math.Max(0, wait))) Then
                    Exit While
                End If
                Dim index As Integer = CInt(frame Mod ring.Count)
                m_video.Capture(ring(index), frame)
                frame += 1
                SyncLock m_sync
                    m_total = frame
                    m_last = index
                End SyncLock
            End While
        End Sub

    End Class

End Namespace
