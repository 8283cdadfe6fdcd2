Imports System.Text

''' <summary>
''' Word test over a round of up to cnt_init words whose kana (est1) or translation (est2) is not
''' learned yet. The round's scores are saved when it ends, and the next round leaves learned words
''' out.
''' </summary>
Public Class trn_kanji_word
    Public Structure stWord
        Dim kanji As String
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
    ' The word in play is dw(cur_word - 1).
    Public cur_word As Integer = 0
    Public cur_kanji As stWord
    Public dw As New DataView
    Public flagSave As Boolean = False
    Public cnt As Integer

    Public Function Init() As Boolean
        oDict.SetFilter()
        cnt = trn_kanji.NewRound(oDict.filtDt_wrd, "((est1 is null or est1<=" & thr_est & ") and kana<>'') or ((est2 is null or est2<=" & thr_est & ") and translation<>'')", cnt_init, dw)
        cur_word = 0
        Return cnt > 0
    End Function

    Public Sub getWord()
        If cnt > 0 AndAlso cur_word >= cnt Then
            trn_kanji.SaveEst(dw.Table, oDict.ds.Tables(1), oDict.filtDt_wrd, oDict, FileName, "est1", "est2")
            flagSave = True
            Init()
        End If
        If cnt <= 0 Then
            cur_kanji.kanji = "-"
            Exit Sub
        End If
        Dim r As DataRow = dw(cur_word).Row
        cur_kanji.kanji = r("kanji").ToString
        cur_kanji.kana = r("kana").ToString
        cur_kanji.translation = r("translation").ToString
        cur_word += 1
    End Sub

    Public Function TestWordWB(ByVal kana As String, ByVal transl As String) As String
        Dim r As DataRow = dw(cur_word - 1).Row, sb As New StringBuilder
        trn_kanji.TestPart(ml, sb, r, "est1", ml.tKana, kana, cur_kanji.kana, right_answ, wrong_answ)
        trn_kanji.TestPart(ml, sb, r, "est2", ml.tTransl, transl, cur_kanji.translation, right_answ, wrong_answ)
        Return trn_kanji.Page(ml, cur_kanji.kanji, sb)
    End Function
End Class
