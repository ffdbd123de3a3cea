Namespace Hangman
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help1
Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblText = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(12, 12)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(320, 130)
        Me.lblText.Text = "Type a letter in the Guess box and press Guess or Enter." & vbLf & "Every place the letter stands in the word is filled in; a wrong letter is listed under Guesses and draws the next part of the gallows." & vbLf & "10 wrong guesses lose the word." & vbLf & "Press F2 for the next word."
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(257, 150)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "OK"
        '
        'Help1
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(344, 185)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Game Play"
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents lblText As System.Windows.Forms.Label
	Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
End Namespace
