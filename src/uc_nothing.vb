' TODO skeleton
Public Class uc_nothing
    Inherits UserControl
    Public Property txt1 As String
    Public Property txt2 As String
End Class
