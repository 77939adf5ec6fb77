<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dialogLicence
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonAgree = New System.Windows.Forms.Button
        Me.ButtonDisagree = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "このプログラムを使用するには、使用条件に同意してください。" & ControlChars.CrLf & "使用条件に同意しますか？"
        '
        'ButtonAgree
        '
        Me.ButtonAgree.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonAgree.Location = New System.Drawing.Point(200, 72)
        Me.ButtonAgree.Name = "ButtonAgree"
        Me.ButtonAgree.Size = New System.Drawing.Size(80, 23)
        Me.ButtonAgree.TabIndex = 1
        Me.ButtonAgree.Text = "同意する"
        Me.ButtonAgree.UseVisualStyleBackColor = True
        '
        'ButtonDisagree
        '
        Me.ButtonDisagree.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonDisagree.Location = New System.Drawing.Point(293, 72)
        Me.ButtonDisagree.Name = "ButtonDisagree"
        Me.ButtonDisagree.Size = New System.Drawing.Size(80, 23)
        Me.ButtonDisagree.TabIndex = 2
        Me.ButtonDisagree.Text = "同意しない"
        Me.ButtonDisagree.UseVisualStyleBackColor = True
        '
        'dialogLicence
        '
        Me.AcceptButton = Me.ButtonAgree
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonDisagree
        Me.ClientSize = New System.Drawing.Size(390, 108)
        Me.Controls.Add(Me.ButtonDisagree)
        Me.Controls.Add(Me.ButtonAgree)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dialogLicence"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "使用条件"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonAgree As System.Windows.Forms.Button
    Friend WithEvents ButtonDisagree As System.Windows.Forms.Button
End Class
