''' <summary>
''' fExport writes the kanji of kanjidic2.xml chosen by grade or JLPT level to a dictionary file.
''' </summary>
<Collection("kanjidic2")>
Public Class ExportTests
    <Fact>
    Public Sub SaveDict_WritesTheCheckedGradesAndLevelsWithTheChosenMeanings()
        Dim k As String = LookupTests.Place("kanjidic2.xml")
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mkt")
        Try
            Dim x As New fExport
            x.ml = LookupTests.NewMl()
            x.Show()
            ' Grades and JLPT levels from the test file are listed in ascending order.
            Assert.Equal("1|2|3|8", String.Join("|", x.clbGrade.Items.Cast(Of String)))
            Assert.Equal("1|2|4", String.Join("|", x.clbJlpt.Items.Cast(Of String)))
            ' Index 1 checks grade 2 and JLPT level 2, and cbLang index 1 picks French meanings,
            ' as the language and description properties then show.
            x.clbGrade.SetItemChecked(1, True)
            x.clbJlpt.SetItemChecked(1, True)
            x.cbLang.SelectedIndex = 1
            x.SaveDict(f)
            x.Close()

            Dim d As New DictKanji
            d.CreateTable()
            d.XmlToTable(f)
            Assert.Equal(d.codedb, CStr(d.ds.ExtendedProperties("codedb")))
            Assert.Equal("French", CStr(d.ds.ExtendedProperties("language")))
            Assert.Equal("KANJIDIC2: Grade 2; JLPT level 2", CStr(d.ds.ExtendedProperties("description")))
            Dim t As DataTable = d.ds.Tables(0)
            Assert.Equal(2, t.Rows.Count)
            Assert.Equal({"語", "ゴ", "かたる, かたらう", "mot"}, {t.Rows(0)("kanji"), t.Rows(0)("onread"), t.Rows(0)("kunread"), t.Rows(0)("translation")})
            ' A kanji without a kun reading is written with an empty string.
            Assert.Equal({"漢", "カン", "", "Chine"}, {t.Rows(1)("kanji"), t.Rows(1)("onread"), t.Rows(1)("kunread"), t.Rows(1)("translation")})
        Finally
            File.Delete(k)
            File.Delete(f)
        End Try
    End Sub
End Class
