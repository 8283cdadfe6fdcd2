' TODO skeleton
Public Class trn_kanji_word
    Public Structure stWord
        Dim d As String
        Dim kana As String
        Dim translation As String
    End Structure
    Public ml As MLClass
    Public oDict As DictKanji
    Public FileName As String = ""
    Public cnt_init As Integer = 20
    Public right_answ As Integer = 5
    Public wrong_answ As Integer = 6
    Public thr_est As Integer = 20
    Public cur_word As Integer = 0
    Public cur_kanji As stWord
    Public dw As New DataView
    Public flagSave As Boolean = False
    Public Function Init() As Boolean
        Return False
    End Function
    Public Sub getWord()
        cur_kanji.d = "-"
    End Sub
    Public Function TestWordWB(ByVal kana As String, ByVal transl As String) As String
        Return ""
    End Function
End Class
