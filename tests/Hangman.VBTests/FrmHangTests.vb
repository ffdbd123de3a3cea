''' <summary>
''' Drives frmHang through its letter buttons, menu items and KeyDown handler, then checks the word
''' boxes, hangman pictures, streak label, saved settings and the text of each message box. All
''' tests share one settings object, reached by reflection, and the constructor resets it and shows
''' a fresh form, so each test starts as a program's first run. Every list is written to a temp file
''' and picked through the menu's file dialog, which Dialogs.Answer fills in and accepts. Buttons
''' are clicked inside Answer, so each call returns the messages that click raised, or an empty list
''' when there were none.
''' </summary>
Public Class FrmHangTests
	Implements IDisposable

	''' <summary>
	''' The shared Default property of My.MySettings is read once, so Reset, Save and Reload here
	''' act on that instance.
	''' </summary>
	Private Shared ReadOnly Settings As Configuration.ApplicationSettingsBase =
		CType(GetType(frmHang).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
	Private Game As frmHang
	Private Welcome As List(Of String)

	''' <summary>Every test starts as the program's first start, from the settings' defaults.</summary>
	Public Sub New()
		Settings.Reset()
		Welcome = Start()
	End Sub

	Private Function Start() As List(Of String)
		' The old form is disposed first, so a second Start inside a test builds a new form from
		' the settings, as a new run would.
		If Game IsNot Nothing Then Game.Dispose()
		Game = New frmHang
		Return Dialogs.Answer(Sub() Game.Show())
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		Game.Dispose()
	End Sub

	''' <summary>Chooses a list through Wörterliste > wählen..., as Windows writes it.</summary>
	Private Function ChooseList(ByVal ParamArray words() As String) As String
		Return ChooseFile(String.Join(vbCrLf, words) & vbCrLf)
	End Function

	Private Function ChooseFile(ByVal text As String) As String
		' GetTempFileName creates an empty file; adding ".txt" gives a second path, and only that
		' path is written and chosen.
		Dim File = Path.GetTempFileName() & ".txt"
		IO.File.WriteAllText(File, text)
		Dialogs.Answer(Sub() Game.WählenToolStripMenuItem.PerformClick(), File)
		' The chosen path must already be stored in ofdfile, so the choice is kept for later runs.
		Assert.Equal(File, Settings("ofdfile"))
		Return File
	End Function

	Private Function Click(ByVal letter As String) As List(Of String)
		' The button is looked up by name inside gpb1, for example "B" finds cmdB and "0" finds
		' cmd0.
		Return Dialogs.Answer(Sub() CType(Game.gpb1.Controls("cmd" & letter), Button).PerformClick())
	End Function

	Private Function Box(ByVal index As Integer) As String
		Return Game.Controls("lblWort" & index).Text
	End Function

	Private Function ShownBoxes() As Integer
		Return Enumerable.Range(0, 15).Count(Function(i) Game.Controls("lblWort" & i).Visible)
	End Function

	<Fact>
	Public Sub FirstStartWelcomesAndPlaysTheDefaultListLaterStartsDoNot()
		Assert.Equal({"Willkommen bei Hangman! Lesen sie bitte die 'ReadMe' Datei."}, Welcome)
		' The file is split on LF alone, so an entry whose line ends in CRLF keeps its CR and is
		' one longer than the boxes shown.
		Dim Words = File.ReadAllText("Woerterliste_Allgemein.txt").Split(CChar(vbLf))
		Assert.Contains(ShownBoxes() + 1, Words.Select(Function(w) w.Length))
		Assert.Empty(Start())
	End Sub

	<Fact>
	Public Sub ButtonsAndKeysGuessAndAreDisabled()
		ChooseList("Baum")
		Click("B")
		Assert.Equal("B", Box(0))
		Assert.False(Game.cmdB.Enabled)
		' The handler is called directly with Keys.U, and U is the third letter of Baum, so it
		' fills box 2.
		Game.frmHang_KeyDown(Game, New KeyEventArgs(Keys.U))
		Assert.Equal("U", Box(2))
		Assert.False(Game.cmdU.Enabled)
		Click("X")
		Assert.True(Game.pb0.Visible)
		Assert.False(Game.pb1.Visible)
	End Sub

	<Fact>
	Public Sub AWinRaisesTheStreakAndItIsKeptForTheNextRun()
		Dim List = ChooseList("Guten Tag")
		' Guessing all six letters raises no message; the win message comes only with cmd0.
		For Each Letter In "GUTENA"
			Assert.Empty(Click(Letter))
		Next
		Assert.Equal({"Glückwunsch! Du hast das Wort: Guten Tag erraten."}, Click("0"))
		Assert.Equal("1", Game.lblrw.Text)
		Assert.False(Game.cmdZ.Enabled)
		' Save followed by Reload checks that the streak, the list and firststart are kept for the
		' next run.
		Settings.Save()
		Settings.Reload()
		Assert.Equal(1, Settings("richtigeWörter"))
		Assert.Equal(List, Settings("ofdfile"))
		Assert.Equal(False, Settings("firststart"))
	End Sub

	<Fact>
	Public Sub EveryLetterHasABoxWhateverTheLinesEndWithAndLongerEntriesAreLeftOut()
		' LF-only endings and a repeated entry still give Baum its four boxes, so after B, A and U
		' only box 3 is blank.
		ChooseFile("Baum" & vbLf & "Baum" & vbLf)
		Click("B") : Click("A") : Click("U")
		Assert.Equal("  ", Box(3))
		Assert.Equal({"Glückwunsch! Du hast das Wort: Baum erraten."}, Click("M"))
		' Donaudampfboote has 15 letters, one per box, and its second D falls in box 5.
		ChooseList("Donaudampfboote")
		Assert.Empty(Click("D"))
		Assert.Equal("D", Box(5))
		' The 21-letter entries are longer than the 15 boxes, so each of the five new words must
		' be Baum.
		ChooseList("Donaudampfschifffahrt", "Baum", "Donaudampfschifffahrt")
		For i = 1 To 5
			Assert.Equal(4, ShownBoxes())
			Game.cmdneu.PerformClick()
		Next
	End Sub

	<Fact>
	Public Sub TheEighthMissLosesAndResetsTheStreak()
		ChooseList("Baum")
		Click("B") : Click("A") : Click("U")
		Click("M")
		Assert.Equal("1", Game.lblrw.Text)
		Game.cmdneu.PerformClick()
		' Seven misses draw pictures up to pb6, and J, the eighth miss, shows pb7 and the loss
		' message.
		For Each Letter In "CDEFGHI"
			Assert.Empty(Click(Letter))
		Next
		Assert.True(Game.pb6.Visible)
		Assert.Equal({"Du hast verloren.   Wort: Baum"}, Click("J"))
		Assert.True(Game.pb7.Visible)
		Assert.Equal(0, Settings("richtigeWörter"))
		Assert.Equal("Baum", String.Concat(Enumerable.Range(0, 4).Select(AddressOf Box)))
	End Sub

	<Fact>
	Public Sub NeuStartsANewWordWithEveryButton()
		ChooseList("Baum")
		Click("X")
		Game.cmdneu.PerformClick()
		Assert.True(Game.cmdX.Enabled)
		Assert.False(Game.pb0.Visible)
		Assert.Equal("  ", Box(0))
	End Sub

	<Fact>
	Public Sub AListThatIsGoneIsReported()
		Dim List = ChooseList("Baum")
		File.Delete(List)
		Assert.Equal({"Die Textdatei wurde gelöscht! Bitte wählen sie eine neue aus."}, Dialogs.Answer(Sub() Game.cmdneu.PerformClick()))
		Assert.False(Game.cmdA.Enabled)
	End Sub

	<Fact>
	Public Sub ColourIsSetKeptAndReset()
		' The dialog's colour is set beforehand so that accepting it picks red; colours are
		' compared by ARGB value.
		Game.cd.Color = Drawing.Color.Red
		Dialogs.Answer(Sub() Game.FarbenToolStripMenuItem.PerformClick())
		Assert.Equal(Drawing.Color.Red.ToArgb(), Game.BackColor.ToArgb())
		Start()
		Assert.Equal(Drawing.Color.Red.ToArgb(), Game.BackColor.ToArgb())
		Game.FarbeZurücksetztenToolStripMenuItem.PerformClick()
		Assert.Equal(Form.DefaultBackColor, Game.BackColor)
	End Sub
End Class
