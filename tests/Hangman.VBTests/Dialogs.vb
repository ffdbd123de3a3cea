<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Answers the modal dialogs a form opens, as a user would, and keeps a message box's text or another dialog's caption.</summary>
Public Class Dialogs
	Private Shared Answered As New List(Of String)

	''' <summary>Runs the action; each dialog it opens is answered with its accept or OK button, a file
	''' dialog after typing the file name. Returns what each dialog said, in order.</summary>
	Public Shared Function Answer(ByVal action As Action, Optional ByVal fileName As String = Nothing) As List(Of String)
		Answered = New List(Of String)
		Dim Timer As New Timer With {.Interval = 100}
		AddHandler Timer.Tick, Sub()
								   For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
									   Dim Accept = If(Dialog.AcceptButton, Find(Of Button)(Dialog, Function(b) b.Text = "OK"))
									   If Dialog.Visible AndAlso Dialog.Modal AndAlso Accept IsNot Nothing Then
										   Dim Message = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
										   Answered.Add(If(Message Is Nothing, Dialog.Text, CStr(Message.GetValue(Dialog))))
										   Dim Box = Find(Of ComboBox)(Dialog, Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
										   If Box IsNot Nothing Then Box.Text = fileName
										   Accept.PerformClick()
									   End If
								   Next
							   End Sub
		Timer.Start()
		action()
		Timer.Dispose()
		Return Answered
	End Function

	Private Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal fits As Func(Of T, Boolean)) As T
		For Each Child As Control In parent.Controls
			If TypeOf Child Is T AndAlso fits(CType(Child, T)) Then Return CType(Child, T)
			Dim Found = Find(Of T)(Child, fits)
			If Found IsNot Nothing Then Return Found
		Next
		Return Nothing
	End Function
End Class
