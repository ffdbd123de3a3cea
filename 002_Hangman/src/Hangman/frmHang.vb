' Runs a Hangman round in a Windows Forms form. neu reads the word list file named in My.Settings,
' picks one line as the word and shows one label box per character. Each letter button, or its
' key, stores the guessed character in wahl and wahl2 and calls raten, which either fills matching
' boxes or shows the next gallows picture, and then ends the round on a win or a loss. Controls
' are looked up by name: buttons as "cmd" plus a suffix inside gpb1, boxes as "lblWort" plus an
' index, and pictures as "pb" plus an index. Wort, Buchstaben and the two counters are shared
' state, and neu resets that state.
Namespace Hangman
Public Class frmHang
    Private Sub frmHang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' On the first start the form is shown before the modal message, so the greeting opens
        ' over a visible window. The default word list is stored and the flag is cleared, so later
        ' starts go straight to neu.
        If My.Settings.firststart = True Then
            Me.Show()
            MsgBox("Willkommen bei Hangman! Lesen sie bitte die 'ReadMe' Datei.")
            My.Settings.ofdfile = "Woerterliste_Allgemein.txt"
            My.Settings.firststart = False
            neu()
        Else
            neu()
        End If
    End Sub

    ''' <summary>
    ''' Each letter handler sets both cases of its letter because raten matches either case and
    ''' writes the uppercase one into the boxes. Disabling the button afterwards stops the same
    ''' letter from being guessed twice, which would otherwise count a wrong letter as a second
    ''' miss.
    ''' </summary>
    Private Sub cmdA_Click(sender As Object, e As EventArgs) Handles cmdA.Click
        wahl = "a"
        wahl2 = "A"
        raten()
        cmdA.Enabled = False
    End Sub

    Private Sub cmdB_Click(sender As Object, e As EventArgs) Handles cmdB.Click
        wahl = "b"
        wahl2 = "B"
        raten()
        cmdB.Enabled = False
    End Sub

    Private Sub cmdC_Click(sender As Object, e As EventArgs) Handles cmdC.Click
        wahl = "c"
        wahl2 = "C"
        raten()
        cmdC.Enabled = False
    End Sub

    Private Sub cmdD_Click(sender As Object, e As EventArgs) Handles cmdD.Click
        wahl = "d"
        wahl2 = "D"
        raten()
        cmdD.Enabled = False
    End Sub

    Private Sub cmdE_Click(sender As Object, e As EventArgs) Handles cmdE.Click
        wahl = "e"
        wahl2 = "E"
        raten()
        cmdE.Enabled = False
    End Sub

    Private Sub cmdF_Click(sender As Object, e As EventArgs) Handles cmdF.Click
        wahl = "f"
        wahl2 = "F"
        raten()
        cmdF.Enabled = False
    End Sub

    Private Sub cmdG_Click(sender As Object, e As EventArgs) Handles cmdG.Click
        wahl = "g"
        wahl2 = "G"
        raten()
        cmdG.Enabled = False
    End Sub

    Private Sub cmdH_Click(sender As Object, e As EventArgs) Handles cmdH.Click
        wahl = "h"
        wahl2 = "H"
        raten()
        cmdH.Enabled = False
    End Sub

    Private Sub cmdI_Click(sender As Object, e As EventArgs) Handles cmdI.Click
        wahl = "i"
        wahl2 = "I"
        raten()
        cmdI.Enabled = False
    End Sub

    Private Sub cmdJ_Click(sender As Object, e As EventArgs) Handles cmdJ.Click
        wahl = "j"
        wahl2 = "J"
        raten()
        cmdJ.Enabled = False
    End Sub

    Private Sub cmdK_Click(sender As Object, e As EventArgs) Handles cmdK.Click
        wahl = "k"
        wahl2 = "K"
        raten()
        cmdK.Enabled = False
    End Sub

    Private Sub cmdL_Click(sender As Object, e As EventArgs) Handles cmdL.Click
        wahl = "l"
        wahl2 = "L"
        raten()
        cmdL.Enabled = False
    End Sub

    Private Sub cmdM_Click(sender As Object, e As EventArgs) Handles cmdM.Click
        wahl = "m"
        wahl2 = "M"
        raten()
        cmdM.Enabled = False
    End Sub

    Private Sub cmdN_Click(sender As Object, e As EventArgs) Handles cmdN.Click
        wahl = "n"
        wahl2 = "N"
        raten()
        cmdN.Enabled = False
    End Sub

    Private Sub cmdO_Click(sender As Object, e As EventArgs) Handles cmdO.Click
        wahl = "o"
        wahl2 = "O"
        raten()
        cmdO.Enabled = False
    End Sub

    Private Sub cmdP_Click(sender As Object, e As EventArgs) Handles cmdP.Click
        wahl = "p"
        wahl2 = "P"
        raten()
        cmdP.Enabled = False
    End Sub

    Private Sub cmdQ_Click(sender As Object, e As EventArgs) Handles cmdQ.Click
        wahl = "q"
        wahl2 = "Q"
        raten()
        cmdQ.Enabled = False
    End Sub

    Private Sub cmdR_Click(sender As Object, e As EventArgs) Handles cmdR.Click
        wahl = "r"
        wahl2 = "R"
        raten()
        cmdR.Enabled = False
    End Sub

    Private Sub cmdS_Click(sender As Object, e As EventArgs) Handles cmdS.Click
        wahl = "s"
        wahl2 = "S"
        raten()
        cmdS.Enabled = False
    End Sub

    Private Sub cmdT_Click(sender As Object, e As EventArgs) Handles cmdT.Click
        wahl = "t"
        wahl2 = "T"
        raten()
        cmdT.Enabled = False
    End Sub

    Private Sub cmdU_Click(sender As Object, e As EventArgs) Handles cmdU.Click
        wahl = "u"
        wahl2 = "U"
        raten()
        cmdU.Enabled = False
    End Sub

    Private Sub cmdV_Click(sender As Object, e As EventArgs) Handles cmdV.Click
        wahl = "v"
        wahl2 = "V"
        raten()
        cmdV.Enabled = False
    End Sub

    Private Sub cmdW_Click(sender As Object, e As EventArgs) Handles cmdW.Click
        wahl = "w"
        wahl2 = "W"
        raten()
        cmdW.Enabled = False
    End Sub

    Private Sub cmdX_Click(sender As Object, e As EventArgs) Handles cmdX.Click
        wahl = "x"
        wahl2 = "X"
        raten()
        cmdX.Enabled = False
    End Sub

    Private Sub cmdY_Click(sender As Object, e As EventArgs) Handles cmdY.Click
        wahl = "y"
        wahl2 = "Y"
        raten()
        cmdY.Enabled = False
    End Sub

    Private Sub cmdZ_Click(sender As Object, e As EventArgs) Handles cmdZ.Click
        wahl = "z"
        wahl2 = "Z"
        raten()
        cmdZ.Enabled = False
    End Sub

    ''' <summary>
    ''' This button stands for a space in a word. wahl is the space that is searched for, and wahl2
    ''' "_" is what the box then shows, which raten also counts as solved.
    ''' </summary>
    Private Sub cmd0_Click(sender As Object, e As EventArgs) Handles cmd0.Click
        wahl = " "
        wahl2 = "_"
        raten()
        cmd0.Enabled = False
    End Sub

    ''' <summary>
    ''' Each key is forwarded only while its button is still enabled, so keys for letters already
    ''' guessed, or keys pressed after a round has ended, do nothing.
    ''' </summary>
    Public Sub frmHang_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Space
                If cmd0.Enabled = True Then cmd0_Click(sender, e)
            Case Keys.A
                If cmdA.Enabled = True Then cmdA_Click(sender, e)
            Case Keys.B
                If cmdB.Enabled = True Then cmdB_Click(sender, e)
            Case Keys.C
                If cmdC.Enabled = True Then cmdC_Click(sender, e)
            Case Keys.D
                If cmdD.Enabled = True Then cmdD_Click(sender, e)
            Case Keys.E
                If cmdE.Enabled = True Then cmdE_Click(sender, e)
            Case Keys.F
                If cmdF.Enabled = True Then cmdF_Click(sender, e)
            Case Keys.G
                If cmdG.Enabled = True Then cmdG_Click(sender, e)
            Case Keys.H
                If cmdH.Enabled = True Then cmdH_Click(sender, e)
            Case Keys.I
                If cmdI.Enabled = True Then cmdI_Click(sender, e)
            Case Keys.J
                If cmdJ.Enabled = True Then cmdJ_Click(sender, e)
            Case Keys.K
                If cmdK.Enabled = True Then cmdK_Click(sender, e)
            Case Keys.L
                If cmdL.Enabled = True Then cmdL_Click(sender, e)
            Case Keys.M
                If cmdM.Enabled = True Then cmdM_Click(sender, e)
            Case Keys.N
                If cmdN.Enabled = True Then cmdN_Click(sender, e)
            Case Keys.O
                If cmdO.Enabled = True Then cmdO_Click(sender, e)
            Case Keys.P
                If cmdP.Enabled = True Then cmdP_Click(sender, e)
            Case Keys.Q
                If cmdQ.Enabled = True Then cmdQ_Click(sender, e)
            Case Keys.R
                If cmdR.Enabled = True Then cmdR_Click(sender, e)
            Case Keys.S
                If cmdS.Enabled = True Then cmdS_Click(sender, e)
            Case Keys.T
                If cmdT.Enabled = True Then cmdT_Click(sender, e)
            Case Keys.U
                If cmdU.Enabled = True Then cmdU_Click(sender, e)
            Case Keys.V
                If cmdV.Enabled = True Then cmdV_Click(sender, e)
            Case Keys.W
                If cmdW.Enabled = True Then cmdW_Click(sender, e)
            Case Keys.X
                If cmdX.Enabled = True Then cmdX_Click(sender, e)
            Case Keys.Y
                If cmdY.Enabled = True Then cmdY_Click(sender, e)
            Case Keys.Z
                If cmdZ.Enabled = True Then cmdZ_Click(sender, e)
        End Select
        ' Focus is put back on gpb1 after every key, as neu also does at the start of a round.
        gpb1.Select()
    End Sub

    ''' <summary>
    ''' Buchstaben holds the characters of Wort, and index i belongs to the box lblWort i. anzahlF
    ''' counts misses in the current round. anzahlR is rebuilt on every hit. rnd is created once,
    ''' together with the form.
    ''' </summary>
    Dim Woerter() As Object
    Dim Wort As String
    Dim Buchstaben() As Char
    Dim fileReader As String
    Dim rnd As New Random
    Dim rw As Integer
    ''' <summary>
    ''' The guessed character reaches raten only through these two fields, so they must be set
    ''' before each call.
    ''' </summary>
    Dim wahl As Char
    Dim wahl2 As Char
    Dim anzahlF As Integer
    Dim anzahlR As Integer

    ''' <summary>
    ''' Returns Nothing, and no caller uses the result. A hit writes wahl2 into every matching box
    ''' and then counts all solved boxes from scratch, so letters revealed in earlier guesses are
    ''' counted too.
    ''' </summary>
    Function raten()
        If Wort.Contains(wahl) Or Wort.Contains(wahl2) Then
            For a = 0 To UBound(Buchstaben)
                ' For example, with the word "Baum" and the guess a, Buchstaben(1) is "a", so
                ' lblWort1 shows "A".
                If Buchstaben(a) = wahl Or Buchstaben(a) = wahl2 Then Me.Controls.Item("lblWort" & a).Text = wahl2
            Next
            anzahlR = 0
            For b = 0 To UBound(Buchstaben)
                ' A box counts as solved if it shows the uppercase of its own character, or "_"
                ' for a space. An unrevealed box holds two spaces, so it never matches either
                ' test.
                If Me.Controls.Item("lblWort" & b).Text = UCase(Buchstaben(b)) Or Me.Controls.Item("lblWort" & b).Text = "_" Then anzahlR = anzahlR + 1
            Next
            ' Every character of the word has a box, so a solved word has UBound + 1 matches.
            ' Example: "Baum" has UBound 3, and 4 solved boxes win.
            If anzahlR = UBound(Buchstaben) + 1 Then
                ' On a win the stored count of words guessed in a row goes up by one, all 27
                ' buttons are disabled, and the boxes show the word in its original case.
                My.Settings.richtigeWörter = My.Settings.richtigeWörter + 1
                lblrw.Text = My.Settings.richtigeWörter
                MsgBox("Glückwunsch! Du hast das Wort: " & Wort & " erraten.")
                For q = 0 To UBound(cmd)
                    gpb1.Controls.Item("cmd" & cmd(q)).Enabled = False
                Next
                For z = 0 To UBound(Buchstaben)
                    Me.Controls.Item("lblWort" & z).Text = Buchstaben(z)
                Next
            End If

        Else
            ' anzahlF is raised before the Select, so the first miss gives case 0 and shows pb0.
            ' For example, the third wrong guess makes anzahlF 3, selects case 2 and shows pb2.
            anzahlF = anzahlF + 1
            Select Case anzahlF - 1
                Case 0
                    pb0.Visible = True
                Case 1
                    pb1.Visible = True
                Case 2
                    pb2.Visible = True
                Case 3
                    pb3.Visible = True
                Case 4
                    pb4.Visible = True
                Case 5
                    pb5.Visible = True
                Case 6
                    pb6.Visible = True
                ' The eighth miss shows pb7 and ends the round as lost. The stored count is reset
                ' to 0, but lblrw keeps the old number until neu reads the setting again.
                Case 7
                    pb7.Visible = True
                    MsgBox("Du hast verloren.   Wort: " & Wort)
                    My.Settings.richtigeWörter = 0
                    For q = 0 To UBound(cmd)
                        gpb1.Controls.Item("cmd" & cmd(q)).Enabled = False
                    Next
                    For z = 0 To UBound(Buchstaben)
                        Me.Controls.Item("lblWort" & z).Text = Buchstaben(z)
                    Next
            End Select
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Resets the form in a fixed order. The controls and counters are reset first, then the file
    ''' is read, and then the word is chosen. The boxes for the word have to be cleared and hidden
    ''' before the new word turns on only as many boxes as it has characters.
    ''' </summary>
    Function neu()
        gpb1.Select()
        lblrw.Text = My.Settings.richtigeWörter
        BackColor = My.Settings.farbe
        anzahlF = 0
        anzahlR = 0
        For q = 0 To UBound(cmd)
            gpb1.Controls.Item("cmd" & cmd(q)).Enabled = True
        Next
        ' Any exception while hiding one of pb0 to pb8 is ignored, and the loop goes on with the
        ' next index.
        For i = 0 To 8
            Try
                Me.Controls.Item("pb" & i).Visible = False
            Catch

            End Try
        Next
        ' All fifteen boxes are hidden and emptied. This number matches the limit of 15 characters
        ' that is applied to the word list entries below.
        For k = 0 To 14
            Me.Controls.Item("lblWort" & k).Visible = False
            Me.Controls.Item("lblWort" & k).Text = ""
        Next
        ' If the file cannot be read, a message is shown and every letter button is disabled, so
        ' nothing can be guessed until another file is chosen.
        Try
            fileReader = My.Computer.FileSystem.ReadAllText(My.Settings.ofdfile)
        Catch

            MsgBox("Die Textdatei wurde gelöscht! Bitte wählen sie eine neue aus.")
            For q = 0 To UBound(cmd)
                gpb1.Controls.Item("cmd" & cmd(q)).Enabled = False
            Next

        End Try


        ' Carriage returns are dropped, so CRLF and LF files give the same entries. Entries longer
        ' than the 15 boxes are left out.
        Woerter = Array.FindAll(Split(Replace(fileReader, vbCr, ""), vbLf), Function(w) w.Length <= 15)
        ' The upper bound of Random.Next is exclusive. An empty last element, the part after a
        ' final line feed, is never picked; a last line without a line feed can be.
        ' Example: "Haus\r\nBaum\r\n" splits into 3 parts, and only index 0 or 1 is chosen.
        rw = rnd.Next(0, If(Woerter(UBound(Woerter)) = "", UBound(Woerter), UBound(Woerter) + 1))
        ' Buchstaben keeps the case used in the file. raten relies on this when it compares both
        ' cases and when it reveals the word at the end of a round.
        Wort = Woerter(rw)
        Buchstaben = Wort.ToCharArray
        For b = 0 To UBound(Buchstaben)

            Me.Controls.Item("lblWort" & b).Visible = True
            ' Only the boxes needed for this word are shown, each filled with two spaces. The
            ' solved count in raten therefore starts at zero for the new word.
            Me.Controls.Item("lblWort" & b).Text = "  "
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' These are the name suffixes of the 27 guess buttons in gpb1. "0" is the space button. raten
    ''' and neu use the list to enable or disable all buttons at once.
    ''' </summary>
    Private cmd() As String = {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "0"}

    Private Sub cmdneu_Click(sender As Object, e As EventArgs) Handles cmdneu.Click
        neu()
    End Sub

    ''' <summary>
    ''' The chosen path is kept in My.Settings. neu runs even if the dialog is cancelled, so a new
    ''' round starts with the previous file.
    ''' </summary>
    Private Sub WählenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WählenToolStripMenuItem.Click
        If ofd.ShowDialog() = DialogResult.OK Then
            My.Settings.ofdfile = ofd.FileName
        End If
        neu()
    End Sub

    ''' <summary>
    ''' The chosen color is applied at once and stored in My.Settings, and neu applies it again at
    ''' the start of each round.
    ''' </summary>
    Private Sub FarbenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FarbenToolStripMenuItem.Click
        If cd.ShowDialog() = DialogResult.OK Then
            My.Settings.farbe = cd.Color
            BackColor = My.Settings.farbe
        End If
    End Sub

    ''' <summary>
    ''' The form's default back color is stored in My.Settings as well, so the next round started by
    ''' neu keeps the reset color.
    ''' </summary>
    Private Sub FarbeZurücksetztenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FarbeZurücksetztenToolStripMenuItem.Click
        My.Settings.farbe = Me.DefaultBackColor
        BackColor = Me.DefaultBackColor
    End Sub
End Class
End Namespace
