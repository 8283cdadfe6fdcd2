Imports System.Text

''' <summary>
''' Kanji test over a round of up to cnt_init kanji whose on reading (est1), kun reading (est2) or
''' translation (est3) is not learned yet. Scores change in the round's copy until the round ends.
''' </summary>
Public Class trn_kanji
    Public Structure stKanji
        Dim kanji As String
        Dim onread As String
        Dim kunread As String
        Dim translation As String
    End Structure
    Public ml As MLClass
    Public oDict As DictKanji
    Public FileName As String = ""
    ' frmMem narrows the round to this score column.
    Public Est_column As String = ""
    Public cnt_init As Integer = 10
    Public err_thr As Integer = 25
    Public e_plus As Integer = 5
    Public e_minus As Integer = 6
    Public thr_est As Integer = 20
    ' cur_word moves past the kanji it gives, so the kanji in play is dw(cur_word - 1).
    Public cur_word As Integer = 0
    Public cur_kanji As stKanji
    Public dw As New DataView
    Public flagSave As Boolean = False
    Public cnt As Integer
    Private answers As Integer, wrong As Integer
    Private Shared rnd As New Random

    Public Function Init() As Boolean
        ' A part without expected text is never asked, so it does not keep the kanji in the pool.
        Dim f As String = Cond("est1", "onread") & " or " & Cond("est2", "kunread") & " or " & Cond("est3", "translation")
        If Est_column <> "" Then f = Est_column & " is null or " & Est_column & "<=" & thr_est
        oDict.SetFilter()
        cnt = NewRound(oDict.filtDt, f, cnt_init, dw)
        cur_word = 0 : answers = 0 : wrong = 0
        Return cnt > 0
    End Function

    Private Function Cond(ByVal est As String, ByVal fld As String) As String
        Return "((" & est & " is null or " & est & "<=" & thr_est & ") and " & fld & "<>'')"
    End Function

    Public Sub getWord()
        If cnt > 0 AndAlso cur_word >= cnt Then
            ' Round end: the scores are saved. Too many wrong answers repeat the same kanji,
            ' otherwise a new round leaves the learned ones out.
            SaveEst(dw.Table, oDict.ds.Tables(0), oDict.filtDt, oDict, FileName, "est1", "est2", "est3")
            flagSave = True
            If wrong * 100 > err_thr * answers Then
                Shuffle(dw)
                cur_word = 0 : answers = 0 : wrong = 0
            Else
                Init()
            End If
        End If
        If cnt <= 0 Then
            cur_kanji.kanji = "-"
            Exit Sub
        End If
        Dim r As DataRow = dw(cur_word).Row
        cur_kanji.kanji = r("kanji").ToString
        cur_kanji.onread = r("onread").ToString
        cur_kanji.kunread = r("kunread").ToString
        cur_kanji.translation = r("translation").ToString
        cur_word += 1
    End Sub

    ''' <summary>
    ''' Scores the kanji in play and returns the result page. One wrong part makes the answer wrong.
    ''' </summary>
    Public Function TestKanjiWB(ByVal onread As String, ByVal kunread As String, ByVal transl As String) As String
        Dim r As DataRow = dw(cur_word - 1).Row, sb As New StringBuilder
        Dim ok As Boolean = TestPart(ml, sb, r, "est1", ml.tOn, onread, cur_kanji.onread, e_plus, e_minus)
        ok = TestPart(ml, sb, r, "est2", ml.tKun, kunread, cur_kanji.kunread, e_plus, e_minus) And ok
        ok = TestPart(ml, sb, r, "est3", ml.tTransl, transl, cur_kanji.translation, e_plus, e_minus) And ok
        answers += 1
        If Not ok Then wrong += 1
        Return Page(ml, cur_kanji.kanji, sb)
    End Function

    ' Shared with the other trainers.

    ''' <summary>
    ''' Copies up to cnt rows of src that match filter into a new table that dw shows shuffled, and
    ''' returns their count.
    ''' </summary>
    Friend Shared Function NewRound(ByVal src As DataTable, ByVal filter As String, ByVal cnt As Integer, ByVal dw As DataView) As Integer
        Dim t As DataTable = src.Clone
        t.Columns.Add("rnd", GetType(Integer))
        For Each r As DataRow In src.Select(filter)
            If t.Rows.Count >= cnt Then Exit For
            t.ImportRow(r)
        Next
        dw.Table = t
        Shuffle(dw)
        Return t.Rows.Count
    End Function

    Friend Shared Sub Shuffle(ByVal dw As DataView)
        For Each r As DataRow In dw.Table.Rows
            r("rnd") = rnd.Next()
        Next
        dw.Sort = "rnd"
    End Sub

    ''' <summary>
    ''' Writes the round's score columns into the dictionary table and its filtered copy, then
    ''' saves the dictionary file.
    ''' </summary>
    Friend Shared Sub SaveEst(ByVal round As DataTable, ByVal t As DataTable, ByVal filt As DataTable, ByVal oDict As DictKanji, ByVal file As String, ByVal ParamArray cols() As String)
        For Each r As DataRow In round.Rows
            For Each c As String In cols
                t.Rows.Find(r("code"))(c) = r(c)
                filt.Rows.Find(r("code"))(c) = r(c)
            Next
        Next
        oDict.TableToXml(file)
    End Sub

    ''' <summary>
    ''' Checks one part of an answer, adds its result to sb and its score to r(est). A part with no
    ''' expected text is skipped. Both sides may list several items separated by commas; the answer
    ''' is right when something is typed and every typed item is one of the expected ones. Dots
    ''' (okurigana), outer spaces and case are ignored.
    ''' </summary>
    Friend Shared Function TestPart(ByVal ml As MLClass, ByVal sb As StringBuilder, ByVal r As DataRow, ByVal est As String, ByVal caption As String, ByVal typed As String, ByVal right As String, ByVal plus As Integer, ByVal minus As Integer) As Boolean
        If right.Trim = "" Then Return True
        Dim rs As New List(Of String), miss As New List(Of String), n As Integer = 0
        For Each s As String In right.Split(","c)
            rs.Add(Norm(s))
        Next
        For Each s As String In typed.Split(","c)
            If Norm(s) = "" Then Continue For
            n += 1
            If Not rs.Contains(Norm(s)) Then miss.Add(s.Trim)
        Next
        Dim ok As Boolean = n > 0 And miss.Count = 0
        r(est) = If(IsDBNull(r(est)), 0, r(est)) + If(ok, plus, -minus)
        sb.Append("<p><b>" & caption & ":</b> " & right & "<br><font color=")
        If ok Then
            sb.Append("green>" & ml.tRight)
        ElseIf n = 0 Then
            sb.Append("red>" & ml.tMiss & ": " & ml.tNotTyped)
        Else
            sb.Append("red>" & ml.tMiss & ": " & String.Join(", ", miss) & " - " & ml.tNotFound)
        End If
        sb.Append("</font></p>")
        Return ok
    End Function

    Private Shared Function Norm(ByVal s As String) As String
        Return s.Replace(".", "").Trim.ToLower
    End Function

    Friend Shared Function Page(ByVal ml As MLClass, ByVal item As String, ByVal sb As StringBuilder) As String
        Return "<html><body><h3>" & ml.tTitle & ": " & item & "</h3>" & sb.ToString & "</body></html>"
    End Function
End Class
