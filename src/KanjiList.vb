' TODO skeleton
Public Class KanjiList
    Inherits Form
    Public ml As MLClass
    Public oDict As DictKanji
End Class
