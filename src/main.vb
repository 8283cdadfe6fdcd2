' Runs the main window of a kanji trainer, where each exercise page (kanji test, painting, word
' test, multiple choice, puzzle) is fed by a trainer object that draws items from one shared
' dictionary, oDict. main_Load localises the window, sets up the kana boxes, creates empty
' trainers and hides every page behind a placeholder, then calls InitTrain on the lastdict from
' app.ini. InitTrain validates and loads the file, rebuilds each trainer through SetTrainer and
' fetches every page's first item. The Check and Next handlers then call getWord; a kanji of "-"
' sends that page back to its placeholder through the matching *Mode method. Grid context menus
' write scores into oDict's rows, save the file and reload everything through RefrDb, and
' minimising moves the window to the tray with an optional timer that brings it back.
Imports System.Text
Imports SoftwareLocker.Encryption

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the paint page's Right and Wrong buttons. It restores the Check/Next state that
    ''' btnExPaintCheck_Click swapped out, so each drawing is judged once before the next word
    ''' appears.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs)
        btnExPaintRight.Visible = False
        btnExPaintWrong.Visible = False
        btnExPaintCheck.Visible = True
        btnExPaintNext.Visible = True
        ' Right and Wrong both end here: the current item's result is saved before the next word
        ' replaces it.
        trn_paint.SaveRes(sender Is btnExPaintRight)
        ' TextBox1 shows whatever getWord returns. The same text is tested for the "-" end marker
        ' below.
        TextBox1.Text = trn_paint.getWord()
        ' Both statements after Then belong to the single-line If, so the flag is cleared only
        ' when the trainer set it. The grids are rebound once per save rather than on every word.
        If trn_paint.flagSave Then RefrGrid() : trn_paint.flagSave = False

        ' When getWord hands back "-", no words remain, and the page is covered by its
        ' placeholder.
        If TextBox1.Text = "-" Then PntMode(1)

        ' A new picture is started even when the placeholder was just shown, so a later reload
        ' begins on an empty box.
        DrwBox1.NewPict()
    End Sub

    ''' <summary>
    ''' The answer boxes call this when they receive focus. If app.ini asks for autoswitch, the
    ''' layout named by LANG_NL is loaded and activated (flag 1). app.ini is read again on every
    ''' call, so a changed setting takes effect without a restart.
    ''' </summary>
    Public Sub SwitchRus()
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        If ini.GetString("Common", "autoswitch", "false").ToLower = "true" Then
            LoadKeyboardLayout(LANG_NL, 1)
        End If
    End Sub

    ''' <summary>
    ''' The two free-text answer boxes, not the kana boxes, are the ones that switch the keyboard
    ''' layout.
    ''' </summary>
    Private Sub TextBox2_GotFocus(sender As System.Object, e As System.EventArgs)
        SwitchRus()
    End Sub
    Private Sub TextBox6_GotFocus(sender As System.Object, e As System.EventArgs)
        SwitchRus()
    End Sub

    ''' <summary>
    ''' The word result from TextKana3 and TextBox6 goes to wb2 as a document. Only after that does
    ''' NextWord move on and clear both boxes.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs)
        wb2.DocumentText = trn_word.TestWordWB(TextKana3.Text, TextBox6.Text)
        wb2.Visible = True
        NextWord()
    End Sub

    ''' <summary>
    ''' Shows the current word's hint without advancing and without recording anything.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs)
        SetHintWord()
    End Sub

    ''' <summary>
    ''' Skips to the next word without building a result.
    ''' </summary>
    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs)
        NextWord()
    End Sub

    ''' <summary>
    ''' SetHintWord runs before getWord, so after advancing, hint3 still shows the word that was
    ''' just left. The user sees the solution to what they answered while facing the new word.
    ''' </summary>
    Sub NextWord()
        SetHintWord()
        trn_word.getWord()
        If trn_word.flagSave Then RefrGrid() : trn_word.flagSave = False

        ' On the "-" marker the method exits before touching the labels, so lbExWordKanji keeps
        ' its last text behind the placeholder.
        If trn_word.cur_kanji.kanji = "-" Then
            WrdMode(1)
            Exit Sub
        End If
        lbExWordKanji.Text = trn_word.cur_kanji.kanji
        TextKana3.Text = ""
        TextBox6.Text = ""
        ' Focus goes to the kana box so typing can start at once.
        TextKana3.Select()
    End Sub

    ''' <summary>
    ''' Fills six choice cards. Card 1 holds the word returned by getWord; cards 2 to 6 take
    ''' arrWord(0) to arrWord(4) after setArrWord. arrWord must therefore hold at least five
    ''' entries. Button14_Click later finds the right card by comparing each card's Num with
    ''' trn_chs.Answer.
    ''' </summary>
    Sub NextChoose()
        Dim _word As train_choose.stWord = trn_chs.getWord()
        If trn_chs.flagSave Then RefrGrid() : trn_chs.flagSave = False

        If _word.kanji = "-" Then
            WrdModeChoice(1)
            Exit Sub
        End If

        ' Called on every word, not only after a reload, so the page leaves its placeholder as
        ' soon as a real word arrives.
        WrdModeChoice(0)

        Uc_kanji_choice1.ONRead = _word.onread
        Uc_kanji_choice1.KUNRead = _word.kunread
        Uc_kanji_choice1.Kanji = _word.kanji
        Uc_kanji_choice1.Translation = _word.transl
        Uc_kanji_choice1.SetVisible()

        ' arrWord is read only after setArrWord has been called for the word just drawn.
        trn_chs.setArrWord()

        Uc_kanji_choice2.ONRead = trn_chs.arrWord(0).onread
        Uc_kanji_choice2.KUNRead = trn_chs.arrWord(0).kunread
        Uc_kanji_choice2.Kanji = trn_chs.arrWord(0).kanji
        Uc_kanji_choice2.Translation = trn_chs.arrWord(0).transl
        Uc_kanji_choice2.SetVisible()

        Uc_kanji_choice3.ONRead = trn_chs.arrWord(1).onread
        Uc_kanji_choice3.KUNRead = trn_chs.arrWord(1).kunread
        Uc_kanji_choice3.Kanji = trn_chs.arrWord(1).kanji
        Uc_kanji_choice3.Translation = trn_chs.arrWord(1).transl
        Uc_kanji_choice3.SetVisible()

        Uc_kanji_choice4.ONRead = trn_chs.arrWord(2).onread
        Uc_kanji_choice4.KUNRead = trn_chs.arrWord(2).kunread
        Uc_kanji_choice4.Kanji = trn_chs.arrWord(2).kanji
        Uc_kanji_choice4.Translation = trn_chs.arrWord(2).transl
        Uc_kanji_choice4.SetVisible()

        Uc_kanji_choice5.ONRead = trn_chs.arrWord(3).onread
        Uc_kanji_choice5.KUNRead = trn_chs.arrWord(3).kunread
        Uc_kanji_choice5.Kanji = trn_chs.arrWord(3).kanji
        Uc_kanji_choice5.Translation = trn_chs.arrWord(3).transl
        Uc_kanji_choice5.SetVisible()

        Uc_kanji_choice6.ONRead = trn_chs.arrWord(4).onread
        Uc_kanji_choice6.KUNRead = trn_chs.arrWord(4).kunread
        Uc_kanji_choice6.Kanji = trn_chs.arrWord(4).kanji
        Uc_kanji_choice6.Translation = trn_chs.arrWord(4).transl
        Uc_kanji_choice6.SetVisible()
    End Sub

    ''' <summary>
    ''' Copies the current word into hint3 and makes it visible. NextWord calls this before
    ''' advancing.
    ''' </summary>
    Sub SetHintWord()
        hint3.Kanji = trn_word.cur_kanji.kanji
        hint3.kana = trn_word.cur_kanji.kana
        hint3.translation = trn_word.cur_kanji.translation
        hint3.Visible = True
    End Sub

    ''' <summary>
    ''' While this page is active, pressing Enter clicks btnExWordCheck. Leave clears AcceptButton
    ''' again so other pages do not inherit it.
    ''' </summary>
    Private Sub TabPage7_Enter(sender As System.Object, e As System.EventArgs)
        AcceptButton = btnExWordCheck
    End Sub

    Private Sub TabPage7_Leave(sender As System.Object, e As System.EventArgs)
        AcceptButton = Nothing
    End Sub

    ''' <summary>
    ''' The options dialog is modal. RefrDb afterwards rebuilds the trainers, and InitTrain rereads
    ''' app.ini, so new thresholds and counts apply straight away.
    ''' </summary>
    Private Sub НастройкиToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim f As New foptions
        f.ml = ml
        f.ShowDialog()
        RefrDb()
    End Sub

    Private Sub ОПрограммеToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim f As New fAbout
        f.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs)
        DrwBox1.draw()
    End Sub

    ''' <summary>
    ''' Paints a score cell pale green when it is above its own exercise's threshold. est1 to est3
    ''' use trn, est4 trn_paint, est5 trn_chs and est6 the puzzle container's trainer. For example,
    ''' with study_thr 20, a value of 21 turns green and 20 does not. DBNull cells are skipped, so
    ''' empty scores are never compared.
    ''' </summary>
    Private Sub dg_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        Dim dg As DataGridView = sender
        Dim row As DataGridViewRow = dg.Rows(e.RowIndex)
        If Not row.Cells("est1").Value Is DBNull.Value Then
            If row.Cells("est1").Value > trn.thr_est Then
                row.Cells("est1").Style.BackColor = Color.PaleGreen
            End If
        End If

        If Not row.Cells("est2").Value Is DBNull.Value Then
            If row.Cells("est2").Value > trn.thr_est Then
                row.Cells("est2").Style.BackColor = Color.PaleGreen
            End If
        End If

        If Not row.Cells("est3").Value Is DBNull.Value Then
            If row.Cells("est3").Value > trn.thr_est Then
                row.Cells("est3").Style.BackColor = Color.PaleGreen
            End If
        End If

        If Not row.Cells("est4").Value Is DBNull.Value Then
            If row.Cells("est4").Value > trn_paint.thr_est Then
                row.Cells("est4").Style.BackColor = Color.PaleGreen
            End If
        End If

        If Not row.Cells("est5").Value Is DBNull.Value Then
            If row.Cells("est5").Value > trn_chs.thr_est Then
                row.Cells("est5").Style.BackColor = Color.PaleGreen
            End If
        End If

        If Not row.Cells("est6").Value Is DBNull.Value Then
            If row.Cells("est6").Value > Uc_pzl_cont1.trn.thr_est Then
                row.Cells("est6").Style.BackColor = Color.PaleGreen
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shows the selected row's kanji in knj_full and lists its groups. The dictionary row is found
    ''' by the grid's code1 value through Rows.Find, which relies on the table's primary key.
    ''' word_sect links are then filtered by code_word; for code 12 the filter reads "code_word=12".
    ''' Each link's code_sect is looked up in the section table, and its name is added to ListBox1.
    ''' </summary>
    Private Sub dg_CurrentCellChanged(sender As System.Object, e As System.EventArgs)
        Dim dg As DataGridView = sender
        If Not dg.CurrentRow Is Nothing Then
            Dim vcode As Integer = dg.CurrentRow.Cells("code1").Value
            Dim row As DataRow
            row = oDict.ds.Tables(0).Rows.Find(vcode)
            Dim i As Integer

            knj_full.Kanji = row.Item("Kanji").ToString
            knj_full.onread = row.Item("onread").ToString
            knj_full.kunread = row.Item("kunread").ToString
            knj_full.Translation = row.Item("Translation").ToString
            knj_full.Stroke = row.Item("Stroke").ToString
            knj_full.Description = row.Item("Description").ToString()
            knj_full.Visible = True

            ' A new DataView is used, so filtering here does not change the table's default view
            ' that other code may be bound to.
            Dim dv As New DataView
            dv.Table = oDict.ds.Tables("word_sect")
            dv.RowFilter = "code_word=" & vcode.ToString()

            ListBox1.Items.Clear()
            For i = 0 To dv.Count - 1
                row = oDict.ds.Tables("section").Rows.Find(dv.Item(i).Item("code_sect"))
                ListBox1.Items.Add(row.Item("name"))
            Next

        End If
    End Sub

    ''' <summary>
    ''' Same colouring as dg_CellFormatting for the word grid. Both est11 and est21 are compared
    ''' with trn_word's threshold.
    ''' </summary>
    Private Sub dg2_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        Dim dg As DataGridView = sender
        Dim row As DataGridViewRow = dg.Rows(e.RowIndex)
        If Not row.Cells("est11").Value Is DBNull.Value Then
            If row.Cells("est11").Value > trn_word.thr_est Then
                row.Cells("est11").Style.BackColor = Color.PaleGreen
            End If
        End If

        If Not row.Cells("est21").Value Is DBNull.Value Then
            If row.Cells("est21").Value > trn_word.thr_est Then
                row.Cells("est21").Style.BackColor = Color.PaleGreen
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon, its menu entry and the activation timer all restore the
    ''' window through Open.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        Open()
    End Sub

    Private Sub ОткрытьToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Open()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        Shutdown()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs)
        Open()
    End Sub

    Private Sub Button11_Click(sender As System.Object, e As System.EventArgs)
        NextClick1()
    End Sub

    ''' <summary>
    ''' setHint runs before getWord, so hint1 shows the kanji just answered while the new one is
    ''' asked. Each answer box is enabled only when the new kanji has that field. For example, a
    ''' kanji whose kunread is blank or only spaces leaves TextKana2 disabled for that item.
    ''' </summary>
    Public Sub NextClick1()
        setHint()
        trn.getWord()
        ' "-" in cur_kanji.kanji signals that no kanji remain to train.
        If trn.cur_kanji.kanji <> "-" Then
            Label2.Text = trn.cur_kanji.kanji
            If trn.cur_kanji.onread.Trim = "" Then
                TextKana1.Enabled = False
            Else
                TextKana1.Enabled = True
            End If
            If trn.cur_kanji.kunread.Trim = "" Then
                TextKana2.Enabled = False
            Else
                TextKana2.Enabled = True
            End If
            If trn.cur_kanji.translation.Trim = "" Then
                TextBox2.Enabled = False
            Else
                TextBox2.Enabled = True
            End If

            ' Boxes are cleared even when disabled, so no leftover answer from the previous kanji
            ' stays in them.
            TextKana1.Text = ""
            TextKana2.Text = ""
            TextBox2.Text = ""
            TextKana1.Select()
        Else
            TrMode(1)
        End If
    End Sub

    ''' <summary>
    ''' md = 1 hides the kanji test and adds the oNoth placeholder; any other value shows the test
    ''' again. The placeholder is found by its Name in the page's Controls, and a missing key gives
    ''' Nothing, so Remove runs only when it was added. wb is hidden in mode 1 but is not shown
    ''' again in mode 0; it reappears only when btnExKanjiCheck_Click writes a result.
    ''' </summary>
    Public Sub TrMode(ByVal md As Byte)
        If md = 1 Then
            btnExKanjiCheck.Visible = False
            btnExKanjiNext.Visible = False

            TextKana1.Visible = False
            TextKana2.Visible = False
            TextBox2.Visible = False
            wb.Visible = False
            Panel1.Visible = False
            Panel2.Visible = False
            lbExKanjiKunRead.Visible = False
            lbExKanjiOnRead.Visible = False
            lbExKanjiTransl.Visible = False
            Button16.Visible = False
            oNoth.Name = "TrainNothing"
            oNoth.txt1 = ml.text01
            oNoth.txt2 = ml.text05
            tpExKanji.Controls.Add(oNoth)
        Else
            btnExKanjiCheck.Visible = True
            btnExKanjiNext.Visible = True
            TextKana1.Visible = True
            TextKana2.Visible = True
            TextBox2.Visible = True
            Panel1.Visible = True
            Panel2.Visible = True
            Button16.Visible = True
            lbExKanjiKunRead.Visible = True
            lbExKanjiOnRead.Visible = True
            lbExKanjiTransl.Visible = True
            If Not tpExKanji.Controls("TrainNothing") Is Nothing Then
                tpExKanji.Controls.Remove(oNoth)
            End If
        End If
    End Sub

    ''' <summary>
    ''' In mode 0 only Check and Next come back, not Right and Wrong, so a reloaded paint page
    ''' always starts before its check step.
    ''' </summary>
    Public Sub PntMode(ByVal md As Byte)
        If md = 1 Then
            lbExPaintTransl.Visible = False
            TextBox1.Visible = False
            DrwBox1.Visible = False
            Button1.Visible = False
            Button2.Visible = False
            Button10.Visible = False
            btnExPaintRight.Visible = False
            btnExPaintWrong.Visible = False
            btnExPaintCheck.Visible = False
            btnExPaintNext.Visible = False

            Button17.Visible = False
            oNothPnt.Name = "PaintNothing"
            oNothPnt.txt1 = ml.text02
            oNothPnt.txt2 = ml.text05
            tpExPaint.Controls.Add(oNothPnt)
        Else
            lbExPaintTransl.Visible = True
            TextBox1.Visible = True
            DrwBox1.Visible = True
            Button1.Visible = True
            Button2.Visible = True
            Button10.Visible = True
            Button17.Visible = True
            btnExPaintCheck.Visible = True
            btnExPaintNext.Visible = True
            If Not tpExPaint.Controls("PaintNothing") Is Nothing Then
                tpExPaint.Controls.Remove(oNothPnt)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as TrMode for the word page, using oNothWrd under the name "WordNothing".
    ''' </summary>
    Public Sub WrdMode(ByVal md As Byte)
        If md = 1 Then
            lbExWordKanji.Visible = False
            lbExWordKana.Visible = False
            lbExWordTransl.Visible = False
            TextKana3.Visible = False
            TextBox6.Visible = False
            btnExWordCheck.Visible = False
            btnExWordNext.Visible = False
            oNothWrd.Name = "WordNothing"
            oNothWrd.txt1 = ml.text04
            oNothWrd.txt2 = ml.text05
            tpExWord.Controls.Add(oNothWrd)
        Else
            lbExWordKanji.Visible = True
            lbExWordKana.Visible = True
            lbExWordTransl.Visible = True
            TextKana3.Visible = True
            TextBox6.Visible = True
            btnExWordCheck.Visible = True
            btnExWordNext.Visible = True
            If Not tpExWord.Controls("WordNothing") Is Nothing Then
                tpExWord.Controls.Remove(oNothWrd)
            End If
        End If
    End Sub

    ''' <summary>
    ''' BringToFront keeps the placeholder above the remaining controls of the choice page.
    ''' gbExChoice is also disabled, so its cards cannot be clicked while hidden.
    ''' </summary>
    Public Sub WrdModeChoice(ByVal md As Byte)
        If md = 1 Then
            oNothWrdChoice.Name = "WordNothingChoice"
            oNothWrdChoice.txt1 = ml.text03
            oNothWrdChoice.txt2 = ml.text05
            tpExChoice.Controls.Add(oNothWrdChoice)
            oNothWrdChoice.BringToFront()
            gbExChoice.Enabled = False
            gbExChoice.Visible = False
            Button14.Visible = False
            Button18.Visible = False
            Uc_kanji_choice1.Visible = False
        Else
            If Not tpExChoice.Controls("WordNothingChoice") Is Nothing Then
                tpExChoice.Controls.Remove(oNothWrdChoice)
            End If
            gbExChoice.Enabled = True
            gbExChoice.Visible = True
            Button14.Visible = True
            Button18.Visible = True
            Uc_kanji_choice1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the puzzle page; the puzzle container and its two buttons are hidden behind
    ''' oNothWrdPuzzle.
    ''' </summary>
    Public Sub WrdModePuzzle(ByVal md As Byte)
        If md = 1 Then
            oNothWrdPuzzle.Name = "WordNothingPuzzle"
            oNothWrdPuzzle.txt1 = ml.text10
            oNothWrdPuzzle.txt2 = ml.text05
            tpKanjiPzl.Controls.Add(oNothWrdPuzzle)
            oNothWrdPuzzle.BringToFront()
            Uc_pzl_cont1.Visible = False
            Button3.Visible = False
            Button4.Visible = False
        Else
            If Not tpKanjiPzl.Controls("WordNothingPuzzle") Is Nothing Then
                tpKanjiPzl.Controls.Remove(oNothWrdPuzzle)
            End If
            Uc_pzl_cont1.Visible = True
            Button3.Visible = True
            Button4.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the current kanji's hint and moves to the next word. Unlike Button5_Click, it does not
    ''' call SaveRes, so the skipped item gets no result.
    ''' </summary>
    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs)
        ShowPaintHint()

        btnExPaintRight.Visible = False
        btnExPaintWrong.Visible = False
        btnExPaintCheck.Visible = True
        btnExPaintNext.Visible = True
        TextBox1.Text = trn_paint.getWord()
        DrwBox1.NewPict()
    End Sub

    Private Sub ВызовСправкиToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Help.ShowHelp(Me, "MLKanjiTrainer.chm", HelpNavigator.Topic, "r0_01.htm")
    End Sub

    Private Sub dg_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)


    End Sub

    ''' <summary>
    ''' Reloads only once a file name is known. The reload goes through InitTrain, so the file is
    ''' read again and every trainer is rebuilt.
    ''' </summary>
    Sub RefrDb()
        If trn.FileName <> "" Then
            InitTrain(trn.FileName)
        End If
    End Sub

    Private Sub Button13_Click(sender As System.Object, e As System.EventArgs)
        RefrDb()
    End Sub


    ''' <summary>
    ''' Writes val into one score column (est 1 to 6) of every row selected in dg. Rows are found in
    ''' table 0 by the grid's code1 value. Any other est, which the menus pass as 0, touches all six
    ''' columns. A nonzero val then puts each column one above its own trainer's threshold and
    ''' ignores val itself. For example, thresholds of 20 for trn and 15 for trn_paint give est1 to
    ''' est3 = 21 and est4 = 16. A zero val resets all six to 0.
    ''' </summary>
    Sub UpdateValKanji(ByVal val As Integer, ByVal est As Integer)
        Dim i As Integer
        Dim row As DataRow
        For i = 0 To dg.SelectedRows.Count - 1
            row = oDict.ds.Tables(0).Rows.Find(dg.SelectedRows(i).Cells("code1").Value)
            Select Case est
                Case 1
                    row.Item("est1") = val
                Case 2
                    row.Item("est2") = val
                Case 3
                    row.Item("est3") = val
                Case 4
                    row.Item("est4") = val
                Case 5
                    row.Item("est5") = val
                Case 6
                    row.Item("est6") = val
                Case Else
                    'все оценки
                    If val <> 0 Then
                        row.Item("est1") = trn.thr_est + 1
                        row.Item("est2") = trn.thr_est + 1
                        row.Item("est3") = trn.thr_est + 1
                        row.Item("est4") = trn_paint.thr_est + 1
                        row.Item("est5") = trn_chs.thr_est + 1
                        row.Item("est6") = Uc_pzl_cont1.trn.thr_est + 1
                    Else
                        row.Item("est1") = val
                        row.Item("est2") = val
                        row.Item("est3") = val
                        row.Item("est4") = val
                        row.Item("est5") = val
                        row.Item("est6") = val
                    End If
            End Select
        Next i

        ' The edits exist only in oDict until this save. RefrDb reloads the file into a new
        ' dictionary, so the save must come first or the changes are lost.
        oDict.TableToXml(trn.FileName)
        RefrDb()
    End Sub

    ''' <summary>
    ''' Word counterpart of UpdateValKanji, using table 1 keyed by the grid's code column. It only
    ''' has est1 and est2, and both share trn_word's threshold, so Case Else simply writes val into
    ''' both.
    ''' </summary>
    Sub UpdateValWord(ByVal val As Integer, ByVal est As Integer)
        Dim i As Integer
        Dim row As DataRow
        For i = 0 To dg2.SelectedRows.Count - 1
            row = oDict.ds.Tables(1).Rows.Find(dg2.SelectedRows(i).Cells("code").Value)
            Select Case est
                Case 1
                    row.Item("est1") = val
                Case 2
                    row.Item("est2") = val
                Case Else
                    'все оценки
                    row.Item("est1") = val
                    row.Item("est2") = val
            End Select
        Next i

        oDict.TableToXml(trn.FileName)
        RefrDb()
    End Sub

    ''' <summary>
    ''' est 0 falls through to UpdateValKanji's Case Else, which sets all six columns from their own
    ''' thresholds.
    ''' </summary>
    Private Sub ИсключитьИзОбученияToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(trn.thr_est + 1, 0)
    End Sub

    Private Sub ИсключитьИзОбученияОценка1ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(trn.thr_est + 1, 1)
    End Sub

    Private Sub ИсключитьИзОбученияОценка2ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(trn.thr_est + 1, 2)
    End Sub

    Private Sub ИсключитьИзОбученияОценка3ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(trn.thr_est + 1, 3)
    End Sub

    ''' <summary>
    ''' Column 4 belongs to the paint trainer, so its threshold, not trn's, is used.
    ''' </summary>
    Private Sub ИсключитьИзОбученияОценка4ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(trn_paint.thr_est + 1, 4)
    End Sub

    Private Sub ИсключитьИзОбученияОценка5ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(trn_chs.thr_est + 1, 5)
    End Sub

    Private Sub cmKanjiDelEst6_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(Uc_pzl_cont1.trn.thr_est + 1, 6)
    End Sub

    ''' <summary>
    ''' Resets only the est6 column of the selected rows.
    ''' </summary>
    Private Sub cmKanjiClsEst6_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(0, 6)
    End Sub

    ''' <summary>
    ''' val 0 with est 0 resets all six score columns.
    ''' </summary>
    Private Sub ОбнулитьСтатистикуToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(0, 0)
    End Sub

    Private Sub ОбнулитьСтатистикуОценка1ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(0, 1)
    End Sub

    Private Sub ОбнулитьСтатистикуОценка2ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(0, 2)
    End Sub

    Private Sub ОбнулитьСтатистикуОценка3ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(0, 3)
    End Sub

    Private Sub ОбнулитьСтатистикуОценка4ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(0, 4)
    End Sub

    Private Sub ОбнулитьСтатистикуОценка5ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        UpdateValKanji(0, 5)
    End Sub

    ''' <summary>
    ''' est 0 reaches UpdateValWord's Case Else, which writes the value into both word columns.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs)
        UpdateValWord(trn_word.thr_est + 1, 0)
    End Sub

    Private Sub ИсключитьИзОбученияОценка1ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        UpdateValWord(trn_word.thr_est + 1, 1)
    End Sub

    Private Sub ИсключитьИзОбученияОценка2ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        UpdateValWord(trn_word.thr_est + 1, 2)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs)
        UpdateValWord(0, 0)
    End Sub

    Private Sub ОбнулитьСтатистикуОценка1ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        UpdateValWord(0, 1)
    End Sub

    Private Sub ОбнулитьСтатистикуОценка2ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        UpdateValWord(0, 2)
    End Sub

    ''' <summary>
    ''' Scans gbExChoice for the card whose Num equals trn_chs.Answer, reveals its answer and stops
    ''' at the first match.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs)
        Dim i As Integer
        For i = 0 To gbExChoice.Controls.Count - 1
            If TypeOf gbExChoice.Controls(i) Is uc_kanji_choice Then
                Dim uc As uc_kanji_choice = gbExChoice.Controls(i)
                If uc.Num = trn_chs.Answer Then
                    uc.ShowAnswer()
                    Exit For
                End If
            End If
        Next i
    End Sub

    ''' <summary>
    ''' The export dialog is kept in fExp. RefrDb reloads the dictionary afterwards.
    ''' </summary>
    Private Sub ЭкспортКандзиToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        fExp = New fExport
        fExp.ml = ml
        fExp.ShowDialog()
        RefrDb()
    End Sub

    Private Sub СписокГруппToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim f As New frmSect
        f.ml = ml
        f.oDict = oDict
        f.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' frmChsSect behaves according to the mode string it is given: "Add" here, "Delete" and "Use"
    ''' in the next two handlers.
    ''' </summary>
    Private Sub ДобавитьКандзиВГруппуToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim f As New frmChsSect
        f.oDict = oDict
        f.ml = ml
        f.mode = "Add"
        f.ShowDialog(Me)
        RefrDb()
    End Sub

    Private Sub УдалитьКандзиИзГруппыToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Dim f As New frmChsSect
        f.oDict = oDict
        f.ml = ml
        f.mode = "Delete"
        f.ShowDialog(Me)
        RefrDb()
    End Sub

    Private Sub Button15_Click(sender As System.Object, e As System.EventArgs)
        Dim f As New frmChsSect
        f.oDict = oDict
        f.ml = ml
        f.mode = "Use"
        f.ShowDialog(Me)
        ' The filter is applied to the current oDict before RefrDb reloads the file.
        oDict.SetFilter()
        RefrDb()
    End Sub


    ''' <summary>
    ''' Rebinds both grids to oDict's filtered tables while keeping the selected row index. If row 7
    ''' was current in dg, its CurrencyManager is set back to position 7 after the rebind; with no
    ''' current row, position 0 is used.
    ''' </summary>
    Public Sub RefrGrid()
        Dim i As Integer
        Dim cm As CurrencyManager

        If dg.CurrentRow Is Nothing Then
            i = 0
        Else
            i = dg.CurrentRow.Index
        End If

        dg.DataSource = oDict.filtDt
        cm = dg.BindingContext(oDict.filtDt)
        cm.Position = i

        If dg2.CurrentRow Is Nothing Then
            i = 0
        Else
            i = dg2.CurrentRow.Index
        End If
        dg2.DataSource = oDict.filtDt_wrd
        cm = dg2.BindingContext(oDict.filtDt_wrd)
        cm.Position = i

    End Sub

    ''' <summary>
    ''' Layout identifier filled in main_Load from nation_keyb and passed to LoadKeyboardLayout by
    ''' SwitchRus.
    ''' </summary>
    Public LANG_NL As String
    ''' <summary>
    ''' Win32 LoadKeyboardLayout through its ANSI entry point. The layout identifier is passed as a
    ''' string, and the returned handle is not used by SwitchRus.
    ''' </summary>
    Public Declare Function LoadKeyboardLayout Lib "user32" Alias "LoadKeyboardLayoutA" (ByVal pwszKLID As String, ByVal flags As Integer) As Integer
    Dim fExp As fExport
    Dim fMem As frmMem
    ''' <summary>
    ''' One placeholder per exercise page. Each is created once with the form and added or removed
    ''' by its *Mode method, so it is reused across reloads.
    ''' </summary>
    Dim oNoth As New uc_nothing, oNothPnt As New uc_nothing, oNothWrd As New uc_nothing
    Dim oNothWrdChoice As New uc_nothing, oNothWrdPuzzle As New uc_nothing

    ''' <summary>
    ''' Localises the form from the language file named in app.ini (english.xml by default). Only
    ''' the form's top-level controls and the top-level items of the four tool strips are passed to
    ''' ml.
    ''' </summary>
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        ml = New MLClass
        ml.langfile = ini.GetString("Common", "langfile", "english.xml")
        ml.LoadLang()
        Me.Text = ml.getElement(Me.Name, "0", "0").text
        For Each c As Control In Me.Controls
            ml.setLangContrl(Me.Name, c)
        Next
        For Each cms As ToolStrip In New ToolStrip() {MenuStrip1, cmsKanji, cmsWord, cmsTray}
            For Each m As ToolStripMenuItem In cms.Items
                ml.setLangMenu(Me.Name, m)
            Next
        Next
        ml.setLangGrid(Me.Name, dg)
        ml.setLangGrid(Me.Name, dg2)
        ml.setLangGrid(Me.Name, dgListKanji)
        ml.setLangGrid(Me.Name, dgListWord)
        ml.setLangMenuButton(Me.Name, ts)
        ToolStripStatusLabel1.Text = ml.getElement(Me.Name, "ToolStripStatusLabel1", "0").text
        ToolStripStatusLabel5.Text = ml.getElement(Me.Name, "ToolStripStatusLabel5", "0").text
        lbSetFilter.Text = ml.getElement(Me.Name, "lbSetFilter", "0").text
        NotifyIcon1.Icon = Me.Icon

        ' nation_keyb defaults to "ru" and is turned into the layout code that SwitchRus loads.
        LANG_NL = ml.getLangCode(ini.GetString("Common", "nation_keyb", "ru"))
        ' As in the dictionary editor: without the IME the boxes turn romaji into kana themselves.
        If ini.GetString("Common", "ime", "false").ToLower = "false" Then
            For Each tk As kana_type.TextKana In New kana_type.TextKana() {TextKana1, TextKana2, TextKana3}
                tk.kana = True
                ' Romaji conversion stays on unless input_kana is exactly "1".
                tk.pRomaji = ini.GetString("Common", "input_kana", "0") <> "1"
                tk.ImeMode = Windows.Forms.ImeMode.NoControl
            Next
            ' TextKana1, the on-reading box, is switched to katakana, matching the
            ' ImeMode.Katakana it gets in the IME branch.
            TextKana1.sw_katakana = True
        Else
            TextKana1.ImeMode = Windows.Forms.ImeMode.Katakana
            TextKana2.ImeMode = Windows.Forms.ImeMode.Hiragana
            TextKana3.ImeMode = Windows.Forms.ImeMode.Hiragana
        End If

        ' Empty trainers exist before any dictionary, so handlers and grid formatting that read
        ' thr_est have an object to work with.
        trn = New trn_kanji
        trn_paint = New trn_kanji_paint
        trn_word = New trn_kanji_word
        trn_chs = New train_choose
        ' Every page starts behind its placeholder, so if lastdict is missing or refused, no page
        ' shows inputs without data.
        TrMode(1)
        PntMode(1)
        WrdModeChoice(1)
        WrdModePuzzle(1)
        WrdMode(1)
        Dim last As String = ini.GetString("Common", "lastdict", "")
        ' A lastdict that no longer exists is skipped rather than passed to InitTrain.
        If last <> "" AndAlso IO.File.Exists(last) Then InitTrain(last)
        SelectTab(0, 0)
    End Sub

    ''' <summary>
    ''' Loads the dictionary file and starts a round of every exercise with the app.ini settings.
    ''' </summary>
    Public Sub InitTrain(ByVal file As String)
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        Dim d As New DictKanji
        d.XmlToTable(file)
        ' As in the editor's Open: a file without this program's codedb is refused, and the
        ' dictionary that is open and lastdict stay.
        If d.ds.ExtendedProperties("codedb") <> d.codedb Then MsgBox(ml.NotRightDict) : Exit Sub
        ' oDict is replaced only after the codedb check has passed.
        oDict = d
        oDict.fontname = ini.GetString("Font", "fontname", "MS Mincho")
        ini.WriteString("Common", "lastdict", file)
        ToolStripLabel2.Text = IO.Path.GetFileNameWithoutExtension(file)

        ' The trainer is recreated on every load, so its round is built from the scores in the
        ' file just read.
        trn = New trn_kanji
        SetTrainer(trn, "TestKanji", file)
        ' trn_kanji takes error_thr, est_right and est_wrong into err_thr, e_plus and e_minus,
        ' which is why SetTrainer skips right_answ and wrong_answ for it.
        trn.err_thr = ini.GetString("TestKanji", "error_thr", "25")
        trn.e_plus = ini.GetString("TestKanji", "est_right", "5")
        trn.e_minus = ini.GetString("TestKanji", "est_wrong", "6")
        ' The page is shown before NextClick1. If the round is empty, NextClick1's TrMode(1) has
        ' the final say; the reverse order would show inputs with nothing to train.
        TrMode(0)
        trn.Init()
        NextClick1()
        ' NextClick1 always shows hint1 with the previous item. A fresh round has no answered
        ' kanji, so the hint is hidden again.
        hint1.Visible = False

        trn_paint = New trn_kanji_paint
        SetTrainer(trn_paint, "TestPaint", file)
        trn_paint.Init()
        ' As with TrMode above, PntMode(0) comes before the "-" test so that an empty paint round
        ' ends up on its placeholder.
        PntMode(0)
        TextBox1.Text = trn_paint.getWord()
        If TextBox1.Text = "-" Then PntMode(1)
        DrwBox1.LoadSettings(ini)
        DrwBox1.NewPict()
        hint2.Visible = False

        trn_chs = New train_choose
        SetTrainer(trn_chs, "Choice", file)
        trn_chs.Init()
        NextChoose()

        ' The puzzle container is set up directly rather than through SetTrainer, with the
        ' dictionary, ml and the font read above.
        Uc_pzl_cont1.oDict = oDict
        Uc_pzl_cont1.ml = ml
        Uc_pzl_cont1.SetFont(oDict.fontname)
        Uc_pzl_cont1.InitTrain()

        trn_word = New trn_kanji_word
        SetTrainer(trn_word, "TestWord", file)
        ' Shown before NextWord for the same reason as TrMode(0): NextWord's WrdMode(1) must be
        ' able to override it.
        WrdMode(0)
        trn_word.Init()
        NextWord()
        hint3.Visible = False

        ' The grids and both list grids are bound only after every trainer is ready.
        RefrGrid()
        FilterSect()
        dgListKanji.DataSource = oDict.filtDt
        dgListWord.DataSource = oDict.filtDt_wrd
    End Sub

    ''' <summary>
    ''' Hands a trainer the dictionary and the settings of its exercise's app.ini section.
    ''' </summary>
    Private Sub SetTrainer(ByVal t As Object, ByVal sect As String, ByVal file As String)
        ' t is typed Object, so the members are resolved by late binding. Any trainer type with
        ' these members works, and the app.ini strings are converted when assigned. Defaults are a
        ' count of 10 and a threshold of 20.
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        t.oDict = oDict
        t.ml = ml
        t.FileName = file
        t.cnt_init = ini.GetString(sect, "kanji_count", "10")
        t.thr_est = ini.GetString(sect, "study_thr", "20")
        If Not TypeOf t Is trn_kanji Then
            t.right_answ = ini.GetString(sect, "est_right", "5")
            t.wrong_answ = ini.GetString(sect, "est_wrong", "6")
        End If
    End Sub

    Private Sub mnuOpenDict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim odlg As New OpenFileDialog
        ' The dialog starts in the dict folder under the program directory. Cancel leaves the
        ' current dictionary open.
        odlg.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() + "dict"
        odlg.Filter = "mkt files (*.mkt)|*.mkt|All files (*.*)|*.*"
        If odlg.ShowDialog() = DialogResult.OK Then InitTrain(odlg.FileName)
    End Sub

    ''' <summary>
    ''' The editor runs modally. RefrDb then reloads the file, which may have been changed in the
    ''' editor.
    ''' </summary>
    Private Sub mnuEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim f As New Form1
        f.ml = ml
        f.ShowDialog()
        RefrDb()
    End Sub

    Private Sub btnExKanjiCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' As Button7_Click for words: the result is built before NextClick1 clears the inputs.
        wb.DocumentText = trn.TestKanjiWB(TextKana1.Text, TextKana2.Text, TextBox2.Text)
        wb.Visible = True
        NextClick1()
        ' The grids are refreshed here, after NextClick1, when the kanji trainer has set flagSave.
        If trn.flagSave Then RefrGrid() : trn.flagSave = False
    End Sub

    ''' <summary>
    ''' Fills the kanji test's hint with the kanji just answered.
    ''' </summary>
    Sub setHint()
        hint1.Kanji = trn.cur_kanji.kanji
        hint1.onread = trn.cur_kanji.onread
        hint1.kunread = trn.cur_kanji.kunread
        hint1.Translation = trn.cur_kanji.translation
        hint1.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the current kanji with its strokes so the user can judge their own drawing. The
    ''' buttons are swapped to Right and Wrong, which Button5_Click handles.
    ''' </summary>
    Private Sub btnExPaintCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowPaintHint()
        btnExPaintCheck.Visible = False
        btnExPaintNext.Visible = False
        btnExPaintRight.Visible = True
        btnExPaintWrong.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the paint test's current kanji with its strokes in hint2.
    ''' </summary>
    Sub ShowPaintHint()
        hint2.Kanji = trn_paint.cur_kanji.kanji
        hint2.onread = trn_paint.cur_kanji.onread
        hint2.kunread = trn_paint.cur_kanji.kunread
        hint2.Translation = trn_paint.cur_kanji.translation
        hint2.Stroke = trn_paint.cur_kanji.stroke
        hint2.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Starts a new picture for the same word, without recording a result.
        DrwBox1.NewPict()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DrwBox1.UndoStroke()
    End Sub

    ''' <summary>
    ''' Handles a click on any choice card. The card's Num is checked against the trainer, and
    ''' Button14_Click is reused to reveal the right card. Refresh paints the colours before Sleep
    ''' blocks the UI thread for 1000 ms, and then NextChoose loads the next word.
    ''' </summary>
    Private Sub Uc_kanji_choice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim uc As uc_kanji_choice = sender
        ' A wrong card turns red, and the right one is shown either way before the next word.
        If Not trn_chs.Check(uc.Num) Then uc.BackColor = Color.LightSalmon
        Button14_Click(sender, e)
        Refresh()
        Threading.Thread.Sleep(1000)
        NextChoose()
    End Sub

    Private Sub main_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Minimising and hiding raise Resize more than once; only the first goes to the tray. The
        ' window hides after the minimising has ended.
        If WindowState <> FormWindowState.Minimized OrElse NotifyIcon1.Visible Then Exit Sub
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        BeginInvoke(New MethodInvoker(AddressOf Hide))
        ' NotifyIcon1.Visible doubles as the in-tray flag tested at the top. Open clears it so the
        ' next minimise works again.
        NotifyIcon1.Visible = True
        Dim activation As Boolean = ini.GetString("Common", "activation", "false").ToLower = "true"
        ' The flash cards need the activation of the General page too, as the settings say.
        If ini.GetString("FlashCard", "show", "true").ToLower = "true" AndAlso activation AndAlso Not oDict Is Nothing Then
            fMem = New frmMem
            fMem.ml = ml
            fMem.oDict = oDict
            fMem.Show()
        End If
        If activation Then
            ' activation_min is in minutes; the default 30 gives 30 × 60000 = 1,800,000 ms before
            ' Timer1_Tick reopens the window.
            Timer1.Interval = ini.GetString("Common", "activation_min", "30") * 60000
            Timer1.Start()
        End If
    End Sub

    ''' <summary>
    ''' Brings the window back from the tray.
    ''' </summary>
    Public Sub Open()
        ' The timer is stopped first so it cannot reopen an already visible window. The flash-card
        ' form is closed as the window returns.
        Timer1.Stop()
        If Not fMem Is Nothing Then fMem.Close()
        NotifyIcon1.Visible = False
        Show()
        ' Show runs before the state change, because a hidden window would not display its
        ' restored state.
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    ''' <summary>
    ''' The tray icon is hidden before closing so it does not linger in the notification area after
    ''' the form is gone.
    ''' </summary>
    Public Sub Shutdown()
        NotifyIcon1.Visible = False
        Close()
    End Sub

    ''' <summary>
    ''' Shows the registration dialog of the trial library.
    ''' </summary>
    Sub trial(ByVal mode As String)
        Dim f As New SoftwareLocker.RegisterForm
        f.ShowDialog(Me)
    End Sub

End Class
