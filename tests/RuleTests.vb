' The error paths that the jobs rest on.
Public Class RuleTests

    <Fact>
    Public Sub SettingsFile_LoadErrorsAreReportedAndTheFormStays()
        ' The test never creates this file in the temp folder, so loading the settings must fail
        ' while the form still opens.
        Using main = Start(IO.Path.Combine(IO.Path.GetTempPath(), "missing.ini"))
            ' Exactly one message is shown, and it carries the board's own error code.
            Assert.Equal("ErrorCode= " & Board(main).ErrorCode, Messages.Single())
            Assert.NotEqual(0, Board(main).ErrorCode)
            Assert.True(main.Visible)
        End Using
        ' The board takes an exposure of 0, but the exposure box does not.
        Using main = Start(Ini("ExposureTime=0"))
            Assert.Equal("ErrorCode= 0", Messages.Single())
            ' The board still opens, so the rejected exposure value does not stop the load.
            Assert.True(Board(main).IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub GrabContinue_CaptureNumberPastTheBoardsRange_ReportsAndUnlocksTheControls()
        Using main = Start(Ini())
            ' 4294967296 is 2^32, one more than the largest unsigned 32-bit value.
            Find(Of TextBox)(main, "TextBoxCaptureNumber").Text = "4294967296"
            Click(main, "ButtonGrabContinue")
            Assert.Equal("ErrorCode= 0", Messages.Single())
            Assert.Equal("Grab Continue", Text(main, "ButtonGrabContinue"))
            Assert.True(Find(Of Control)(main, "ButtonGrabOne").Enabled)
            ' A status of 0 shows that no continuous grab was left running after the failed start.
            Assert.Equal(0, Board(main).ContinuousGrab.GrabStatus())
        End Using
    End Sub

End Class
