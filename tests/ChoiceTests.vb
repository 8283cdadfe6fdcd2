''' <summary>
''' Drives the multiple-choice exercise of the main window on a temporary copy of sample.mkt, and
''' checks which labels the Choice flags in app.ini show on the cards. The first test starts a round
''' of two words through trn_chs, marks the answer with Button14, and answers once right and once
''' wrong. It then reloads the file and compares est5 with right_answ and with the negated
''' wrong_answ. The second test writes every flag opposite to its default and restores the defaults
''' in Finally, so other tests read the same app.ini. Both tests are in the "main window"
''' collection, so xUnit does not run them in parallel with the other tests of that collection.
''' </summary>
<Collection("main window")>
Public Class ChoiceTests
    <Fact>
    Public Sub ChoosingCards_ShowsTheAnswerAndSavesEst5AtRoundEnd()
        Dim file As String = TestEnv.TempCopy("sample.mkt")
        Dim f As main = TestEnv.NewMain(file)
        f.TabControl1.SelectedTab = f.tpExChoice
        ' A round of two words, started as InitTrain does.
        f.trn_chs.cnt_init = 2
        f.trn_chs.Init()
        f.NextChoose()
        Dim cards() As uc_kanji_choice = {f.Uc_kanji_choice2, f.Uc_kanji_choice3, f.Uc_kanji_choice4, f.Uc_kanji_choice5, f.Uc_kanji_choice6}
        f.Button14.PerformClick()
        Assert.Equal(Drawing.Color.PaleGreen, cards(f.trn_chs.Answer).BackColor)

        ' The asked word is read before the click because the click moves the exercise on to the
        ' next word.
        Dim right As String = f.Uc_kanji_choice1.Kanji
        Dim card As uc_kanji_choice = cards(f.trn_chs.Answer)
        card.PerformClick()
        ' The next word clears the mark.
        Assert.NotEqual(Drawing.Color.PaleGreen, card.BackColor)
        Dim wrong As String = f.Uc_kanji_choice1.Kanji
        ' (Answer + 1) Mod 5 picks the card after the right one, wrapping 4 to 0, so this choice
        ' is wrong; as the second word of a two-word round it ends the round.
        cards((f.trn_chs.Answer + 1) Mod 5).PerformClick()

        Dim d As New DictKanji
        d.XmlToTable(file)
        Assert.Equal(f.trn_chs.right_answ, d.ds.Tables(0).Select("kanji='" & right & "'")(0)("est5"))
        Assert.Equal(-f.trn_chs.wrong_answ, d.ds.Tables(0).Select("kanji='" & wrong & "'")(0)("est5"))
        f.Close()
    End Sub

    <Fact>
    Public Sub SetVisible_FollowsTheQuestionAndAnswerFlags()
        TestEnv.FixBaseDirectory()
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        Dim keys() As String = {"q_onkun", "q_kanji", "q_transl", "a_onkun", "a_kanji", "a_transl"}
        Dim defs() As String = {"false", "true", "false", "true", "false", "true"}
        ' The asserts pair q (Num -1) with the q_ flags and a (Num 0) with the a_ flags.
        Dim q As New uc_kanji_choice With {.Num = -1}
        Dim a As New uc_kanji_choice With {.Num = 0}
        Dim fm As New Form
        fm.Controls.Add(q)
        fm.Controls.Add(a)
        fm.Show()
        ' Every flag the other way round from its default.
        For i As Integer = 0 To 5
            ini.WriteString("Choice", keys(i), If(defs(i) = "true", "false", "true"))
        Next
        Try
            q.SetVisible()
            a.SetVisible()
            Assert.True(q.lbOnRead.Visible And q.lbKunRead.Visible And q.lbTransl.Visible)
            Assert.False(q.lbKanji.Visible)
            Assert.True(a.lbKanji.Visible)
            Assert.False(a.lbOnRead.Visible Or a.lbKunRead.Visible Or a.lbTransl.Visible)
        Finally
            For i As Integer = 0 To 5
                ini.WriteString("Choice", keys(i), defs(i))
            Next
            fm.Close()
        End Try
    End Sub
End Class
