''' <summary>
''' Drives frmMain by loading word lists through mnuLoad and typing guesses into txtGuess for
''' btnGuess, then checks lblWord, lblGuesses, txtHangMan and the text of each message box. Each
''' test gets its own form, shown in the constructor and disposed afterwards.
''' </summary>
Public Class FrmMainTests
	Implements IDisposable

	Private ReadOnly Game As New frmMain

	Public Sub New()
		Game.Show()
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		Game.Dispose()
	End Sub

	Private Sub LoadList(ByVal ParamArray words() As String)
		Dim File = Path.GetTempFileName() & ".txt"
		' WriteAllLines ends every word with a line break, so a one-word file gives the word
		' alone.
		IO.File.WriteAllLines(File, words)
		Dialogs.Answer(Sub() Game.mnuLoad.PerformClick(), File)
	End Sub

	Private Function Guess(ByVal letter As String) As List(Of String)
		Game.txtGuess.Text = letter
		Return Dialogs.Answer(Sub() Game.btnGuess.PerformClick())
	End Function

	<Fact>
	Public Sub StartsWithAWordFromWordsTxtAsBlanks()
		Dim Words = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "words.txt"))
		' A fresh word shows "_ " for each letter, so its label is twice the word's length.
		Assert.Contains(Game.lblWord.Text, Words.Select(Function(w) String.Concat(Enumerable.Repeat("_ ", w.Length))))
		Assert.Equal("", Game.txtHangMan.Text)
	End Sub

	<Fact>
	Public Sub LoadWordsReplacesTheListAndAHitFillsEveryPlace()
		LoadList("banana")
		Assert.Empty(Guess("A"))
		' In banana the A sits at places 1, 3 and 5, and all three are filled by a single guess.
		Assert.Equal("_ A _ A _ A ", Game.lblWord.Text)
		Assert.Equal("", Game.lblGuesses.Text)
	End Sub

	<Fact>
	Public Sub AMissIsListedAndDrawsTheNextStage()
		LoadList("cat")
		Guess("X")
		Guess("Y")
		' Each miss is added with a leading space, and the gallows drawing then contains a "|" but
		' no "_".
		Assert.Equal(" X Y", Game.lblGuesses.Text)
		Assert.Contains("|", Game.txtHangMan.Text)
		Assert.DoesNotContain("_", Game.txtHangMan.Text)
	End Sub

	<Fact>
	Public Sub ARepeatOrAnEmptyGuessIsRefused()
		LoadList("cat")
		Guess("X")
		Assert.Equal({"You have already guessed that letter!"}, Guess("X"))
		' An empty guess is refused with the same message, and it is not listed.
		Assert.Equal({"You have already guessed that letter!"}, Guess(""))
		Assert.Equal(" X", Game.lblGuesses.Text)
	End Sub

	<Fact>
	Public Sub FindingTheWordWinsAndStartsTheNext()
		LoadList("cat")
		Guess("C")
		Guess("A")
		Assert.Equal({"You win! Woo!"}, Guess("T"))
		' The only word is cat, so the next word starts as three blanks.
		Assert.Equal("_ _ _ ", Game.lblWord.Text)
	End Sub

	<Fact>
	Public Sub TheTenthMissLosesAndNotBefore()
		LoadList("cat")
		' Nine misses raise no message; the tenth loses, shows the word in capitals and clears the
		' guesses and the drawing.
		For Each Letter In "BDEFGHIJK"
			Assert.Empty(Guess(Letter))
		Next
		Assert.Equal({"You lost!" & vbLf & "The word was CAT"}, Guess("L"))
		Assert.Equal("", Game.lblGuesses.Text)
		Assert.Equal("", Game.txtHangMan.Text)
	End Sub

	<Fact>
	Public Sub NextWordButtonAndF2StartANewWord()
		LoadList("cat")
		Guess("A")
		Game.btnNext.PerformClick()
		Assert.Equal("_ _ _ ", Game.lblWord.Text)
		Guess("X")
		Game.mnuNew.PerformClick()
		Assert.Equal("", Game.lblGuesses.Text)
	End Sub

	<Fact>
	Public Sub HelpMenuOpensItsDialogs()
		Assert.Equal({"Game Play"}, Dialogs.Answer(Sub() Game.mnuHelpGame.PerformClick()))
		Assert.Equal({"Word Lists"}, Dialogs.Answer(Sub() Game.mnuHelpWords.PerformClick()))
		Assert.Equal({"About"}, Dialogs.Answer(Sub() Game.mnuAbout.PerformClick()))
	End Sub

	<Fact>
	Public Sub ExitClosesTheProgram()
		Game.mnuExit.PerformClick()
		' Exit disposes the form.
		Assert.True(Game.IsDisposed)
	End Sub
End Class
