' TODO skeleton
Public Class uc_kanji_full
    Inherits UserControl
    Public Property Kanji As String
    Public Property onread As String
    Public Property kunread As String
    Public Property Translation As String
    Public Property Description As String
    Public Property Stroke As String
End Class
