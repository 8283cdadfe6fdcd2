' TODO skeleton
Public Class fExport
    Inherits Form
    Public ml As MLClass
End Class
