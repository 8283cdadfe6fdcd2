Imports System.Data
Imports System.IO
Imports System.Text
Imports Xunit

Public Class DictKanjiTests
    ''' <summary>
    ''' Adds two kanji with Nothing in the code column; the other tests rely on the codes that get
    ''' filled in, 日 as 1 and 月 as 2 (Find(2), parcode 1 and 2).
    ''' </summary>
    Private Function NewDict() As MLKanjiTrainer.DictKanji
        Dim d As New MLKanjiTrainer.DictKanji()
        d.CreateTable()
        d.ds.Tables(0).Rows.Add(Nothing, "日", "ニチ", "ひ", "sun")
        d.ds.Tables(0).Rows.Add(Nothing, "月", "ゲツ", "つき", "moon")
        Return d
    End Function

    Private Function TempFile(ByVal ext As String) As String
        ' A Guid name gives each call its own file, so the tests share no temp files.
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ext)
    End Function

    <Fact>
    Public Sub SetFilter_KeepsKanjiOfDefaultSectionsAndTheirWords()
        Dim d As MLKanjiTrainer.DictKanji = NewDict()
        d.ds.Tables(1).Rows.Add(Nothing, "日本", "にほん", "Japan", 1)
        d.ds.Tables(1).Rows.Add(Nothing, "月曜日", "げつようび", "Monday", 2)
        ' The two word_sect rows put 月 (code 2) in section 1, whose last value is 1, and 日 in
        ' section 2, whose last value is 0; with filter 1 only 月 remains, along with the word
        ' whose last value is 2.
        d.ds.Tables("section").Rows.Add(1, "on", 1)
        d.ds.Tables("section").Rows.Add(2, "off", 0)
        d.ds.Tables("word_sect").Rows.Add(2, 1)
        d.ds.Tables("word_sect").Rows.Add(1, 2)
        d.ds.Tables("param").Rows.Find("filter")("val") = "1"
        d.SetFilter()
        Assert.Equal(1, d.filtDt.Rows.Count)
        Assert.Equal("月", CStr(d.filtDt.Rows(0)("kanji")))
        Assert.Equal(1, d.filtDt_wrd.Rows.Count)
        Assert.Equal("月曜日", CStr(d.filtDt_wrd.Rows(0)("kanji")))

        ' Filter 0 brings both kanji and both words back.
        d.ds.Tables("param").Rows.Find("filter")("val") = "0"
        d.SetFilter()
        Assert.Equal(2, d.filtDt.Rows.Count)
        Assert.Equal(2, d.filtDt_wrd.Rows.Count)
    End Sub

    <Fact>
    Public Sub SaveAndLoad_KeepExtendedPropertiesAndScores()
        Dim d As MLKanjiTrainer.DictKanji = NewDict()
        ' Rows(1) is 月, which has code 2, so Find(2) reads this score back after the round trip,
        ' while 日 keeps a null est5.
        d.ds.Tables(0).Rows(1)("est5") = 7
        d.ds.ExtendedProperties("codedb") = d.codedb
        d.ds.ExtendedProperties("author") = "A"
        Dim f As String = TempFile(".mkt")
        d.TableToXml(f)
        Dim d2 As New MLKanjiTrainer.DictKanji()
        d2.CreateTable()
        d2.XmlToTable(f)
        File.Delete(f)
        Assert.Equal(d.codedb, CStr(d2.ds.ExtendedProperties("codedb")))
        Assert.Equal("A", CStr(d2.ds.ExtendedProperties("author")))
        Assert.Equal(7, CInt(d2.ds.Tables(0).Rows.Find(2)("est5")))
        Assert.True(IsDBNull(d2.ds.Tables(0).Rows.Find(1)("est5")))
        ' XmlToTable also records the path it loaded in filename.
        Assert.Equal(f, d2.filename)
    End Sub

    <Fact>
    Public Sub ImportTable_AddsKanjiLinesWithOptionalDescription()
        Dim d As MLKanjiTrainer.DictKanji = NewDict()
        Dim f As String = TempFile(".txt")
        ' Fields are tab separated: kanji, on reading, kun reading, translation and an optional
        ' description; the blank line adds no row, so 2 + 2 rows give 4.
        File.WriteAllText(f, "火" & vbTab & "カ" & vbTab & "ひ" & vbTab & "fire" & vbLf & vbLf &
                          "水" & vbTab & "スイ" & vbTab & "みず" & vbTab & "water" & vbTab & "element" & vbLf, Encoding.UTF8)
        d.ImportTable(f)
        File.Delete(f)
        Assert.Equal(4, d.ds.Tables(0).Rows.Count)
        Assert.Equal("fire", CStr(d.ds.Tables(0).Rows(2)("translation")))
        ' A line with four fields gets an empty string, not null, as its description.
        Assert.Equal("", CStr(d.ds.Tables(0).Rows(2)("description")))
        Assert.Equal("element", CStr(d.ds.Tables(0).Rows(3)("description")))
    End Sub

    <Fact>
    Public Sub ImportTable2_LinksEachWordToTheFirstKanjiItContains()
        Dim d As MLKanjiTrainer.DictKanji = NewDict()
        Dim f As String = TempFile(".txt")
        ' Words have kanji, kana and translation; 本 is not in the dictionary, so 本日 links to 日
        ' (code 1), and 月日 links to 月 (code 2), its first character that is a known kanji.
        File.WriteAllText(f, "本日" & vbTab & "ほんじつ" & vbTab & "today" & vbLf & vbLf &
                          "月日" & vbTab & "つきひ" & vbTab & "days" & vbLf, Encoding.UTF8)
        d.ImportTable2(f)
        File.Delete(f)
        Assert.Equal(2, d.ds.Tables(1).Rows.Count)
        Assert.Equal(1, CInt(d.ds.Tables(1).Rows(0)("parcode")))
        Assert.Equal(2, CInt(d.ds.Tables(1).Rows(1)("parcode")))
    End Sub

    <Fact>
    Public Sub IniFile_WriteThenRead_MissingKeyGivesDefault()
        Dim f As String = TempFile(".ini")
        Dim ini As New MLKanjiTrainer.IniFile(f)
        ini.WriteString("Font", "fontsizehint", "23")
        ini.WriteString("Common", "ime", "true")
        ' A second write to the same key replaces its value.
        ini.WriteString("Font", "fontsizehint", "30")
        Dim ini2 As New MLKanjiTrainer.IniFile(f)
        ' Section and key are looked up without regard to case.
        Assert.Equal("30", ini2.GetString("font", "FontSizeHint", "x"))
        Assert.Equal("true", ini2.GetString("Common", "ime", "false"))
        Assert.Equal("MS Mincho", ini2.GetString("Font", "fontname", "MS Mincho"))
        ' Four lines fit two section headers and two keys, so the second write did not add another
        ' fontsizehint line.
        Assert.Equal(4, File.ReadAllLines(f).Length)
        File.Delete(f)
    End Sub
End Class
