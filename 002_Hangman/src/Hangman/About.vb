Namespace Hangman
''' <summary>
''' Declares the About class in the Hangman namespace, with no members.
''' </summary>
Public Class About

End Class
End Namespace
