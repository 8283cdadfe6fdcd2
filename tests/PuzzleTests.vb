''' <summary>
''' Drives the kanji puzzle, where a set is one item picked in each of four columns (kanji, on
''' reading, kun reading, translation) and every item carries its kanji's code. MatchSet picks a set
''' through Pick and Items, and FileEst6 rereads the saved dictionary to check est6 scores on disk.
''' The tests check four things. A right set is hidden in every column and scores +right_answ, while
''' a mismatched set stays visible and scores -wrong_answ. getList fills each column once per
''' unlearned kanji. After each round, learned kanji drop out until only the placeholder control is
''' left.
''' </summary>
<Collection("main window")>
Public Class PuzzleTests
    ''' <summary>
    ''' Selects the items of the kanji with this code, the on reading of onCode's kanji.
    ''' </summary>
    Private Sub MatchSet(ByVal c As uc_pzl_cont, ByVal code As Integer, Optional ByVal onCode As Integer = 0)
        Pick(c.pzlKanji, code)
        Pick(c.pzlON, If(onCode = 0, code, onCode))
        Pick(c.pzlKUN, code)
        Pick(c.pzlTransl, code)
    End Sub

    Private Sub Pick(ByVal l As uc_pzl_list, ByVal code As Integer)
        ' setActiveItem takes the item's position within its column, so the first item with the
        ' code is looked up by Code first.
        l.setActiveItem(Items(l, code)(0).Index)
    End Sub

    Private Function Items(ByVal l As uc_pzl_list, ByVal code As Integer) As List(Of uc_pzl_item)
        Return l.FlowLayoutPanel1.Controls.Cast(Of uc_pzl_item).Where(Function(i) i.Code = code).ToList
    End Function

    Private Function FileEst6(ByVal file As String, ByVal code As Integer) As Object
        Dim d As New DictKanji
        d.XmlToTable(file)
        ' Rows.Find needs the table's primary key, so the code column must serve as that key.
        Return d.ds.Tables(0).Rows.Find(code)("est6")
    End Function

    <Fact>
    Public Sub MatchingSets_HidesARightSetAndScoresEst6()
        Dim f As main = TestEnv.NewMain(TestEnv.TempCopy("sample.mkt"))
        f.TabControl1.SelectedTab = f.tpKanjiPzl
        Dim c As uc_pzl_cont = f.Uc_pzl_cont1
        Dim lists() As uc_pzl_list = {c.pzlKanji, c.pzlON, c.pzlKUN, c.pzlTransl}
        MatchSet(c, 1)
        MatchSet(c, 2, 3)
        Assert.Equal(c.trn.right_answ, c.trn.dw1.Table.Rows.Find(1)("est6"))
        Assert.Equal(-c.trn.wrong_answ, c.trn.dw1.Table.Rows.Find(2)("est6"))
        For Each l As uc_pzl_list In lists
            Assert.False(Items(l, 1)(0).Visible)
            Assert.True(Items(l, 2)(0).Visible)
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub GetList_AddsEachUnlearnedKanjiToEveryColumnUnderItsCode()
        TestEnv.FixBaseDirectory()
        Dim d As New DictKanji
        d.XmlToTable(TestEnv.TempCopy("sample.mkt"))
        d.SetFilter()
        Dim c As New uc_pzl_cont
        c.trn.oDict = d
        c.trn.cont = c
        c.trn.cnt_init = 3
        ' Lifts kanji 1 above thr_est, so getList must leave it out of all three columns of three
        ' items.
        d.filtDt.Rows.Find(1)("est6") = c.trn.thr_est + 1
        Assert.True(c.trn.Init())
        c.trn.getList()
        Dim lists() As uc_pzl_list = {c.pzlKanji, c.pzlON, c.pzlKUN, c.pzlTransl}
        Dim cols() As String = {"kanji", "onread", "kunread", "translation"}
        For Each itm As uc_pzl_item In c.pzlKanji.FlowLayoutPanel1.Controls
            Assert.NotEqual(1, itm.Code)
            For i As Integer = 0 To 3
                Assert.Equal(3, lists(i).FlowLayoutPanel1.Controls.Count)
                Assert.Equal(d.ds.Tables(0).Rows.Find(itm.Code)(cols(i)), Items(lists(i), itm.Code).Single.Caption)
            Next
        Next
    End Sub

    <Fact>
    Public Sub RoundEnd_SavesEst6DropsLearnedKanjiAndEndsWithThePlaceholder()
        Dim file As String = TestEnv.TempCopy("sample.mkt")
        ' Only 日 (one right answer short of learned) and 月 are left to train.
        Dim d As New DictKanji
        d.XmlToTable(file)
        For Each r As DataRow In d.ds.Tables(0).Rows
            If r("code") <> 2 Then r("est6") = If(r("code") = 1, 14, 20)
        Next
        d.TableToXml(file)
        Dim f As main = TestEnv.NewMain(file)
        Dim c As uc_pzl_cont = f.Uc_pzl_cont1
        MatchSet(c, 1)
        MatchSet(c, 2)
        ' The round of two sets has ended and been saved: 14 + 5 = 19, and 日 is gone from the next
        ' round.
        Assert.Equal(19, FileEst6(file, 1))
        Assert.Equal(2, CType(c.pzlKanji.FlowLayoutPanel1.Controls.Item(0), uc_pzl_item).Code)
        Assert.Equal(1, c.pzlKanji.FlowLayoutPanel1.Controls.Count)
        MatchSet(c, 2)
        ' Kanji 2 gains 5 per round from an empty score; the fourth round brings it to 20 like the
        ' rest, leaving nothing to train.
        Assert.Equal(10, FileEst6(file, 2))
        Assert.Null(f.tpKanjiPzl.Controls("WordNothingPuzzle"))
        MatchSet(c, 2)
        MatchSet(c, 2)
        Assert.NotNull(f.tpKanjiPzl.Controls("WordNothingPuzzle"))
        Assert.Equal(20, FileEst6(file, 2))
        f.Close()
    End Sub
End Class
