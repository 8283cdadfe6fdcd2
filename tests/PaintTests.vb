Imports System.Drawing

Public Class PaintTests
    ''' <summary>
    ''' Maps each kanji to its est4 score, read fresh from the saved file so the assertions see what
    ''' the trainer wrote to disk.
    ''' </summary>
    Private Function Est4(ByVal file As String) As Dictionary(Of String, Object)
        Dim d As New DictKanji
        d.CreateTable()
        d.XmlToTable(file)
        Dim r As New Dictionary(Of String, Object)
        For Each row As DataRow In d.ds.Tables(0).Rows
            r(row("kanji")) = row("est4")
        Next
        Return r
    End Function

    ''' <summary>
    ''' The trainer gets its own dictionary loaded from file; FileName is where it saves, and
    ''' thr_est is the threshold the later tests vary.
    ''' </summary>
    Private Function NewTrainer(ByVal file As String, ByVal thr As Integer) As trn_kanji_paint
        Dim t As New trn_kanji_paint
        t.oDict = New DictKanji
        t.oDict.CreateTable()
        t.oDict.XmlToTable(file)
        t.FileName = file
        t.thr_est = thr
        Return t
    End Function

    <Fact>
    Public Sub PaintTest_CheckThenRightOrWrong_SavesEst4AtRoundEnd()
        Dim file As String = TempCopy("sample.mkt")
        Dim f As main = NewMain(file)
        f.TabControl1.SelectedTab = f.tpExPaint
        Dim first As String = ""
        For i As Integer = 1 To 8
            f.btnExPaintCheck.PerformClick()
            Assert.True(f.hint2.Visible)
            Assert.Contains(CStr(f.oDict.ds.Tables(0).Select("kanji='" + f.hint2.Kanji + "'")(0)("translation")), f.TextBox1.Text)
            ' Only the first kanji is answered right and the other seven wrong, so the expected
            ' scores are +5 and -6 from an empty start.
            If i = 1 Then first = f.hint2.Kanji : f.btnExPaintRight.PerformClick() Else f.btnExPaintWrong.PerformClick()
        Next
        f.Close()
        For Each kv In Est4(file)
            ' Every kanji of the file must have been scored, so the eight checks have to cover the
            ' whole sample in one round.
            Assert.Equal(If(kv.Key = first, 5, -6), kv.Value)
        Next
    End Sub

    <Fact>
    Public Sub PaintTestPadTakesTheDrawingSettings()
        FixBaseDirectory()
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory & "app.ini")
        ini.WriteString("Common", "color", Color.Blue.ToArgb().ToString())
        ini.WriteString("Common", "gradient", "false")
        Try
            Dim f As main = NewMain(TempCopy("sample.mkt"))
            Assert.Equal(Color.Blue.ToArgb(), f.DrwBox1.ColorBrush.ToArgb())
            Assert.False(f.DrwBox1.Gradient)
            f.Close()
        Finally
            ' Restores fixed values (red as -65536, gradient on) rather than what the file held
            ' before.
            ini.WriteString("Common", "color", "-65536")
            ini.WriteString("Common", "gradient", "true")
        End Try
    End Sub

    <Fact>
    Public Sub DecodeKanji_EncodeKanji_RoundTripInSaveLayout()
        ' Two strokes: 2 points (10,20)-(30,40) and 3 points (5,5)-(6,6)-(7,7).
        Dim b() As Byte = {2, 1, 10, 20, 30, 40, 2, 5, 5, 6, 6, 7, 7}
        ' Byte layout, traced from the comment above: stroke count, then for each stroke its last
        ' point index followed by x,y byte pairs.
        Dim s As String = Convert.ToBase64String(b)
        Dim d As New DrwBox
        d.ColorBrush = Color.Blue
        d.DecodeKanji(s)
        d.RefreshPict(0)
        Assert.Equal(s, d.EncodeKanji())
        ' The point (20,30) lies on the first stroke's segment from (10,20) to (30,40), so it must
        ' carry the brush colour.
        Assert.Equal(Color.Blue.ToArgb, CType(d.Pict.Image, Bitmap).GetPixel(20, 30).ToArgb)
        Dim f As String = Path.GetTempFileName()
        d.Save(f)
        ' Save writes the raw bytes, not the Base64 text that EncodeKanji returns.
        Assert.Equal(b, IO.File.ReadAllBytes(f))
        d.NewPict()
        Assert.Equal("", d.EncodeKanji())
    End Sub

    <Fact>
    Public Sub Mouse_RecordsEachStrokeOnlyWhileButtonIsDownInDrawMode1()
        Dim d As New DrwBox
        d.NewPict()
        Assert.Equal(New Size(144, 144), d.Size)
        Dim mouse = Sub(ev As String, x As Integer, y As Integer)
                        ' Invokes Control's protected OnMouseDown, OnMouseMove or OnMouseUp on the
                        ' picture box through reflection, raising the same events a real mouse
                        ' would.
                        GetType(Control).GetMethod("OnMouse" + ev, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.Pict, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
                    End Sub
        mouse("Move", 50, 50)
        ' Down plus two moves makes three points with last index 2, Up adds no point, and an x
        ' beyond the 144-pixel box is stored as 127.
        mouse("Down", 10, 10) : mouse("Move", 20, 10) : mouse("Move", 300, 10) : mouse("Up", 300, 10)
        mouse("Down", 5, 60) : mouse("Move", 5, 70) : mouse("Up", 5, 70)
        Assert.Equal(New Byte() {2, 2, 10, 10, 52, 10, 127, 10, 1, 5, 60, 5, 70}, Convert.FromBase64String(d.EncodeKanji()))
        d.UndoStroke()
        Assert.Equal(New Byte() {1, 2, 10, 10, 52, 10, 127, 10}, Convert.FromBase64String(d.EncodeKanji()))
        d.DrawMode = 0
        mouse("Down", 1, 1) : mouse("Move", 9, 9) : mouse("Up", 9, 9)
        Assert.Equal(New Byte() {1, 2, 10, 10, 52, 10, 127, 10}, Convert.FromBase64String(d.EncodeKanji()))
        ' A slow stroke gives more moves than the last point index's byte holds: it ends at 255.
        d.DrawMode = 1
        mouse("Down", 0, 0)
        For i As Integer = 1 To 300
            mouse("Move", i Mod 100, 50)
        Next
        mouse("Up", 0, 50)
        ' Byte 8 is the new stroke's index byte, after the eight bytes of the first stroke; 301
        ' points do not fit a byte, so it stops at 255.
        Assert.Equal(255, Convert.FromBase64String(d.EncodeKanji())(8))
    End Sub

    <Fact>
    Public Sub SaveRes_AddsOrSubtractsWithNullAsZero()
        Dim file As String = TempCopy("sample.mkt")
        Dim t As trn_kanji_paint = NewTrainer(file, 20)
        ' Row 0 holds 日 here; with a seed of 3, the expected 8 shows a right answer adding 5,
        ' while 月 starts empty and ends at -6.
        t.oDict.ds.Tables(0).Rows(0)("est4") = 3
        t.Init()
        For i As Integer = 1 To 8
            t.getWord()
            t.SaveRes(t.cur_kanji.kanji = "日")
        Next
        ' Eight answers finish the round, but nothing is saved until the next getWord starts a new
        ' one.
        Assert.False(t.flagSave)
        t.getWord()
        Assert.True(t.flagSave)
        Dim e = Est4(file)
        Assert.Equal(8, e("日"))
        Assert.Equal(-6, e("月"))
    End Sub

    <Fact>
    Public Sub LearnedKanjiLeaveAtNextRound_NothingLeftGivesDash()
        Dim t As trn_kanji_paint = NewTrainer(TempCopy("sample.mkt"), 4)
        ' With wrong answers costing nothing, only 日 gets a score, 5, above the threshold of 4.
        t.wrong_answ = 0
        t.Init()
        For i As Integer = 1 To 8
            t.getWord()
            t.SaveRes(t.cur_kanji.kanji = "日")
        Next
        Dim seen As New List(Of String)
        For i As Integer = 1 To 7
            Assert.NotEqual("-", t.getWord())
            seen.Add(t.cur_kanji.kanji)
            t.SaveRes(True)
        Next
        Assert.Equal(7, seen.Distinct.Count)
        Assert.DoesNotContain("日", seen)
        ' After the second round all seven also have 5, so none is left and getWord returns the
        ' dash.
        Assert.Equal("-", t.getWord())
    End Sub
End Class
