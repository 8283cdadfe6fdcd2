' TODO skeleton
Public Class trn_kanji
    Public Structure stKanji
        Dim a As String
        Dim onread As String
        Dim kunread As String
        Dim translation As String
    End Structure
    Public ml As MLClass
    Public oDict As DictKanji
    Public FileName As String = ""
    Public Est_column As String = ""
    Public cnt_init As Integer = 10
    Public err_thr As Integer = 25
    Public e_plus As Integer = 5
    Public e_minus As Integer = 6
    Public thr_est As Integer = 20
    Public cur_word As Integer = 0
    Public cur_kanji As stKanji
    Public dw As New DataView
    Public flagSave As Boolean = False
    Public Function Init() As Boolean
        Return False
    End Function
    Public Sub getWord()
        cur_kanji.a = "-"
    End Sub
    Public Function TestKanjiWB(ByVal onread As String, ByVal kunread As String, ByVal transl As String) As String
        Return ""
    End Function
End Class
