' TODO skeleton
Public Class WordList
    Inherits Form
    Public ml As MLClass
    Public oDict As DictKanji
    Public SetKanji As String
End Class
