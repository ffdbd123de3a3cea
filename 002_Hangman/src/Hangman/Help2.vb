Namespace Hangman
''' <summary>
''' Declares the Help2 class in the Hangman namespace, with no members.
''' </summary>
Public Class Help2

End Class
End Namespace
