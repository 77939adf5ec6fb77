Imports System.Reflection
Imports FVIL.Forms
Imports FVIL.Video

' Drives the program's forms as a user would. The modal dialogs are answered from a timer, in the
' order the test queues the answers; message boxes are read and closed with OK.
Friend Module Gui

    Private ReadOnly Pending As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents Ticker As Timer
    Private m_waited As Integer
    ' The text of each message box, and the name of each dialog that had no answer.
    Friend ReadOnly Messages As New List(Of String)

    Friend Sub Answer(ByVal formType As String, ByVal act As Action(Of Form))
        Pending.Add(New KeyValuePair(Of String, Action(Of Form))(formType, act))
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim dialogs = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.Modal).ToList()
        m_waited += 1
        For Each f As Form In dialogs
            Dim name As String = f.GetType().Name
            If Pending.Count > 0 AndAlso Pending(0).Key = name Then
                Dim act As Action(Of Form) = Pending(0).Value
                Pending.RemoveAt(0)
                m_waited = 0
                act(f)
                Return
            ElseIf name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.OK
                Return
            End If
        Next
        ' A dialog that no answer expects is cancelled, at once or after ten seconds of waiting.
        If dialogs.Count > 0 AndAlso (Pending.Count = 0 OrElse m_waited > 200) Then
            Messages.Add(dialogs.Last().GetType().Name)
            dialogs.Last().DialogResult = DialogResult.Cancel
        End If
    End Sub

    ' Pumps messages until the condition holds.
    Friend Sub Pump(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 15)
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until condition()
            If clock.Elapsed.TotalSeconds > seconds Then
                Pending.Clear()
                Throw New TimeoutException("The program did not get there in time.")
            End If
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ' Shows the main form and answers the dialogs queued so far: the program's own start.
    Friend Function Show() As Form_FV_GP440_CONTGRABSAMPLE
        Messages.Clear()
        If Ticker Is Nothing Then
            Ticker = New Timer With {.Interval = 50}
            Ticker.Start()
        End If
        Dim main As New Form_FV_GP440_CONTGRABSAMPLE
        main.Show()
        Pump(Function() Pending.Count = 0)
        Return main
    End Function

    ' Starts the program, agrees to the licence and opens the channel with the settings file.
    Friend Function Start(ByVal ini As String, Optional ByVal channel As Integer = 0) As Form_FV_GP440_CONTGRABSAMPLE
        AgreeToLicence()
        Answer("Form_BROWSEINI", Sub(f) Settings(f, ini, channel))
        Return Show()
    End Function

    Friend Sub AgreeToLicence()
        Answer("dialogLicence", Sub(f) Click(f, "ButtonAgree"))
    End Sub

    Friend Sub Settings(ByVal dialog As Form, ByVal ini As String, ByVal channel As Integer)
        Find(Of TextBox)(dialog, "TextBoxPath").Text = ini
        Find(Of RadioButton)(dialog, "RadioButtonCH" & channel).Checked = True
        Click(dialog, "ButtonOK")
    End Sub

    ' Types a path into a file dialog and clicks its Open or Save button.
    Friend Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
        Dim all As Control() = dialog.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})).ToArray()
        all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        all.OfType(Of Button)().First(Function(b) b.Text.Contains("Save") OrElse b.Text.Contains("Open")).PerformClick()
    End Sub

    Friend Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    Friend Sub Click(ByVal form As Control, ByVal name As String)
        Find(Of Button)(form, name).PerformClick()
    End Sub

    Friend Function Text(ByVal form As Control, ByVal name As String) As String
        Return form.Controls.Find(name, True)(0).Text
    End Function

    Friend Function View(ByVal main As Form) As CFviImageView
        Return Find(Of CFviImageView)(main, "CFviImageView1")
    End Function

    ' The board object the form drives.
    Friend Function Board(ByVal main As Form) As CFviVideoGP440
        Return DirectCast(main.GetType().GetField("m_video", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), CFviVideoGP440)
    End Function

    ' Saves the shown image through Save Image and returns the file's bytes, or Nothing.
    Friend Function SaveImage(ByVal main As Form, ByVal ext As String) As Byte()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ext)
        Answer("DialogForm", Sub(f) ChooseFile(f, path))
        Click(main, "ButtonSaveImage")
        Return If(IO.File.Exists(path), IO.File.ReadAllBytes(path), Nothing)
    End Function

    ' Writes a settings file with the given [Video] lines.
    Friend Function Ini(ByVal ParamArray lines As String()) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".ini")
        IO.File.WriteAllLines(path, {"[Video]"}.Concat(lines))
        Return path
    End Function

End Module
