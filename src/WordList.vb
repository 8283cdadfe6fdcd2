Imports System.Xml

''' <summary>
''' The JMdict entries (file JMDict in the program folder) whose kanji hold SetKanji, as
''' uc_word_list items. cbFilter chooses what the search looks at (0: everything). A double click
''' on an item, or a click and OK, fills the owning kanji_word; the Russian gloss goes when its
''' line was clicked, else the English one.
''' </summary>
Public Class WordList
    Public ml As MLClass
    Public oDict As DictKanji
    Public SetKanji As String
    ' Items shown at most: a common kanji is in thousands of entries; the search narrows them.
    Const MaxItems As Integer = 30
    ''' <summary>
    ''' The view over every entry LoadJMDict kept; Search_Changed sets its RowFilter and ShowItems
    ''' reads its first rows in view order.
    ''' </summary>
    Dim dv As DataView
    ''' <summary>
    ''' The item last clicked. ShowItems resets it to Nothing because it disposes the old items, and
    ''' ChooseItem does nothing while it is Nothing.
    ''' </summary>
    Dim cur As uc_word_list
    ''' <summary>
    ''' True when the last click came from the item's TextBox4; Item_Click sets it together with
    ''' cur.
    ''' </summary>
    Dim cur_rus As Boolean

    ''' <summary>
    ''' The entries with a keb holding kanji: kebs, rebs, English and Russian glosses, each
    ''' joined with ", ".
    ''' </summary>
    Function LoadJMDict(ByVal file As String, ByVal kanji As String) As DataTable
        Dim dt As New DataTable("JMdict")
        For Each n As String In New String() {"kanji", "kana", "transl", "transl_rus"}
            dt.Columns.Add(n)
        Next
        Dim r As DataRow = Nothing
        Using x As XmlReader = KanjiList.OpenXml(file)
            ' ReadElementContentAsString already moves past the element, so Read runs only when no
            ' column was picked; calling both would skip the next node.
            While Not x.EOF
                Dim col As String = Nothing
                If x.NodeType = XmlNodeType.Element Then
                    Select Case x.Name
                        Case "entry" : r = dt.NewRow()
                        Case "keb" : col = "kanji"
                        Case "reb" : col = "kana"
                        Case "gloss"
                            ' GetAttribute gives Nothing when there is no xml:lang, so an untagged
                            ' gloss counts as English. Glosses in other languages leave col
                            ' Nothing and are skipped.
                            Select Case x.GetAttribute("xml:lang")
                                Case Nothing, "eng" : col = "transl"
                                Case "rus" : col = "transl_rus"
                            End Select
                    End Select
                ElseIf x.NodeType = XmlNodeType.EndElement AndAlso x.Name = "entry" AndAlso r("kanji").ToString.Contains(kanji) Then
                    dt.Rows.Add(r)
                End If
                If col IsNot Nothing Then
                    KanjiList.AddText(r, col, x.ReadElementContentAsString())
                Else
                    x.Read()
                End If
            End While
        End Using
        Return dt
    End Function

    Private Sub WordList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ml.getElement(Me.Name, "0", "0").text
        For Each c As Control In Me.Controls
            ml.setLangContrl(Me.Name, c)
        Next
        dv = New DataView(LoadJMDict(AppDomain.CurrentDomain.BaseDirectory + "JMDict", SetKanji))
        cbFilter.Items.AddRange(New String() {ml.ShowAll, ml.Kanji, ml.Kana, ml.English, ml.SecLang})
        ' Setting the index raises SelectedIndexChanged, so Search_Changed fills the panel the
        ' first time; dv must exist before this line.
        cbFilter.SelectedIndex = 0
    End Sub

    Sub ShowItems()
        cur = Nothing
        pnl.SuspendLayout()
        ' Disposing a control removes it from pnl.Controls, so index 0 always holds the next one
        ' and the loop ends when the panel is empty.
        While pnl.Controls.Count > 0
            pnl.Controls(0).Dispose()
        End While
        ' For example, 250 matches show rows 0 to 29; no match runs no pass.
        For i As Integer = 0 To Math.Min(dv.Count, MaxItems) - 1
            Dim it As New uc_word_list
            it.Kanji = dv(i)("kanji").ToString
            it.Kana = dv(i)("kana").ToString
            it.Translation = dv(i)("transl").ToString
            it.Translation_rus = dv(i)("transl_rus").ToString
            it.lbKanji.Text = ml.Kanji
            it.lbKana.Text = ml.Kana
            it.lbTransl.Text = ml.English
            it.SetFont(oDict.fontname)
            ' Handlers go on the item's child controls, so in Item_Click the sender's Parent is
            ' the uc_word_list.
            For Each c As Control In it.Controls
                AddHandler c.Click, AddressOf Item_Click
                AddHandler c.DoubleClick, AddressOf Item_DoubleClick
            Next
            pnl.Controls.Add(it)
        Next
        pnl.ResumeLayout()
    End Sub

    Private Sub Search_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, cbFilter.SelectedIndexChanged
        Dim cols() As String = {"kanji", "kana", "transl", "transl_rus"}
        ' Index 0 searches all four columns; any other index picks one, so index 3 (English) gives
        ' cols(2), transl.
        If cbFilter.SelectedIndex > 0 Then cols = New String() {cols(cbFilter.SelectedIndex - 1)}
        dv.RowFilter = KanjiList.SearchFilter(cols, TextBox1.Text)
        ShowItems()
    End Sub

    Private Sub Item_Click(ByVal sender As Object, ByVal e As EventArgs)
        If cur IsNot Nothing Then cur.BackColor = pnl.BackColor
        cur = sender.Parent
        cur_rus = sender Is cur.TextBox4
        cur.BackColor = SystemColors.Highlight
    End Sub

    Private Sub Item_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Item_Click(sender, e)
        ChooseItem()
    End Sub

    Sub ChooseItem()
        If cur Is Nothing Then Return
        ' Owner must be the kanji_word form that opened this list; the cast fails for any other
        ' form.
        Dim f As kanji_word = CType(Me.Owner, kanji_word)
        f.KanjiText = cur.Kanji
        f.KanaText = cur.Kana
        f.TranslationText = If(cur_rus, cur.Translation_rus, cur.Translation)
        Me.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ChooseItem()
    End Sub
End Class
