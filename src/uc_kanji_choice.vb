' TODO skeleton
Public Class uc_kanji_choice
    Inherits UserControl
    Public Property ONRead As String
    Public Property KUNRead As String
    Public Property Kanji As String
    Public Property Translation As String
    Public Property Num As Integer
    Public Sub SetVisible()
    End Sub
    Public Sub ShowAnswer()
    End Sub
End Class
