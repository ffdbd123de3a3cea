Namespace Hangman
Partial Class frmMain
Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuNew = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuLoad = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpGame = New System.Windows.Forms.MenuItem
        Me.mnuHelpWords = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.txtHangMan = New System.Windows.Forms.RichTextBox
        Me.lblWord = New System.Windows.Forms.Label
        Me.lblGuesses = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtGuess = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnGuess = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNew, Me.MenuItem3, Me.mnuLoad, Me.MenuItem5, Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Index = 0
        Me.mnuNew.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.mnuNew.Text = "&Next Word"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'mnuLoad
        '
        Me.mnuLoad.Index = 2
        Me.mnuLoad.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuLoad.Text = "L&oad Words"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 4
        Me.mnuExit.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Me.mnuExit.Text = "E&xit"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpGame, Me.mnuHelpWords, Me.MenuItem7, Me.mnuAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpGame
        '
        Me.mnuHelpGame.Index = 0
        Me.mnuHelpGame.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuHelpGame.Text = "&Game Play"
        '
        'mnuHelpWords
        '
        Me.mnuHelpWords.Index = 1
        Me.mnuHelpWords.Text = "&Word Lists"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 3
        Me.mnuAbout.Text = "&About"
        '
        'txtHangMan
        '
        Me.txtHangMan.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHangMan.Location = New System.Drawing.Point(8, 8)
        Me.txtHangMan.Name = "txtHangMan"
        Me.txtHangMan.ReadOnly = True
        Me.txtHangMan.Size = New System.Drawing.Size(120, 168)
        Me.txtHangMan.TabIndex = 0
        Me.txtHangMan.TabStop = False
        Me.txtHangMan.Text = "  ________" & Global.Microsoft.VisualBasic.ChrW(10) & "  | /    |" & Global.Microsoft.VisualBasic.ChrW(10) & "  |/    / \"& _
            "" & Global.Microsoft.VisualBasic.ChrW(10) & "  |     \ /" & Global.Microsoft.VisualBasic.ChrW(10) & "  |      |" & Global.Microsoft.VisualBasic.ChrW(10) & "  |   ---|---" & Global.Microsoft.VisualBasic.ChrW(10) & "  |      |" & Global.Microsoft.VisualBasic.ChrW(10) & "  |     / \" & Global.Microsoft.VisualBasic.ChrW(10) & "  |    /   \" & Global.Microsoft.VisualBasic.ChrW(10) & "  |" & Global.Microsoft.VisualBasic.ChrW(10) & "  -----" & _
            "-------"
        '
        'lblWord
        '
        Me.lblWord.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWord.Location = New System.Drawing.Point(136, 16)
        Me.lblWord.Name = "lblWord"
        Me.lblWord.Size = New System.Drawing.Size(304, 24)
        Me.lblWord.TabIndex = 1
        Me.lblWord.Text = "E _ _ L I _ _"
        '
        'lblGuesses
        '
        Me.lblGuesses.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGuesses.Location = New System.Drawing.Point(136, 72)
        Me.lblGuesses.Name = "lblGuesses"
        Me.lblGuesses.Size = New System.Drawing.Size(304, 56)
        Me.lblGuesses.TabIndex = 2
        Me.lblGuesses.Text = "A O P"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(136, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Guesses :"
        '
        'txtGuess
        '
        Me.txtGuess.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGuess.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuess.Location = New System.Drawing.Point(192, 144)
        Me.txtGuess.MaxLength = 1
        Me.txtGuess.Name = "txtGuess"
        Me.txtGuess.Size = New System.Drawing.Size(24, 26)
        Me.txtGuess.TabIndex = 0
        Me.txtGuess.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(136, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Guess :"
        '
        'btnGuess
        '
        Me.btnGuess.Location = New System.Drawing.Point(224, 144)
        Me.btnGuess.Name = "btnGuess"
        Me.btnGuess.Size = New System.Drawing.Size(48, 26)
        Me.btnGuess.TabIndex = 5
        Me.btnGuess.Text = "Guess"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(288, 144)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(72, 26)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = "Next Word"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.Filter = "TextFiles|*.txt"
        Me.OpenFileDialog.Title = "Load New Word List"
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnGuess
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(446, 183)
        Me.Controls.Add(Me.btnGuess)
        Me.Controls.Add(Me.txtGuess)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblGuesses)
        Me.Controls.Add(Me.lblWord)
        Me.Controls.Add(Me.txtHangMan)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnNext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hangman"
        Me.ResumeLayout(False)

    End Sub

	Friend WithEvents txtHangMan As System.Windows.Forms.RichTextBox
	Friend WithEvents lblWord As System.Windows.Forms.Label
	Friend WithEvents lblGuesses As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents btnNext As System.Windows.Forms.Button
	Friend WithEvents txtGuess As System.Windows.Forms.TextBox
	Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
	Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
	Friend WithEvents mnuLoad As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
	Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
	Friend WithEvents btnGuess As System.Windows.Forms.Button
	Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents mnuHelpGame As System.Windows.Forms.MenuItem
	Friend WithEvents mnuHelpWords As System.Windows.Forms.MenuItem
	Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
End Class
End Namespace
