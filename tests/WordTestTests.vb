''' <summary>
''' Checks the word test, where each word is answered with its kana and its translation. The traced
''' numbers show est1 scoring the kana and est2 the translation, +5 for right and -6 for wrong, from
''' an empty start.
''' </summary>
<Collection("main window")>
Public Class WordTestTests
    <Fact>
    Public Sub WordTest_ScoresAnswersShowsHintAndSavesAtRoundEnd()
        Dim file As String = TestEnv.TempCopy("sample.mkt")
        Dim f As main = TestEnv.NewMain(file)
        f.TabControl1.SelectedTab = f.tpWords
        f.TabControl2.SelectedTab = f.tpExWord
        Dim missed As String = f.lbExWordKanji.Text
        ' The sample's 6 words are one round; the first gets no translation.
        For i As Integer = 1 To 6
            Dim w As String = f.lbExWordKanji.Text
            Dim r As DataRow = f.oDict.ds.Tables(1).Select("kanji='" & w & "'")(0)
            f.TextKana3.Text = r("kana")
            ' Only the first word gets an empty translation, which is why only it ends at -6 in
            ' est2.
            f.TextBox6.Text = If(i = 1, "", r("translation").ToString)
            f.btnExWordCheck.PerformClick()
            Assert.Equal(w, f.hint3.Kanji)
        Next
        Dim d As New DictKanji
        d.XmlToTable(file)
        For Each r As DataRow In d.ds.Tables(1).Rows
            Assert.Equal(5, r("est1"))
            Assert.Equal(If(r("kanji") = missed, -6, 5), r("est2"))
        Next
    End Sub

    <Fact>
    Public Sub RoundEnd_LearnedWordLeaves()
        Dim t As New trn_kanji_word
        t.oDict = New DictKanji
        t.oDict.CreateTable()
        ' An in-memory dictionary of one kanji and two words, with right answers worth 10 and a
        ' threshold of 5.
        t.oDict.ds.Tables(0).Rows.Add(Nothing, "日")
        t.oDict.ds.Tables(1).Rows.Add(Nothing, "日本", "にほん", "Japan", 1)
        t.oDict.ds.Tables(1).Rows.Add(Nothing, "日曜日", "にちようび", "Sunday", 1)
        t.FileName = Path.GetTempFileName()
        t.ml = New MLClass
        t.thr_est = 5 : t.right_answ = 10
        t.Init()
        t.getWord()
        Dim learned As String = t.cur_kanji.kanji
        t.TestWordWB(t.cur_kanji.kana, t.cur_kanji.translation)
        t.getWord()
        Dim other As String = t.cur_kanji.kanji
        t.TestWordWB("x", t.cur_kanji.translation)
        t.getWord()
        ' In the next round only the wrongly answered word is left, and the learned word was saved
        ' with its 10.
        Assert.Equal(1, t.dw.Count)
        Assert.Equal(other, t.cur_kanji.kanji)
        Dim saved As New DictKanji
        saved.XmlToTable(t.FileName)
        Assert.Equal(10, saved.ds.Tables(1).Select("kanji='" & learned & "'")(0)("est1"))
    End Sub
End Class
