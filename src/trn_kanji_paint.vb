''' <summary>
''' Paint test over a round of up to cnt_init unlearned kanji copied from oDict: the user draws the
''' kanji asked and judges the drawing. Scores in est4 change only in this copy until the round ends.
''' </summary>
Public Class trn_kanji_paint
    Public Structure stKanji
        Dim kanji As String
        Dim onread As String
        Dim kunread As String
        Dim translation As String
        Dim stroke As String
    End Structure

    Public ml As MLClass
    Public oDict As DictKanji
    Public FileName As String = ""

    ''' <summary>
    ''' Each answer adds right_answ to est4 or subtracts wrong_answ. A kanji above thr_est counts as
    ''' learned and leaves the pool at the next Init.
    ''' </summary>
    Public cnt_init As Integer = 10
    Public right_answ As Integer = 5
    Public wrong_answ As Integer = 6
    Public thr_est As Integer = 20

    Public cur_kanji As stKanji
    Public dw As New DataView
    Public flagSave As Boolean = False

    Private cnt As Integer
    Private cur_word As Integer = 0
    Private thr_alarm As Boolean

    ''' <summary>
    ''' Returns False and sets cnt to 0 when no kanji has a null est4 or one of at most thr_est.
    ''' </summary>
    Public Function Init() As Boolean
        oDict.SetFilter()
        cnt = trn_kanji.NewRound(oDict.filtDt, "est4 is null or est4<=" & thr_est, cnt_init, dw)
        cur_word = 0
        thr_alarm = False
        Return cnt > 0
    End Function

    ''' <summary>
    ''' The question for the next kanji: its translation and readings, or "-" when nothing is left.
    ''' At the end of a round the scores are saved and the round is rebuilt (learned kanji leave)
    ''' or reshuffled.
    ''' </summary>
    Public Function getWord() As String
        If cnt <= 0 Then Return "-"

        If cur_word > cnt - 1 Then
            trn_kanji.SaveEst(dw.Table, oDict.ds.Tables(0), oDict.filtDt, oDict, FileName, "est4")
            flagSave = True
            If thr_alarm Then
                If Init() = False Then Return "-"
            Else
                trn_kanji.Shuffle(dw)
                cur_word = 0
            End If
        End If

        Dim r As DataRow = dw(cur_word).Row
        cur_kanji.kanji = r.Item("kanji").ToString
        cur_kanji.onread = r.Item("onread").ToString
        cur_kanji.kunread = r.Item("kunread").ToString
        cur_kanji.translation = r.Item("translation").ToString
        cur_kanji.stroke = r.Item("stroke").ToString
        cur_word = cur_word + 1

        Return cur_kanji.translation + vbCrLf + cur_kanji.onread + vbCrLf + cur_kanji.kunread
    End Function

    ''' <summary>
    ''' Scores the kanji getWord last returned; a null est4 counts as 0.
    ''' </summary>
    Public Sub SaveRes(ByVal ok As Boolean)
        Dim r As DataRow = dw(cur_word - 1).Row
        Dim est As Integer = 0

        If Not r.Item("est4") Is DBNull.Value Then est = r.Item("est4")
        If ok Then est = est + right_answ Else est = est - wrong_answ
        r.Item("est4") = est
        If est > thr_est Then thr_alarm = True
    End Sub
End Class
