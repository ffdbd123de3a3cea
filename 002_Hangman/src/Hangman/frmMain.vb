Namespace Hangman
Public Class frmMain

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
	End Sub

    <STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

	Dim NumberOfWords As Integer
	Dim Words As Collection
	Dim CurrentWord() As Char
	Dim LengthOfWord As Integer ' Minus 1 because array starts at 0
	Dim LabelText() As Char
	Dim GuessedLetters As String
	Dim NumberOfWrongGuesses As Integer
	''' <summary>
	''' Holds 11 drawings, 0 to 10, indexed by the number of wrong guesses.
	''' </summary>
	Dim Hangman(10) As String

	Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'Setup the random number generator
		Randomize()

		' Load the words from the default text file
		LoadWords(AppDomain.CurrentDomain.BaseDirectory + "\words.txt")

		Hangman(0) = ""
		Hangman(1) = vbLf + vbLf + vbLf + vbLf + vbLf + vbLf + vbLf + vbLf + vbLf + vbLf + "  ------------"
		Hangman(2) = vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  ------------"
		Hangman(3) = "  ________" + vbLf + "  | /" + vbLf + "  |/" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  ------------"
		Hangman(4) = "  ________" + vbLf + "  | /    |" + vbLf + "  |/" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  ------------"
		Hangman(5) = "  ________" + vbLf + "  | /    |" + vbLf + "  |/    / \" + vbLf + "  |     \ /" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" & vbLf + "  |" + vbLf + "  ------------"
		Hangman(6) = "  ________" + vbLf + "  | /    |" + vbLf + "  |/    / \" + vbLf + "  |     \ /" + vbLf + "  |      |" + vbLf + "  |      |" + vbLf + "  |      |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  ------------"
		Hangman(7) = "  ________" + vbLf + "  | /    |" + vbLf + "  |/    / \" + vbLf + "  |     \ /" + vbLf + "  |      |" + vbLf + "  |   ---|" + vbLf + "  |      |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  ------------"
		Hangman(8) = "  ________" + vbLf + "  | /    |" + vbLf + "  |/    / \" + vbLf + "  |     \ /" + vbLf + "  |      |" + vbLf + "  |   ---|---" + vbLf + "  |      |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  |" + vbLf + "  ------------"
		Hangman(9) = "  ________" + vbLf + "  | /    |" + vbLf + "  |/    / \" + vbLf + "  |     \ /" + vbLf + "  |      |" + vbLf + "  |   ---|---" + vbLf + "  |      |" + vbLf + "  |     /" + vbLf + "  |    /" + vbLf + "  |" + vbLf + "  ------------"
		Hangman(10) = "  ________" + vbLf + "  | /    |" + vbLf + "  |/    / \" + vbLf + "  |     \ /" + vbLf + "  |      |" + vbLf + "  |   ---|---" + vbLf + "  |      |" + vbLf + "  |     / \" + vbLf + "  |    /   \" + vbLf + "  |" + vbLf + "  ------------"

		' This must run after the drawings are filled in, because NextWord shows Hangman(0).
		NextWord(sender, e)
	End Sub

	''' <summary>
	''' Starts a round. Rnd is below 1, so with 5 words the pick is 1 to 5, which matches the
	''' Collection's 1-based Item index.
	''' </summary>
	Private Sub NextWord(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click, btnNext.Click
		Dim Count As Integer
		Dim NextWord As Integer

		' Figure out which word to choose
		NextWord = Int(NumberOfWords * Rnd()) + 1

		' Choose which word. Unfortunately, this is a collection, and VB collections ARE BASE-1 based!

		CurrentWord = Words.Item(NextWord)

		' LengthOfWord holds the last index, not the count: "CAT" gives 2, so every loop runs 0 To
		' LengthOfWord.
		LengthOfWord = Len(New String(CurrentWord)) - 1
		ReDim LabelText(LengthOfWord)
		For Count = 0 To LengthOfWord
			LabelText(Count) = "_"
		Next

		' Now fill in the label text with the current word underlines
		lblWord.Text = ""
		For Count = 0 To LengthOfWord
			' The trailing space keeps adjacent blanks visibly apart.
			lblWord.Text = lblWord.Text + LabelText(Count) + " "
		Next

		' Okay, now reset the hangman picture
		txtHangMan.Text = Hangman(0)

		' Reset other variables
		NumberOfWrongGuesses = 0
		lblGuesses.Text = ""
		GuessedLetters = ""

	End Sub

	Private Sub Guess(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuess.Click
		' This is local, so it starts False on every click.
		Dim LetterMatched As Boolean

		' First check to see if the guessed letter has been guessed before.
		If InStr(GuessedLetters, txtGuess.Text) <> 0 Then
			' The Guessed letters is already in the string
			' Tell the user they are idiots
			MessageBox.Show("You have already guessed that letter!", "Silly moo!")
		Else
			' Every guess is recorded, right or wrong, so a repeat is caught either way. An empty
			' guess makes InStr return 1, so it is reported as already guessed.
			GuessedLetters += txtGuess.Text

			' Okay, now lets check if the guessed letter fits into the word
			Dim Count As Integer

			' Only positions still blank are compared, so one guess fills every place the letter
			' appears.
			For Count = 0 To LengthOfWord
				' This is like limiting the word to only letters which are unmatched as yet.
				If LabelText(Count) = "_" And CurrentWord(Count) = txtGuess.Text Then
					' Match the letters
					LabelText(Count) = CChar(txtGuess.Text)
					LetterMatched = True
				End If
			Next

			' Did the user get a match?
			If LetterMatched Then
				' Re-write the LabelText array to the label on the form
				lblWord.Text = ""
				For Count = 0 To LengthOfWord
					lblWord.Text = lblWord.Text + LabelText(Count) + " "
				Next

				' Check if the user won
				Dim Won As Boolean
				Won = True
				For Count = 0 To LengthOfWord
					If LabelText(Count) = "_" Then Won = False
				Next

				' If the user won ...
				If Won Then
					' Tell the user they won
					MessageBox.Show("You win! Woo!", "Winner!")
					' After a win, a new word starts straight away.
					NextWord(sender, e)
				End If
			Else
				' Add the letter to the guessed letters box
				lblGuesses.Text += " " + txtGuess.Text

				' Each letter is wrong, so draw hangman
				NumberOfWrongGuesses += 1


				' Both branches draw Hangman(NumberOfWrongGuesses). The tenth wrong guess shows
				' the full figure, then the loss. NextWord resets the count, so it never goes past
				' 10.
				If NumberOfWrongGuesses < 10 Then
					txtHangMan.Text = Hangman(NumberOfWrongGuesses)
				Else
					txtHangMan.Text = Hangman(NumberOfWrongGuesses)
					MessageBox.Show("You lost!" + Chr(10) + "The word was " + New String(CurrentWord), "Loser!")
					NextWord(sender, e)
				End If
			End If
		End If

		' Select the text in the guess box
		txtGuess.Select(0, 1)
	End Sub

	Private Sub LoadWords(ByVal file As String)
		Dim obj As New Scripting.FileSystemObject
		Dim txtWords As Scripting.TextStream
		' False means a missing file is not created. TristateFalse reads the file as ASCII.
		txtWords = obj.OpenTextFile(file, Scripting.IOMode.ForReading, False, Scripting.Tristate.TristateFalse)

		' Loading replaces the whole previous list.
		Words = New Collection

		Do While Not txtWords.AtEndOfStream
			' Words are stored in upper case so they match txtGuess, which upper-cases whatever is
			' typed.
			Words.Add(UCase(txtWords.ReadLine))
		Loop
		txtWords.Close()

		NumberOfWords = Words.Count
	End Sub

	Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
		Me.Close()
	End Sub

	Private Sub mnuLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLoad.Click
		OpenFileDialog.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory
		If OpenFileDialog.ShowDialog = DialogResult.OK Then
			' Load the new word list
			LoadWords(OpenFileDialog.FileName)

			' Start the game over
			NextWord(sender, e)
		End If
	End Sub

	Private Sub mnuHelpGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpGame.Click
		Dim HelpForm As New Help1
		HelpForm.ShowDialog()
	End Sub

	Private Sub mnuHelpWords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpWords.Click
		Dim HelpForm As New Help2
		HelpForm.ShowDialog()
	End Sub

	Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
		Dim HelpForm As New About
		HelpForm.ShowDialog()
	End Sub

End Class
End Namespace
