Imports System.Reflection

''' <summary>
''' The dictionary editor (Form1): kanji rows, the words window of the current kanji, delete and save.
''' </summary>
Public Class EditorTests
    ''' <summary>
    ''' Adds a row with tsbAdd, gives it the same text as kanji and translation, and stores it with
    ''' Button5, as a user would.
    ''' </summary>
    Private Shared Sub AddKanji(ByVal f As Form1, ByVal k As String)
        f.tsbAdd.PerformClick()
        f.KanjiText = k
        f.TranslationText = k
        f.Button5.PerformClick()
    End Sub

    <Fact>
    Public Sub DeletedKanjiAndWordLeaveTheSavedFileAndTheWordsWindowFollowsTheCurrentKanji()
        Dim f As New Form1
        f.ml = LookupTests.NewMl()
        f.Show()
        f.tsbNew.PerformClick()
        For Each k As String In New String() {"日", "月", "火"}
            AddKanji(f, k)
        Next
        ' Row 2 is 火, whose words the dialog edits.
        f.dg.CurrentCell = f.dg.Rows(2).Cells("kanji")
        Dim shown As Integer = -1
        ' Button6 opens kanji_word for the current kanji and does not return until it closes, so
        ' the handler is queued before the click.
        TestEnv.OnDialog(Of kanji_word)(Sub(w)
                                            For Each k As String In New String() {"火山", "花火", "火事"}
                                                w.tsbAdd.PerformClick()
                                                w.KanjiText = k
                                                w.Button1.PerformClick()
                                            Next
                                            ' Deletes 花火, the second of the three words, leaving
                                            ' two rows in the window.
                                            w.dg.CurrentCell = w.dg.Rows(1).Cells("kanji")
                                            w.tsbDel.PerformClick()
                                            shown = w.dg.RowCount
                                            w.Close()
                                        End Sub)
        f.Button6.PerformClick()
        Assert.Equal(2, shown)

        f.dg.CurrentCell = f.dg.Rows(1).Cells("kanji")
        ' Deleting 月 leaves two rows, and the text fields follow the row that becomes current.
        f.tsbDel.PerformClick()
        Assert.Equal(2, f.dg.RowCount)
        Assert.Equal(CStr(f.dg.CurrentRow.Cells("kanji").Value), f.KanjiText)

        Dim saved As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mkt")
        ' oDict is private, so reflection reaches it; the filename set here is the path tsbSave
        ' writes to.
        Dim o As DictKanji = GetType(Form1).GetField("oDict", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        o.filename = saved
        f.tsbSave.PerformClick()
        f.Close()
        Dim d As New DictKanji
        d.XmlToTable(saved)
        File.Delete(saved)
        ' Only 日 and 火 are saved, and 火 keeps the two words left after 花火 was deleted.
        Assert.Equal("日|火", String.Join("|", d.ds.Tables(0).Select().Select(Function(r) CStr(r("kanji")))))
        Assert.Equal(2, d.ds.Tables(1).Rows.Count)
        Assert.Equal("火山|火事", String.Join("|", d.ds.Tables(1).Select("parcode=" & CStr(d.ds.Tables(0).Select("kanji='火'")(0)("code"))).Select(Function(r) CStr(r("kanji")))))
    End Sub

    <Fact>
    Public Sub AFileThatIsNotADictionaryLeavesTheOpenOneAndNewStartsInViewMode()
        Dim f As New Form1
        f.ml = LookupTests.NewMl()
        f.Show()
        f.tsbNew.PerformClick()
        AddKanji(f, "日")
        ' The file dialog returns a file that is not a dictionary, and the message box this causes
        ' is closed as soon as it shows.
        TestEnv.OnFileDialog(TestEnv.NotADictionary())
        TestEnv.OnForm(Function(o) o.GetType().Name = "MessageBoxForm", Sub(o) o.Close())
        f.tsbOpen.PerformClick()
        Assert.True(f.dg.Visible)
        Assert.Equal(1, f.dg.RowCount)
        Assert.Equal("日", CStr(f.dg.Rows(0).Cells("kanji").Value))

        ' Enter in the new dictionary after Edit in the old one saves no row.
        f.tsbEdit.PerformClick()
        f.tsbNew.PerformClick()
        ' OnKeyUp is protected, so reflection raises an Enter key release on the form itself.
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.Enter)})
        Assert.Equal(0, f.dg.RowCount)
        f.Close()
    End Sub
End Class
