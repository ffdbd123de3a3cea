''' <summary>Answers the next modal dialog a form opens, as a user would, and keeps its caption.</summary>
Public Class Dialogs
	Private Shared Answered As New List(Of String)

	''' <summary>Runs the action; each dialog it opens is answered with its accept button, a file
	''' dialog after typing the file name. Returns the captions of the dialogs, in order.</summary>
	Public Shared Function Answer(ByVal action As Action, Optional ByVal fileName As String = Nothing) As List(Of String)
		Answered = New List(Of String)
		Dim Timer As New Timer With {.Interval = 100}
		AddHandler Timer.Tick, Sub()
								   For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
									   If Dialog.Modal AndAlso Dialog.AcceptButton IsNot Nothing Then
										   Answered.Add(Dialog.Text)
										   Dim Box = FindCombo(Dialog)
										   If Box IsNot Nothing Then Box.Text = fileName
										   Dialog.AcceptButton.PerformClick()
									   End If
								   Next
							   End Sub
		Timer.Start()
		action()
		Timer.Dispose()
		Return Answered
	End Function

	Private Shared Function FindCombo(ByVal parent As Control) As ComboBox
		For Each Child As Control In parent.Controls
			If TypeOf Child Is ComboBox AndAlso CType(Child, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then Return CType(Child, ComboBox)
			Dim Found = FindCombo(Child)
			If Found IsNot Nothing Then Return Found
		Next
		Return Nothing
	End Function
End Class
