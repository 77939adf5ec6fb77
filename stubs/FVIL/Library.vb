' Stand-in for the vision library (FVIL): set-up, timing and the library's exception.
' The real library and its board can't be had here; see README.md.

Public Class _SetUp

    ' The stand-in holds no global state, so there is nothing to set up.
    Public Shared Sub InitVisionLibrary()
    End Sub

End Class

Public Class CFviTimeCounter

    Private ReadOnly m_watch As New Stopwatch

    Public Sub Start()
        m_watch.Restart()
    End Sub

    ' Milliseconds since Start.
    Public Function [Stop]() As Double
        m_watch.Stop()
        Return m_watch.Elapsed.TotalMilliseconds
    End Function

End Class

Public Class CFviException
    Inherits Exception

    ' Codes of the stand-in's own.
    Friend Const ErrNotOpen As Integer = 1
    Friend Const ErrInvalidArgument As Integer = 2
    Friend Const ErrFileNotFound As Integer = 3
    Friend Const ErrFileFormat As Integer = 4
    Friend Const ErrNotLocked As Integer = 5
    Friend Const ErrNoImage As Integer = 6
    Friend Const ErrUnsupportedFileType As Integer = 7

    Public ReadOnly Property ErrorCode As Integer
    ' The name of the call that failed.
    Public ReadOnly Property [Function] As String

    Friend Sub New(code As Integer, func As String)
        MyBase.New(String.Format("{0} failed with code {1}.", func, code))
        ErrorCode = code
        [Function] = func
    End Sub

End Class

Public Enum PixelMode
    Normal = 0
End Enum
