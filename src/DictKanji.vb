Imports System.Data
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

''' <summary>
''' The dictionary: kanji, their words, sections (groups), the kanji-section links and params, kept
''' in one DataSet that is saved as XML with its schema (.mkt).
''' </summary>
Public Class DictKanji
    ' Marks a file as this program's dictionary (ExtendedProperties "codedb").
    Public ReadOnly codedb As String = "MLKanjiTrainer.dict"
    Public ds As DataSet
    Public filename As String = ""
    Public fontname As String
    Public filtDt As DataTable
    Public filtDt_wrd As DataTable

    Public Sub CreateTable()
        ds = New DataSet("dict")
        Dim t As DataTable = ds.Tables.Add("kanji")
        AddCode(t)
        For Each n As String In New String() {"kanji", "onread", "kunread", "translation", "description", "stroke"}
            t.Columns.Add(n)
        Next
        AddEst(t, 6)

        Dim w As DataTable = ds.Tables.Add("words")
        AddCode(w)
        w.Columns.Add("kanji")
        w.Columns.Add("kana")
        w.Columns.Add("translation")
        w.Columns.Add("parcode", GetType(Integer))
        AddEst(w, 2)
        ds.Relations.Add("kanji_words", t.Columns("code"), w.Columns("parcode"), False)

        Dim s As DataTable = ds.Tables.Add("section")
        s.PrimaryKey = New DataColumn() {s.Columns.Add("code", GetType(Integer))}
        s.Columns.Add("name")
        s.Columns.Add("default", GetType(Integer))

        Dim ws As DataTable = ds.Tables.Add("word_sect")
        ws.PrimaryKey = New DataColumn() {ws.Columns.Add("code_word", GetType(Integer)), ws.Columns.Add("code_sect", GetType(Integer))}

        Dim p As DataTable = ds.Tables.Add("param")
        p.PrimaryKey = New DataColumn() {p.Columns.Add("name")}
        p.Columns.Add("val")
        p.Rows.Add("filter", "0")
    End Sub

    Private Sub AddCode(ByVal t As DataTable)
        Dim c As DataColumn = t.Columns.Add("code", GetType(Integer))
        c.AutoIncrement = True
        c.AutoIncrementSeed = 1
        t.PrimaryKey = New DataColumn() {c}
    End Sub

    Private Sub AddEst(ByVal t As DataTable, ByVal n As Integer)
        For i As Integer = 1 To n
            t.Columns.Add("est" & i, GetType(Integer))
        Next
    End Sub

    ''' <summary>
    ''' Loads a file into CreateTable's schema, so tables, columns or the filter row that an older
    ''' file lacks are still there.
    ''' </summary>
    Public Sub XmlToTable(ByVal file As String)
        Dim f As New DataSet
        f.ReadXml(file)
        CreateTable()
        ds.Merge(f)
        For Each k As Object In f.ExtendedProperties.Keys
            ds.ExtendedProperties(k) = f.ExtendedProperties(k)
        Next
        ds.AcceptChanges()
        filename = file
    End Sub

    Public Sub TableToXml(ByVal file As String)
        ds.WriteXml(file, XmlWriteMode.WriteSchema)
        ds.AcceptChanges()
        filename = file
    End Sub

    ''' <summary>
    ''' filtDt: all kanji when param filter is "0", else those linked to a default section.
    ''' filtDt_wrd: the words of the kanji in filtDt.
    ''' </summary>
    Public Sub SetFilter()
        Dim all As Boolean = ds.Tables("param").Rows.Find("filter")("val") = "0"
        Dim codes As New HashSet(Of Integer)
        For Each s As DataRow In ds.Tables("section").Select("[default]=1")
            For Each l As DataRow In ds.Tables("word_sect").Select("code_sect=" & s("code"))
                codes.Add(l("code_word"))
            Next
        Next
        filtDt = ds.Tables(0).Clone()
        For Each r As DataRow In ds.Tables(0).Select()
            If all OrElse codes.Contains(r("code")) Then filtDt.ImportRow(r)
        Next
        filtDt_wrd = ds.Tables(1).Clone()
        For Each r As DataRow In ds.Tables(1).Select()
            If Not IsDBNull(r("parcode")) AndAlso filtDt.Rows.Find(r("parcode")) IsNot Nothing Then filtDt_wrd.ImportRow(r)
        Next
    End Sub

    ''' <summary>
    ''' Adds kanji from Tab-separated UTF-8 lines: kanji, onread, kunread, translation[, description].
    ''' </summary>
    Public Sub ImportTable(ByVal file As String)
        For Each line As String In System.IO.File.ReadAllLines(file, Encoding.UTF8)
            If line.Trim() = "" Then Continue For
            Dim p() As String = (line & vbTab & vbTab & vbTab & vbTab).Split(vbTab)
            Dim r As DataRow = ds.Tables(0).NewRow()
            r("kanji") = p(0)
            r("onread") = p(1)
            r("kunread") = p(2)
            r("translation") = p(3)
            r("description") = p(4)
            ds.Tables(0).Rows.Add(r)
        Next
    End Sub

    ''' <summary>
    ''' Adds words from Tab-separated UTF-8 lines: kanji, kana, translation. Each word gets as
    ''' parcode the code of the first dictionary kanji that it contains.
    ''' </summary>
    Public Sub ImportTable2(ByVal file As String)
        Dim map As New Dictionary(Of String, Integer)
        For Each k As DataRow In ds.Tables(0).Select()
            If Not map.ContainsKey(k("kanji").ToString) Then map.Add(k("kanji").ToString, k("code"))
        Next
        For Each line As String In System.IO.File.ReadAllLines(file, Encoding.UTF8)
            If line.Trim() = "" Then Continue For
            Dim p() As String = (line & vbTab & vbTab).Split(vbTab)
            Dim r As DataRow = ds.Tables(1).NewRow()
            r("kanji") = p(0)
            r("kana") = p(1)
            r("translation") = p(2)
            For Each i As Integer In StringInfo.ParseCombiningCharacters(p(0))
                Dim c As String = StringInfo.GetNextTextElement(p(0), i)
                If map.ContainsKey(c) Then r("parcode") = map(c) : Exit For
            Next
            ds.Tables(1).Rows.Add(r)
        Next
    End Sub
End Class
