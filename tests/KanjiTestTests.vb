''' <summary>
''' Exercises the kanji test: typing the readings and translation of each asked kanji, scoring them
''' in est1 to est3, showing the hint, listing the round in ListKanji, and repeating or ending
''' rounds. The two NewTrn helpers build a trn_kanji over a dictionary, with a temp file to save
''' into and an MLClass whose words R, M, NF and NT appear in the HTML that TestKanjiWB returns, so
''' the tests can search for them. Answer types the current kanji's own readings with either its
''' translation or a wrong one, then moves on with getWord.
''' </summary>
<Collection("main window")>
Public Class KanjiTestTests
    <Fact>
    Public Sub KanjiTest_ScoresAnswersShowsHintAndSavesAtRoundEnd()
        Dim file As String = TestEnv.TempCopy("sample.mkt")
        Dim f As main = TestEnv.NewMain(file)
        f.TabControl1.SelectedTab = f.tpExKanji
        ' The first kanji asked is the one whose translation is answered wrong below.
        Dim missed As String = f.Label2.Text
        ' The sample's 8 kanji are one round; the first gets a wrong translation.
        For i As Integer = 1 To 8
            Dim k As String = f.Label2.Text
            Dim r As DataRow = f.oDict.ds.Tables(0).Select("kanji='" & k & "'")(0)
            ' Only the first item of each comma list is typed, and that still scores est1 and est2
            ' as right.
            f.TextKana1.Text = r("onread").ToString.Split(","c)(0)
            f.TextKana2.Text = r("kunread").ToString.Split(","c)(0)
            f.TextBox2.Text = If(i = 1, "x", r("translation").ToString)
            f.btnExKanjiCheck.PerformClick()
            ' After each check, hint1 shows the kanji just checked.
            Assert.Equal(k, f.hint1.Kanji)
        Next
        Dim d As New DictKanji
        d.XmlToTable(file)
        For Each r As DataRow In d.ds.Tables(0).Rows
            Assert.Equal(5, r("est1"))
            Assert.Equal(5, r("est2"))
            Assert.Equal(If(r("kanji") = missed, -6, 5), r("est3"))
        Next
        ' The main grid shows the same -6 that was saved.
        Assert.Equal(-6, f.dg.Rows.Cast(Of DataGridViewRow).First(Function(x) x.Cells("kanji").Value = missed).Cells("est3").Value)
    End Sub

    <Fact>
    Public Sub ListKanji_ShowsTheRound()
        TestEnv.FixBaseDirectory()
        Dim d As New DictKanji
        d.XmlToTable(TestEnv.TempCopy("sample.mkt"))
        d.fontname = "MS Mincho"
        Dim t As trn_kanji = NewTrn(d)
        t.cnt_init = 3
        ' cnt_init 3 makes a round of three kanji, and ListKanji lists that round through dw, not
        ' the whole dictionary.
        t.Init()
        Dim l As New ListKanji
        l.oDict = d : l.dw = t.dw
        l.ml = New MLClass With {.langfile = "english.xml"}
        l.ml.LoadLang()
        l.Show()
        Assert.Equal(3, l.dg.Rows.Count)
        Assert.Equal("Kun reading", l.dg.Columns("kunread").HeaderText)
        Assert.Equal(t.dw(0)("kanji"), l.dg.Rows(0).Cells("kanji").Value)
        l.Close()
    End Sub

    ''' <summary>
    ''' Does not call Init, so a caller can set thr_est and e_plus first, as the round-end test
    ''' does.
    ''' </summary>
    Private Function NewTrn(ByVal d As DictKanji, ByVal ParamArray rows()() As String) As trn_kanji
        Dim t As New trn_kanji
        t.oDict = d
        For Each r As String() In rows
            d.ds.Tables(0).Rows.Add(Nothing, r(0), r(1), r(2), r(3))
        Next
        ' GetTempFileName creates the file the round end saves into; the round-end test reads it
        ' back.
        t.FileName = Path.GetTempFileName()
        t.ml = New MLClass With {.tRight = "R", .tMiss = "M", .tNotFound = "NF", .tNotTyped = "NT"}
        Return t
    End Function

    ''' <summary>
    ''' Builds a dictionary from the given rows, starts the round and asks the first kanji.
    ''' </summary>
    Private Function NewTrn(ByVal ParamArray rows()() As String) As trn_kanji
        Dim d As New DictKanji
        d.CreateTable()
        Dim t As trn_kanji = NewTrn(d, rows)
        t.Init()
        t.getWord()
        Return t
    End Function

    <Fact>
    Public Sub Check_AcceptsListedItemsAndIgnoresOkuriganaDots()
        Dim t As trn_kanji = NewTrn({"食", "ショク, ジキ", "た.べる, く.う", "eat, food"})
        ' ジキ is one of the listed on readings, たべる matches た.べる without its dot, and "Food, eat"
        ' matches "eat, food" in another order and case, so all three parts are marked right.
        Dim html As String = t.TestKanjiWB("ジキ", "たべる", "Food, eat")
        Assert.Equal(3, html.Split({"green>R"}, StringSplitOptions.None).Length - 1)
        html = t.TestKanjiWB("ショク, x", "くう", "eat")
        Assert.Contains("M: x - NF", html)
        ' Starting from null, a right part scores 5 and a wrong one -6: est1 goes 5 then -1, and
        ' est2 and est3 go 5 then 10.
        Assert.Equal({-1, 10, 10}, {t.dw(0)("est1"), t.dw(0)("est2"), t.dw(0)("est3")})
    End Sub

    <Fact>
    Public Sub Check_EmptyAnswerIsNotTypedAndEmptyPartIsNotScored()
        Dim t As trn_kanji = NewTrn({"何", "カ", "", "what"})
        ' An empty on answer counts as not typed and wrong, while the empty kun reading of 何 is
        ' not scored, so est2 stays null.
        Dim html As String = t.TestKanjiWB("", "", "what")
        Assert.Contains("M: NT", html)
        Assert.Equal(-6, t.dw(0)("est1"))
        Assert.True(IsDBNull(t.dw(0)("est2")))
        Assert.Equal(5, t.dw(0)("est3"))
    End Sub

    Private Sub Answer(ByVal t As trn_kanji, ByVal ok As Boolean)
        t.TestKanjiWB(t.cur_kanji.onread, t.cur_kanji.kunread, If(ok, t.cur_kanji.translation, "x"))
        t.getWord()
    End Sub

    <Fact>
    Public Sub RoundEnd_RepeatsRoundAboveErrThrElseLearnedKanjiLeave()
        Dim d As New DictKanji
        d.CreateTable()
        Dim t As trn_kanji = NewTrn(d, {"日", "ニチ", "ひ", "sun"}, {"月", "ゲツ", "つき", "moon"})
        ' The thresholds are set before Init so that they apply to this round.
        t.thr_est = 5 : t.e_plus = 10
        t.Init()
        t.getWord()
        Dim first As String = t.cur_kanji.kanji
        Answer(t, True)
        Dim second As String = t.cur_kanji.kanji
        Answer(t, False)
        ' 50% wrong is above err_thr 25: the same two kanji again, the learned one too.
        Assert.Equal(2, t.dw.Count)
        Dim saved As New DictKanji
        saved.XmlToTable(t.FileName)
        ' The miss is already saved when the first round ends, before the repeat starts.
        Assert.Equal(-6, saved.ds.Tables(0).Select("kanji='" & second & "'")(0)("est3"))
        Answer(t, True)
        Answer(t, True)
        ' After a repeat with no mistakes, only the kanji that was missed is left to ask.
        Assert.Equal(1, t.dw.Count)
        Assert.Equal(second, t.cur_kanji.kanji)
        Answer(t, True)
        ' "-" marks that no kanji is left to ask.
        Assert.Equal("-", t.cur_kanji.kanji)
    End Sub
End Class
