Namespace Hangman
''' <summary>
''' Declares the Help1 class in the Hangman namespace, with no members.
''' </summary>
Public Class Help1

End Class
End Namespace
