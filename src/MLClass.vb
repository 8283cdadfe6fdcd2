''' <summary>
''' Supplies the interface text in the chosen language. LoadLang must run first: it reads the
''' language file into a private table keyed by form, element and sub-element, loads two
''' language-code tables, and caches in public fields the strings that other forms use for captions,
''' combo items and result pages. The setLang methods walk controls, menus, grids and toolbars and
''' fill each one's text from that table. When a row is absent, setText leaves the text unchanged,
''' while getElement yields Nothing fields.
''' </summary>
Public Class MLClass
    Public EnglishKeyboard As String = "00000409"
    Public NationalKeyboard As String = "00000419"
    ''' <summary>
    ''' Table 0 of this set is searched with Rows.Find on three values, so the language file must
    ''' carry a schema whose primary key is (form, element, sub-element); otherwise Find throws.
    ''' </summary>
    Dim ds As DataSet = New DataSet
    Public ds_lang As DataSet = New DataSet
    Public ds_lang_en As DataSet = New DataSet
    Public LangEng As String = ""
    Public Lang As String = ""
    Public tTitle As String = ""
    Public tOn As String = ""
    Public tKun As String = ""
    Public tTransl As String = ""
    Public tRight As String = ""
    Public tNotFound As String = ""
    Public tNotTyped As String = ""
    Public tMiss As String = ""
    Public tKana As String = ""

    Public literal As String = ""
    Public ja_on As String = ""
    Public ja_kun As String = ""
    Public meaning As String = ""
    Public meaning_fr As String = ""
    Public meaning_es As String = ""
    Public meaning_pt As String = ""

    Public ShowAll As String = ""
    Public Kanji As String = ""
    Public Kana As String = ""
    Public English As String = ""
    Public SecLang As String = ""

    Public NotRightDict As String = ""
    Public text01 As String = ""
    Public text02 As String = ""
    Public text03 As String = ""
    Public text04 As String = ""
    Public text05 As String = ""
    Public text07 As String = ""
    Public text08 As String = ""
    Public text09 As String = ""
    Public text10 As String = ""

    Public langfile As String
    ''' <summary>
    ''' langfile is a bare file name resolved inside the program's Lang folder, so it has to be set
    ''' before this call.
    ''' </summary>
    Public Sub LoadLang()
        ds.ReadXml(System.AppDomain.CurrentDomain.BaseDirectory & "Lang\" & Me.langfile)
        ds_lang.ReadXml(System.AppDomain.CurrentDomain.BaseDirectory & "Lang\" & "langcode.xml")
        ds_lang_en.ReadXml(System.AppDomain.CurrentDomain.BaseDirectory & "Lang\" & "langcode_en.xml")

        ' A key that the language file lacks leaves its field Nothing, because getElement returns
        ' an empty structure.
        tTitle = getElement("main", "result_test", "title").text
        tOn = getElement("main", "result_test", "onread").text
        tKun = getElement("main", "result_test", "kunread").text
        tTransl = getElement("main", "result_test", "translation").text
        tRight = getElement("main", "result_test", "right").text
        tNotFound = getElement("main", "result_test", "not_found").text
        tNotTyped = getElement("main", "result_test", "not_typed").text
        tMiss = getElement("main", "result_test", "miss").text
        tKana = getElement("main", "result_test", "kana").text

        literal = getElement("KanjiList", "dg", "literal").text
        ja_on = getElement("KanjiList", "dg", "ja_on").text
        ja_kun = getElement("KanjiList", "dg", "ja_kun").text
        meaning = getElement("KanjiList", "dg", "meaning").text
        meaning_fr = getElement("KanjiList", "dg", "meaning_fr").text
        meaning_es = getElement("KanjiList", "dg", "meaning_es").text
        meaning_pt = getElement("KanjiList", "dg", "meaning_pt").text


        ' The cbFilter sub-elements "0" to "4" give the filter choices in the order the word list
        ' shows them.
        ShowAll = getElement("WordList", "cbFilter", "0").text
        Kanji = getElement("WordList", "cbFilter", "1").text
        Kana = getElement("WordList", "cbFilter", "2").text
        English = getElement("WordList", "cbFilter", "3").text
        SecLang = getElement("WordList", "cbFilter", "4").text

        NotRightDict = getElement("Common", "NotRightDict", "0").text
        text01 = getElement("Common", "text01", "0").text
        text02 = getElement("Common", "text02", "0").text
        text03 = getElement("Common", "text03", "0").text
        text04 = getElement("Common", "text04", "0").text
        text05 = getElement("Common", "text05", "0").text
        text07 = getElement("Common", "text07", "0").text
        text08 = getElement("Common", "text08", "0").text
        text10 = getElement("Common", "text10", "0").text

        ' The defaults above remain when the language file has no such extended property. When the
        ' property exists, it is a str_code that is translated through langcode.xml.
        If Not ds.ExtendedProperties("EnglishKeyboard") Is Nothing Then EnglishKeyboard = getLangCode(ds.ExtendedProperties("EnglishKeyboard"))
        If Not ds.ExtendedProperties("NationalKeyboard") Is Nothing Then NationalKeyboard = getLangCode(ds.ExtendedProperties("NationalKeyboard"))


    End Sub
    Public Function getProp(ByVal name As String) As String
        Dim ret As String = ""
        ' A missing property gives an empty string rather than Nothing.
        If Not ds.ExtendedProperties(name) Is Nothing Then ret = ds.ExtendedProperties(name)
        Return ret
    End Function

    Public Function getLangCode(ByVal str_code As String) As String
        ' The first matching row wins. With no match, dr is empty and dr(0) throws. The code is
        ' put into the filter unescaped, so a quote in it breaks the expression.
        Dim dr As DataRow() = ds_lang.Tables(0).Select("str_code='" & str_code & "'")
        Return dr(0).Item("hex_code")
    End Function

    Public Function getListElem(ByVal frm As String) As DataRow()
        ' All rows of the form except those whose element is "0".
        Return ds.Tables(0).Select("element<>'0' and form='" & frm & "'")
    End Function
    Public Sub setText(ByVal frm As String, ByRef cntrl As Control)
        Dim dr As DataRow
        ' Controls take sub-element "0". With no row, the designer text stays.
        dr = ds.Tables(0).Rows.Find({frm, cntrl.Name, "0"})
        If Not dr Is Nothing Then
            cntrl.Text = dr.Item("text")
        End If
    End Sub
    Public Sub setText(ByVal frm As String, ByRef menu As ToolStripMenuItem)
        Dim dr As DataRow
        dr = ds.Tables(0).Rows.Find({frm, menu.Name, "0"})
        If Not dr Is Nothing Then
            menu.Text = dr.Item("text")
        End If
    End Sub
    Public Function getElement(ByVal frm As String, ByVal elem As String, ByVal subelem As String) As MLClass.elem
        Dim result As New elem
        Dim dr As DataRow
        ' For example, KanjiList's title is ("KanjiList", "0", "0"), and each grid header is
        ' (form, grid name, column name).
        dr = ds.Tables(0).Rows.Find({frm, elem, subelem})
        If Not dr Is Nothing Then
            result.text = dr.Item("text")
            result.hint = dr.Item("hint")
            result.comment = dr.Item("comment")
        End If
        Return result
    End Function
    Public Structure elem
        Dim text As String
        Dim hint As String
        Dim comment As String
    End Structure
    Public Sub setLangContrl(ByVal frm As String, ByVal cntrl As Control)
        ' Depth-first: children are done before their parent, and containers such as panels and
        ' group boxes are covered by the recursion.
        If cntrl.HasChildren = True Then
            Dim i As Integer
            For i = 0 To cntrl.Controls.Count - 1
                setLangContrl(frm, cntrl.Controls(i))
            Next
        End If
        setText(frm, cntrl)
    End Sub
    Public Sub setLangMenu(ByVal frm As String, ByVal menu As ToolStripMenuItem)

        Dim i As Integer
        For i = 0 To menu.DropDownItems.Count - 1
            ' The exact type-name test skips separators and other item kinds. It also skips
            ' classes derived from ToolStripMenuItem.
            If menu.DropDownItems(i).GetType().Name = "ToolStripMenuItem" Then
                setLangMenu(frm, menu.DropDownItems(i))
            End If
        Next
        setText(frm, menu)
    End Sub
    Public Sub setLangGrid(ByVal frm As String, ByVal dg As DataGridView)
        Dim i As Integer
        For i = 0 To dg.ColumnCount - 1
            ' Each column is looked up twice: text becomes the header and hint becomes the
            ' tooltip. A missing row therefore blanks both.
            dg.Columns(i).HeaderText = getElement(frm, dg.Name, dg.Columns(i).Name).text
            dg.Columns(i).ToolTipText = getElement(frm, dg.Name, dg.Columns(i).Name).hint
        Next
    End Sub
    Public Sub setLangMenuButton(ByVal frm As String, ByVal ts As ToolStrip)
        Dim i As Integer
        For i = 0 To ts.Items.Count - 1
            ' Only plain ToolStripButton items are renamed, keyed by the toolbar's name and the
            ' item's name.
            If (ts.Items(i).GetType().Name = "ToolStripButton") Then
                ts.Items(i).Text = getElement(frm, ts.Name, ts.Items(i).Name).text
            End If
        Next
    End Sub
End Class
