Public Class Form_BROWSEINI

    Public strIniFilePath As String
    Public SelectChannelNo As Integer

    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click

        Me.OpenFileDialog1.Filter = "iniファイル(*.ini;)|*.ini;"
        Me.OpenFileDialog1.DefaultExt = "*.INI"
        ' A cancelled choice leaves the path as it is; FileNames would still hold the last choice.
        If Me.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Me.TextBoxPath.Text = Me.OpenFileDialog1.FileName
        End If

    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click

        Me.strIniFilePath = Me.TextBoxPath.Text

        If Me.RadioButtonCH0.Checked Then
            ' Each button's TabIndex is used as the channel number, so TabIndex 0 to 3 must keep
            ' matching channels 0 to 3.
            Me.SelectChannelNo = Me.RadioButtonCH0.TabIndex
        ElseIf Me.RadioButtonCH1.Checked Then
            Me.SelectChannelNo = Me.RadioButtonCH1.TabIndex
        ElseIf Me.RadioButtonCH2.Checked Then
            Me.SelectChannelNo = Me.RadioButtonCH2.TabIndex
        ElseIf Me.RadioButtonCH3.Checked Then
            Me.SelectChannelNo = Me.RadioButtonCH3.TabIndex
        End If
        
        ' An empty path returns Cancel. It is set here, as the dialog may still hold OK from the
        ' last time it was shown.
        If strIniFilePath.Length > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If

        Me.Close()

    End Sub

End Class
