' TODO skeleton
Public Class ListKanji
    Inherits Form
    Public oDict As DictKanji
    Public ml As MLClass
    Public dw As DataView
End Class
