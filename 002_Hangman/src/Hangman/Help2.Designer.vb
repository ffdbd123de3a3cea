Namespace Hangman
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Help2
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
        Me.lblText.Size = New System.Drawing.Size(320, 90)
        Me.lblText.Text = "A word list is a .txt file with one word on each line." & vbLf & "words.txt beside the program is loaded at start." & vbLf & "File > Load Words takes another list."
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(257, 110)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Text = "OK"
        '
        'Help2
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(344, 145)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Help2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Word Lists"
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents lblText As System.Windows.Forms.Label
	Friend WithEvents btnOK As System.Windows.Forms.Button

End Class
End Namespace
