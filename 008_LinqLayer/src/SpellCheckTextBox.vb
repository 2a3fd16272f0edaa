''' <summary>
''' A RichTextBox that carries the SpellCheck switch the forms set.
''' </summary>
Public Class SpellCheckTextBox
    Inherits RichTextBox

    Public Property SpellCheck As Boolean
End Class
