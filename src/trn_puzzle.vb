''' <summary>
''' Kanji puzzle: a round of up to cnt_init unlearned kanji whose kanji, readings and translation are
''' matched in the four columns of cont. Scores in est6 change only in the round's copy until
''' SaveDictEst writes them back.
''' </summary>
Public Class trn_puzzle
    Public ml As MLClass
    Public oDict As DictKanji
    Public cont As uc_pzl_cont
    Public cnt_init As Integer = 20
    Public right_answ As Integer = 5
    Public wrong_answ As Integer = 7
    Public thr_est As Integer = 15
    Public thr_alarm As Boolean
    ''' <summary>
    ''' The round, for the list of its kanji.
    ''' </summary>
    Public dw1 As New DataView

    Private dt As DataTable
    Private rnd As New Random

    ''' <summary>
    ''' Takes the first matches in filtDt order; returns False when no kanji has est6 null or at most
    ''' thr_est.
    ''' </summary>
    Public Function Init() As Boolean
        If trn_kanji.NewRound(oDict.filtDt, "est6 is null or est6<=" & thr_est, cnt_init, dw1) = 0 Then Return False
        dt = dw1.Table
        thr_alarm = False
        Return True
    End Function

    ''' <summary>
    ''' Fills the four columns of cont, each in its own random order. The code ties the items of one
    ''' kanji together.
    ''' </summary>
    Public Sub getList()
        AddColumn(cont.pzlKanji, "kanji")
        AddColumn(cont.pzlON, "onread")
        AddColumn(cont.pzlKUN, "kunread")
        AddColumn(cont.pzlTransl, "translation")
    End Sub

    Private Sub AddColumn(ByVal lst As uc_pzl_list, ByVal col As String)
        Dim i As Integer
        Dim rows() As DataRow = dt.Select()
        Dim keys(rows.Length - 1) As Integer

        For i = 0 To keys.Length - 1
            keys(i) = rnd.Next()
        Next
        Array.Sort(keys, rows)
        lst.clear()
        For i = 0 To rows.Length - 1
            lst.AddItem(rows(i).Item(col).ToString, rows(i).Item("code"))
        Next
    End Sub

    ''' <summary>
    ''' A null score counts as 0. A kanji above thr_est raises thr_alarm, so the round end rebuilds
    ''' the round without it.
    ''' </summary>
    Public Sub setEstim(ByVal code As Integer, ByVal ok As Boolean)
        Dim oRow As DataRow = dt.Rows.Find(code)
        Dim est As Integer = 0

        If Not oRow.Item("est6") Is DBNull.Value Then est = oRow.Item("est6")
        If ok Then
            est = est + right_answ
        Else
            est = est - wrong_answ
        End If
        oRow.Item("est6") = est
        If est > thr_est Then thr_alarm = True
    End Sub

    ''' <summary>
    ''' Writes the round's est6 to the dictionary, its filtered table and its file.
    ''' </summary>
    Public Sub SaveDictEst()
        trn_kanji.SaveEst(dt, oDict.ds.Tables(0), oDict.filtDt, oDict, oDict.filename, "est6")
    End Sub
End Class
