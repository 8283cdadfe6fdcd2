' TODO skeleton
Public Class AboutDict
    Inherits Form
    Public ml As MLClass
    Public Property Author As String
    Public Property TranslLang As String
    Public Property Version As String
    Public Property Description As String
    Public Property KanjiCnt As String
    Public Property WordCnt As String
    Public Property Path As String
End Class
