''' <summary>
''' Drives the main window over temporary copies of sample.mkt: opening a dictionary, adding a group
''' and filtering by it, changing the scores of selected kanji, showing flash cards, and refusing a
''' file that is not a dictionary. Most checks reload the file into a new DictKanji to see what was
''' saved, rather than reading the form's state. Dialogs opened from menus are answered through
''' TestEnv.OnDialog or OnForm, set up before the click that opens them, because the click does not
''' return until the dialog closes. Nested dialogs register their own handler inside the outer one.
''' </summary>
Public Class MainTests
    <Fact>
    Public Sub OpeningADictionaryFillsTheGridsAndCounts()
        Dim f As main = TestEnv.NewMain("")
        ' With no dictionary open, the exercise tabs hold the controls named TrainNothing and
        ' WordNothingChoice.
        Assert.NotNull(f.tpExKanji.Controls("TrainNothing"))
        Assert.NotNull(f.tpExChoice.Controls("WordNothingChoice"))
        f.InitTrain(TestEnv.TempCopy("sample.mkt"))
        ' The status labels show the 8 kanji and 6 words of the sample, matching the row counts of
        ' both grids.
        Assert.Equal("8", f.ToolStripStatusLabel2.Text)
        Assert.Equal("6", f.ToolStripStatusLabel6.Text)
        Assert.Equal(8, f.dg.Rows.Count)
        Assert.Equal(6, f.dg2.Rows.Count)
        ' Every exercise asks its first item.
        Assert.Equal(1, f.oDict.ds.Tables(0).Select("kanji='" & f.Label2.Text & "'").Length)
        Assert.NotEqual("-", f.TextBox1.Text)
        Assert.NotEqual("", f.Uc_kanji_choice1.Kanji)
        ' The puzzle panel gets one piece for each of the 8 kanji.
        Assert.Equal(8, f.Uc_pzl_cont1.pzlKanji.FlowLayoutPanel1.Controls.Count)
        Assert.Equal(1, f.oDict.ds.Tables(1).Select("kanji='" & f.lbExWordKanji.Text & "'").Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub NewGroupFromTheGroupsMenuIsSavedAndFiltersTheKanji()
        Dim file As String = TestEnv.TempCopy("sample.mkt")
        Dim f As main = TestEnv.NewMain(file)
        TestEnv.OnDialog(Of frmSect)(Sub(s)
                                         ' Queued inside the frmSect handler, before tsbAdd opens
                                         ' EditSection, so both dialogs are answered in turn.
                                         TestEnv.OnDialog(Of EditSection)(Sub(ed)
                                                                              ed.TextBox1.Text = "nature"
                                                                              ed.btnOk.PerformClick()
                                                                          End Sub)
                                         s.tsbAdd.PerformClick()
                                         s.Close()
                                     End Sub)
        f.СписокГруппToolStripMenuItem.PerformClick()
        Dim d As New DictKanji
        d.XmlToTable(file)
        ' The new group is already in the file when the group list closes.
        Assert.Equal(1, d.ds.Tables("section").Select("name='nature'").Length)

        ' The first two kanji go into the new group, then the filter keeps only them.
        f.SelectTab(5, 0)
        f.dg.Rows(0).Selected = True
        f.dg.Rows(1).Selected = True
        TestEnv.OnDialog(Of frmChsSect)(Sub(c)
                                            ' The group is found by its name, since its position
                                            ' in the list is not fixed.
                                            c.CheckedListBox1.SetItemChecked(c.CheckedListBox1.Items.IndexOf("nature"), True)
                                            c.btnOk.PerformClick()
                                        End Sub)
        f.menuAddInGroup.PerformClick()
        TestEnv.OnDialog(Of frmChsSect)(Sub(c)
                                            ' With chUseAllWord cleared and only nature checked,
                                            ' the filter leaves the 2 kanji that were just added
                                            ' to it.
                                            c.chUseAllWord.Checked = False
                                            c.CheckedListBox1.SetItemChecked(c.CheckedListBox1.Items.IndexOf("nature"), True)
                                            c.btnOk.PerformClick()
                                        End Sub)
        f.Button15.PerformClick()
        Assert.Equal("2", f.ToolStripStatusLabel2.Text)
        Assert.True(f.lbSetFilter.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExcludeAndResetChangeTheScoresOfTheSelectedKanji()
        Dim file As String = TestEnv.TempCopy("sample.mkt")
        Dim f As main = TestEnv.NewMain(file)
        f.SelectTab(5, 0)
        ' The selection is cleared first so that only row 2, 火, is affected.
        f.dg.ClearSelection()
        f.dg.Rows(2).Selected = True
        f.ИсключитьИзОбученияToolStripMenuItem.PerformClick()
        Dim d As New DictKanji
        d.XmlToTable(file)
        Dim r As DataRow = d.ds.Tables(0).Select("kanji='火'")(0)
        ' Excluding sets est1 to 21 and est5 to 11; the reset below zeroes est5 and leaves est1 as
        ' it is.
        Assert.Equal(21, r("est1"))
        Assert.Equal(11, r("est5"))
        f.dg.ClearSelection()
        f.dg.Rows(2).Selected = True
        f.ОбнулитьСтатистикуОценка5ToolStripMenuItem.PerformClick()
        d.XmlToTable(file)
        r = d.ds.Tables(0).Select("kanji='火'")(0)
        Assert.Equal(0, r("est5"))
        Assert.Equal(21, r("est1"))
        f.Close()
    End Sub

    <Fact>
    Public Sub FlashCardsShowTheDictionaryAndCloseWhenTheWindowComesBack()
        Dim f As main = TestEnv.NewMain(TestEnv.TempCopy("sample.mkt"))
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory & "app.ini")
        ' A back image that is gone gives the bundled one.
        ini.WriteString("FlashCard", "backimage", "missing.png")
        Dim mem As New frmMem
        mem.ml = f.ml
        mem.oDict = f.oDict
        ' As main_Resize opens them on minimising, which needs a window manager that is not here.
        GetType(main).GetField("fMem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, mem)
        Try
            mem.Show()
        Finally
            ' The key is emptied in Finally, so later tests do not read the missing image name.
            ini.WriteString("FlashCard", "backimage", "")
        End Try
        Assert.NotNull(mem.BackgroundImage)
        Assert.Equal(1, f.oDict.ds.Tables(0).Select("kanji='" & mem.Label1.Text & "'").Length)
        ' The next card disposes the labels of the last one.
        Dim card As Control = mem.Panel1.Controls(0)
        TestEnv.Click(mem.PictureBox4)
        Assert.True(card.IsDisposed)
        TestEnv.Click(mem.PictureBox6)
        Assert.StartsWith("6", mem.Label2.Text)
        ' The window is hidden as on minimising; the ОткрытьToolStripMenuItem click shows it again
        ' and hides the flash cards.
        f.Hide()
        f.ОткрытьToolStripMenuItem.PerformClick()
        Assert.True(f.Visible)
        Assert.False(mem.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub AFileThatIsNotADictionaryIsRefusedAndTheOpenOneStays()
        Dim file As String = TestEnv.TempCopy("sample.mkt")
        Dim f As main = TestEnv.NewMain(file)
        Dim other As String = TestEnv.NotADictionary()
        Dim shown As Boolean = False
        ' MessageBoxForm is matched by its type name; the handler records that the refusal was
        ' shown and closes it.
        TestEnv.OnForm(Function(o) o.GetType().Name = "MessageBoxForm", Sub(o)
                                                                             shown = True
                                                                             o.Close()
                                                                         End Sub)
        f.InitTrain(other)
        Assert.True(shown)
        ' Both the loaded dictionary and the lastdict key still name the first file.
        Assert.Equal(file, f.oDict.filename)
        Assert.Equal(file, New IniFile(AppDomain.CurrentDomain.BaseDirectory & "app.ini").GetString("Common", "lastdict", ""))
        f.Close()
    End Sub
End Class
