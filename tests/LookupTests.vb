Imports System.Reflection

''' <summary>
''' The editor's lookups: KanjiList (kanjidic2.xml) fills Form1, WordList (JMDict) fills kanji_word.
''' They are modal dialogs: OnDialog acts on one from a timer once it shows.
''' </summary>
<Collection("kanjidic2")>
Public Class LookupTests
    Friend Shared Function NewMl() As MLClass
        ' FixBaseDirectory comes before the language file is loaded.
        TestEnv.FixBaseDirectory()
        Dim ml As New MLClass
        ml.langfile = "english.xml"
        ml.LoadLang()
        Return ml
    End Function

    ' Copies a test file next to the program, where the lookups read it.
    Friend Shared Function Place(ByVal name As String) As String
        TestEnv.FixBaseDirectory()
        Dim f As String = AppDomain.CurrentDomain.BaseDirectory + name
        ' Overwrite is true, so a copy left by an earlier test does not make File.Copy throw.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name), f, True)
        Return f
    End Function

    ''' <summary>
    ''' Polls every 50 ms; the first visible form of type T stops the timer and gets act through
    ''' BeginInvoke, which queues the call so it runs inside the dialog's modal loop after the tick
    ''' returns. Each call handles one dialog, so a nested dialog needs its own OnDialog, set up
    ''' before the click that opens it.
    ''' </summary>
    Private Shared Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each o As Form In Application.OpenForms
                                    If TypeOf o Is T AndAlso o.Visible Then
                                        tm.Stop()
                                        o.BeginInvoke(act, o)
                                        Return
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    ' What a user's double click raises.
    Private Shared Sub DoubleClick(ByVal c As Control, ByVal e As EventArgs)
        ' Both handlers are protected, so reflection calls the one that a grid or another control
        ' raises; e has to fit it, DataGridViewCellEventArgs for a grid.
        c.GetType().GetMethod(If(TypeOf c Is DataGridView, "OnCellDoubleClick", "OnDoubleClick"), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>
    ''' Returns an editor with a new empty dictionary and a freshly added row, ready for a lookup to
    ''' fill.
    ''' </summary>
    Private Shared Function NewEditor() As Form1
        Dim f As New Form1
        f.ml = NewMl()
        f.Show()
        f.tsbNew.PerformClick()
        f.tsbAdd.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Joins the kanji of the result entries in panel order with |, so that a whole list can be
    ''' compared as one string.
    ''' </summary>
    Private Shared Function Items(ByVal l As WordList) As String
        Return String.Join("|", l.pnl.Controls.Cast(Of uc_word_list).Select(Function(i) i.Kanji))
    End Function

    <Fact>
    Public Sub KanjiList_ChosenRowFillsTheEditor()
        Dim k As String = Place("kanjidic2.xml")
        Try
            Dim f As Form1 = NewEditor()
            ' The handler is queued before Button3 opens KanjiList; double-clicking row 2 picks 語.
            OnDialog(Of KanjiList)(Sub(l)
                                       l.dg.CurrentCell = l.dg.Rows(2).Cells(0)
                                       DoubleClick(l.dg, New DataGridViewCellEventArgs(0, 2))
                                   End Sub)
            f.Button3.PerformClick()
            Assert.Equal("語", f.KanjiText)
            Assert.Equal("ゴ", f.onreadText)
            Assert.Equal("かたる, かたらう", f.kunreadText)
            Assert.Equal("word, language", f.TranslationText)
            f.Close()
        Finally
            File.Delete(k)
        End Try
    End Sub

    <Fact>
    Public Sub KanjiList_SearchesAllColumnsAndTakesTheMeaningOfTheCurrentColumn()
        Dim k As String = Place("kanjidic2.xml")
        Try
            Dim f As New Form1
            Dim l As New KanjiList
            l.ml = NewMl()
            l.Show(f)
            ' All six kanji of the test file are listed before any search.
            Assert.Equal(6, l.dg.RowCount)
            ' Each search, whether by on or kun reading, a meaning in several languages, or the
            ' kanji itself, finds just 月.
            For Each s As String In New String() {"ゲツ", "つき", "lune", "mês", "月"}
                l.TextBox1.Text = s
                Assert.Equal(1, l.dg.RowCount)
            Next
            ' Quote, bracket, star and percent are taken as plain text and find nothing, without
            ' raising an error.
            l.TextBox1.Text = "'[*%"
            Assert.Equal(0, l.dg.RowCount)
            l.TextBox1.Text = "lune"
            ' The translation put in the editor comes from the current cell's column, so
            ' meaning_fr gives the French text.
            l.dg.CurrentCell = l.dg.Rows(0).Cells("meaning_fr")
            l.btnOk.PerformClick()
            Assert.Equal("月", f.KanjiText)
            Assert.Equal("mois, lune", f.TranslationText)
            Assert.False(l.Visible)
        Finally
            File.Delete(k)
        End Try
    End Sub

    <Fact>
    Public Sub WordList_ChosenEntryFillsTheWordsDialog()
        Dim j As String = Place("JMDict")
        Try
            Dim f As Form1 = NewEditor()
            ' Storing 日 and making its row current sets the kanji that the words dialog and the
            ' search work on.
            f.KanjiText = "日"
            f.Button5.PerformClick()
            f.dg.CurrentCell = f.dg.Rows(0).Cells("kanji")
            Dim shown As String = "", w2 As kanji_word = Nothing
            OnDialog(Of kanji_word)(Sub(w)
                                        w.tsbAdd.PerformClick()
                                        ' Registered inside the kanji_word handler, before Button2
                                        ' opens WordList from that dialog.
                                        OnDialog(Of WordList)(Sub(l)
                                                                  shown = Items(l)
                                                                  ' Double-clicking TextBox3 of the first entry picks
                                                                  ' 日本.
                                                                  DoubleClick(CType(l.pnl.Controls(0), uc_word_list).TextBox3, EventArgs.Empty)
                                                              End Sub)
                                        ' Button2 returns once WordList has closed with the
                                        ' choice, and Button1 then stores the word as the window's
                                        ' one row.
                                        w.Button2.PerformClick()
                                        w.Button1.PerformClick()
                                        w2 = w
                                        w.Close()
                                    End Sub)
            f.Button6.PerformClick()
            ' Only words containing 日 are listed, in this order.
            Assert.Equal("日本|毎日|日曜日", shown)
            Assert.Equal("日本", w2.KanjiText)
            Assert.Equal("にほん, にっぽん", w2.KanaText)
            Assert.Equal("Japan", w2.TranslationText)
            Assert.Equal(1, w2.dg.RowCount)
            f.Close()
        Finally
            File.Delete(j)
        End Try
    End Sub

    <Fact>
    Public Sub WordList_FilterChoosesTheSearchedFieldAndTheRussianLineGivesRussian()
        Dim j As String = Place("JMDict")
        Try
            Dim w As New kanji_word
            Dim l As New WordList
            l.ml = NewMl()
            l.oDict = New DictKanji
            l.oDict.fontname = "MS Mincho"
            l.SetKanji = "日"
            l.Show(w)
            ' With the default filter, "day" finds 毎日 and 日曜日.
            l.TextBox1.Text = "day"
            Assert.Equal("毎日|日曜日", Items(l))
            ' Each cbFilter index searches a different field: "day" is found with 3 but not 1, and
            ' にち is found with 2 but not 3.
            l.cbFilter.SelectedIndex = 1
            Assert.Equal("", Items(l))
            l.cbFilter.SelectedIndex = 3
            Assert.Equal("毎日|日曜日", Items(l))
            l.TextBox1.Text = "にち"
            Assert.Equal("", Items(l))
            l.cbFilter.SelectedIndex = 2
            Assert.Equal("毎日|日曜日", Items(l))
            ' Index 4 finds 日本 by the Russian text, and choosing it puts the Russian translation
            ' into kanji_word.
            l.cbFilter.SelectedIndex = 4
            l.TextBox1.Text = "Япония"
            Assert.Equal("日本", Items(l))
            ' Double-clicking TextBox4 of the entry chooses it, as on TextBox3 above.
            DoubleClick(CType(l.pnl.Controls(0), uc_word_list).TextBox4, EventArgs.Empty)
            Assert.Equal("日本", w.KanjiText)
            Assert.Equal("Япония", w.TranslationText)
        Finally
            File.Delete(j)
        End Try
    End Sub
End Class
