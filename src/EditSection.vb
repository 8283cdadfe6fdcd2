' TODO skeleton
Public Class EditSection
    Inherits Form
    Public ml As MLClass
    Public Mode As String
    Public SectName As String
End Class
