<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_BROWSEINI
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
        Me.TextBoxPath = New System.Windows.Forms.TextBox
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButtonCH3 = New System.Windows.Forms.RadioButton
        Me.RadioButtonCH2 = New System.Windows.Forms.RadioButton
        Me.RadioButtonCH1 = New System.Windows.Forms.RadioButton
        Me.RadioButtonCH0 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(368, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Northwind製キャプチャボード FV-GP440 のビデオ設定ファイルを選択してください。"
        '
        'TextBoxPath
        '
        Me.TextBoxPath.Location = New System.Drawing.Point(15, 40)
        Me.TextBoxPath.Name = "TextBoxPath"
        Me.TextBoxPath.Size = New System.Drawing.Size(345, 19)
        Me.TextBoxPath.TabIndex = 1
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Location = New System.Drawing.Point(378, 40)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(72, 19)
        Me.ButtonBrowse.TabIndex = 2
        Me.ButtonBrowse.Text = "参照"
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(378, 86)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(72, 23)
        Me.ButtonOK.TabIndex = 4
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonCH3)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCH2)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCH1)
        Me.GroupBox1.Controls.Add(Me.RadioButtonCH0)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 71)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(345, 58)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Open CH"
        '
        'RadioButtonCH3
        '
        Me.RadioButtonCH3.AutoSize = True
        Me.RadioButtonCH3.Location = New System.Drawing.Point(242, 23)
        Me.RadioButtonCH3.Name = "RadioButtonCH3"
        Me.RadioButtonCH3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonCH3.TabIndex = 3
        Me.RadioButtonCH3.TabStop = True
        Me.RadioButtonCH3.Text = "CH３"
        Me.RadioButtonCH3.UseVisualStyleBackColor = True
        '
        'RadioButtonCH2
        '
        Me.RadioButtonCH2.AutoSize = True
        Me.RadioButtonCH2.Location = New System.Drawing.Point(174, 22)
        Me.RadioButtonCH2.Name = "RadioButtonCH2"
        Me.RadioButtonCH2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonCH2.TabIndex = 2
        Me.RadioButtonCH2.TabStop = True
        Me.RadioButtonCH2.Text = "CH２"
        Me.RadioButtonCH2.UseVisualStyleBackColor = True
        '
        'RadioButtonCH1
        '
        Me.RadioButtonCH1.AutoSize = True
        Me.RadioButtonCH1.Location = New System.Drawing.Point(106, 23)
        Me.RadioButtonCH1.Name = "RadioButtonCH1"
        Me.RadioButtonCH1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonCH1.TabIndex = 1
        Me.RadioButtonCH1.TabStop = True
        Me.RadioButtonCH1.Text = "CH１"
        Me.RadioButtonCH1.UseVisualStyleBackColor = True
        '
        'RadioButtonCH0
        '
        Me.RadioButtonCH0.AutoSize = True
        Me.RadioButtonCH0.Checked = True
        Me.RadioButtonCH0.Location = New System.Drawing.Point(38, 23)
        Me.RadioButtonCH0.Name = "RadioButtonCH0"
        Me.RadioButtonCH0.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonCH0.TabIndex = 0
        Me.RadioButtonCH0.TabStop = True
        Me.RadioButtonCH0.Text = "CH０"
        Me.RadioButtonCH0.UseVisualStyleBackColor = True
        '
        'Form_BROWSEINI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 141)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonBrowse)
        Me.Controls.Add(Me.TextBoxPath)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form_BROWSEINI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Browse ini Configuration File"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPath As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonCH3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCH2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCH1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCH0 As System.Windows.Forms.RadioButton
End Class
