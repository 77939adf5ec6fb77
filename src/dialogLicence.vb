' Asked at every start, before any settings file or channel is touched. Agree returns OK and
' disagree returns Cancel; closing the window returns Cancel too. No answer is stored.
Public Class dialogLicence

End Class
