' TODO skeleton
Public Class uc_kanji_word
    Inherits UserControl
    Public Property Kanji As String
    Public Property kana As String
    Public Property translation As String
End Class
