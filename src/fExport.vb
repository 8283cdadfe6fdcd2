Imports System.IO
Imports System.Linq

''' <summary>
''' Writes the kanji of kanjidic2.xml (program folder) whose grade or JLPT level is checked to a
''' new dictionary, with the meanings of the chosen language as translation. Scores stay null.
''' </summary>
Public Class fExport
    Public ml As MLClass
    Dim dt As DataTable
    ReadOnly cols() As String = {"meaning", "meaning_fr", "meaning_es", "meaning_pt"}
    ReadOnly langs() As String = {"English", "French", "Spanish", "Portuguese"}

    Private Sub fExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fname As String = AppDomain.CurrentDomain.BaseDirectory() + "kanjidic2.xml"
        Me.Text = ml.getElement(Me.Name, "0", "0").text
        For Each c As Control In Me.Controls
            ml.setLangContrl(Me.Name, c)
        Next
        If Not File.Exists(fname) Then
            MsgBox(ml.getElement("Common", "text06", "0").text)
            Me.Close()
            Return
        End If
        dt = KanjiList.LoadKanjidic(fname)
        FillList(clbGrade, "grade")
        FillList(clbJlpt, "jlvl")
        cbLang.Items.AddRange(New String() {ml.meaning, ml.meaning_fr, ml.meaning_es, ml.meaning_pt})
        cbLang.SelectedIndex = 0
    End Sub

    ' The values of the column that the file holds, in numeric order.
    Sub FillList(ByVal lst As CheckedListBox, ByVal col As String)
        Dim v As New SortedSet(Of Integer)
        For Each r As DataRow In dt.Select(col & " IS NOT NULL")
            v.Add(CInt(r(col)))
        Next
        For Each i As Integer In v
            lst.Items.Add(i.ToString)
        Next
    End Sub

    ''' <summary>
    ''' Writes the chosen kanji to file, with codedb and the metadata (language, description of the
    ''' chosen grades and levels).
    ''' </summary>
    Public Sub SaveDict(ByVal file As String)
        Dim d As New DictKanji
        d.CreateTable()
        For Each r As DataRow In dt.Rows
            If clbGrade.CheckedItems.Contains(r("grade").ToString) OrElse clbJlpt.CheckedItems.Contains(r("jlvl").ToString) Then
                d.ds.Tables(0).Rows.Add(Nothing, r("literal"), r("ja_on").ToString.Replace(".", ""), r("ja_kun").ToString.Replace(".", ""), r(cols(cbLang.SelectedIndex)))
            End If
        Next
        d.ds.ExtendedProperties("codedb") = d.codedb
        d.ds.ExtendedProperties("language") = langs(cbLang.SelectedIndex)
        d.ds.ExtendedProperties("author") = "KANJIDIC2"
        d.ds.ExtendedProperties("version") = "1.0"
        d.ds.ExtendedProperties("description") = "KANJIDIC2: " & lbGrade.Text & " " & String.Join(", ", clbGrade.CheckedItems.Cast(Of String)) & "; " & lbJlpt.Text & " " & String.Join(", ", clbJlpt.CheckedItems.Cast(Of String))
        d.TableToXml(file)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim sdlg As New SaveFileDialog()
        sdlg.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() + "dict"
        sdlg.Filter = "mkt files (*.mkt)|*.mkt|All files (*.*)|*.*"
        If sdlg.ShowDialog() = DialogResult.OK Then
            SaveDict(sdlg.FileName)
            Me.Close()
        End If
    End Sub
End Class
