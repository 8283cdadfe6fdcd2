Imports System.Xml
Imports System.Text.RegularExpressions

''' <summary>
''' The kanji of kanjidic2.xml (program folder) with a search. A double click or OK on a row fills
''' the owning Form1; the meaning is the one of the current cell's column, else the English one.
''' </summary>
Public Class KanjiList
    Public ml As MLClass
    Public oDict As DictKanji
    Dim dv As DataView

    ''' <summary>
    ''' A KANJIDIC2 file as a table: literal, ja_on, ja_kun, meaning, meaning_fr, meaning_es,
    ''' meaning_pt, grade, jlvl; several readings or meanings are joined with ", ".
    ''' </summary>
    Public Shared Function LoadKanjidic(ByVal file As String) As DataTable
        Dim dt As New DataTable("kanjidic2")
        For Each n As String In New String() {"literal", "ja_on", "ja_kun", "meaning", "meaning_fr", "meaning_es", "meaning_pt", "grade", "jlvl"}
            dt.Columns.Add(n)
        Next
        Dim r As DataRow = Nothing
        Using x As XmlReader = OpenXml(file)
            While Not x.EOF
                Dim col As String = Nothing
                If x.NodeType = XmlNodeType.Element Then
                    Select Case x.Name
                        Case "character" : r = dt.Rows.Add()
                        Case "literal", "grade" : col = x.Name
                        Case "jlpt" : col = "jlvl"
                        Case "reading" : col = x.GetAttribute("r_type")
                        Case "meaning" : col = "meaning" & If(x.GetAttribute("m_lang") Is Nothing, "", "_" & x.GetAttribute("m_lang"))
                    End Select
                End If
                If col IsNot Nothing AndAlso dt.Columns.Contains(col) Then
                    AddText(r, col, x.ReadElementContentAsString())
                Else
                    x.Read()
                End If
            End While
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' Reader of the big dictionary files: their internal DTD is parsed (JMdict's entities).
    ''' </summary>
    Public Shared Function OpenXml(ByVal file As String) As XmlReader
        Dim st As New XmlReaderSettings()
        st.DtdProcessing = DtdProcessing.Parse
        st.MaxCharactersFromEntities = 0
        Return XmlReader.Create(file, st)
    End Function

    Public Shared Sub AddText(ByVal r As DataRow, ByVal col As String, ByVal v As String)
        r(col) = If(IsDBNull(r(col)), v, r(col) & ", " & v)
    End Sub

    ''' <summary>
    ''' RowFilter keeping the rows where one of cols contains text; an empty text keeps all.
    ''' </summary>
    Public Shared Function SearchFilter(ByVal cols() As String, ByVal text As String) As String
        If text = "" Then Return ""
        Dim s As String = Regex.Replace(text, "[\[\]*%]", "[$0]").Replace("'", "''")
        Return String.Join(" OR ", Array.ConvertAll(cols, Function(c) c & " LIKE '%" & s & "%'"))
    End Function

    Private Sub KanjiList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        Me.Text = ml.getElement(Me.Name, "0", "0").text
        For Each c As Control In Me.Controls
            ml.setLangContrl(Me.Name, c)
        Next
        ml.setLangGrid(Me.Name, dg)
        dg.DefaultCellStyle.Font = New Font(ini.GetString("Font", "fontname", "MS Mincho"), 12)
        dg.AutoGenerateColumns = False
        dv = New DataView(LoadKanjidic(AppDomain.CurrentDomain.BaseDirectory + "kanjidic2.xml"))
        dg.DataSource = dv
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        dv.RowFilter = SearchFilter(New String() {"literal", "ja_on", "ja_kun", "meaning", "meaning_fr", "meaning_es", "meaning_pt"}, TextBox1.Text)
    End Sub

    Sub ChooseRow()
        If dg.CurrentRow Is Nothing Then Return
        Dim r As DataRowView = dg.CurrentRow.DataBoundItem
        Dim m As String = dg.Columns(dg.CurrentCell.ColumnIndex).Name
        If Not m.StartsWith("meaning") Then m = "meaning"
        Dim f As Form1 = CType(Me.Owner, Form1)
        f.KanjiText = r("literal").ToString
        f.onreadText = r("ja_on").ToString
        f.kunreadText = r("ja_kun").ToString
        f.TranslationText = r(m).ToString
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ChooseRow()
    End Sub

    Private Sub dg_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellDoubleClick
        If e.RowIndex >= 0 Then ChooseRow()
    End Sub
End Class
