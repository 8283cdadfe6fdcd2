' TODO skeleton
Public Class trn_kanji_paint
    Public Structure stKanji
        Dim c As String
        Dim onread As String
        Dim kunread As String
        Dim translation As String
        Dim stroke As String
    End Structure
    Public ml As MLClass
    Public oDict As DictKanji
    Public FileName As String = ""
    Public cnt_init As Integer = 10
    Public right_answ As Integer = 5
    Public wrong_answ As Integer = 6
    Public thr_est As Integer = 20
    Public cur_kanji As stKanji
    Public dw As New DataView
    Public flagSave As Boolean = False
    Public Function Init() As Boolean
        Return False
    End Function
    Public Function getWord() As String
        Return "-"
    End Function
    Public Sub SaveRes(ByVal ok As Boolean)
    End Sub
End Class
