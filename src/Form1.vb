' Edits a kanji dictionary held in a DictKanji DataSet, where Tables(0) holds kanji rows found by
' code and Tables(1) holds word rows linked to a kanji through parcode. Picking a grid row copies
' its cells into the text boxes and the stroke drawing and sets cur_cod. mode switches the fields
' between view (any value but 1 or 2), insert (1) and edit (2), and SaveRow writes the fields back
' according to the mode last set. New, Open and Import replace or fill oDict and rebind the grid,
' and saving first copies the metadata boxes into the DataSet's extended properties. Font,
' keyboard layouts and IME use come from app.ini in the application's base directory, which is
' read again at each use.
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports SoftwareLocker

Public Class Form1


    ''' <summary>
    ''' The dictionary being edited, replaced as a whole by New and Open; the word and kanji list
    ''' dialogs get the reference at the moment they are opened.
    ''' </summary>
    Dim oDict As DictKanji
    ''' <summary>
    ''' Code of the kanji shown in the fields, taken from the current grid row; edit-mode saving and
    ''' deletion find the Tables(0) row by it.
    ''' </summary>
    Dim cur_cod As Integer
    ''' <summary>
    ''' Last value passed to mode; SaveRow updates the row at cur_cod when this is 2 and adds a new
    ''' row for any other value.
    ''' </summary>
    Dim edit_mode As Integer
    Dim knjword As kanji_word
    Dim cPath As String
    Dim fKanjiList As KanjiList
    Public ml As MLClass

    ''' <summary>
    ''' Layout identifiers from ml.getLangCode, set in Form1_Load and handed to the kana boxes and
    ''' to LoadKeyboardLayout.
    ''' </summary>
    Dim LANG_EN_US As String
    Dim LANG_NL As String
    ''' <summary>
    ''' Flag for LoadKeyboardLayout that makes the loaded layout the active one.
    ''' </summary>
    Const KLF_ACTIVATE As Long = 1
    Const KL_NAMELENGTH As Integer = 9
    Const VK_CAPITAL As Integer = &H14

    ''' <summary>
    ''' The ANSI entry point is used, so the layout identifier is passed as an ANSI string.
    ''' </summary>
    Public Declare Function LoadKeyboardLayout Lib "user32" Alias "LoadKeyboardLayoutA" (ByVal pwszKLID As String, ByVal flags As Integer) As Integer
    Private Declare Function SetKeyboardState Lib "user32" (ByVal kbArray() As Byte) As Long
    Private Declare Function GetKeyboardState Lib "user32" (ByVal kbArray() As Byte) As Integer
    Private Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Long) As Integer

    Property KanjiText() As String
        Get
            Return TextKana3.Text
        End Get
        Set(ByVal Value As String)
            TextKana3.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Readings keep no dots: setting "ab.c" stores "abc". The getter returns the text as it is.
    ''' </summary>
    Property onreadText() As String
        Get
            Return TextKana1.Text
        End Get
        Set(ByVal Value As String)

            TextKana1.Text = Value.Replace(".", "")

        End Set
    End Property

    Property kunreadText() As String
        Get
            Return TextKana2.Text
        End Get
        Set(ByVal Value As String)

            TextKana2.Text = Value.Replace(".", "")

        End Set
    End Property

    Property TranslationText() As String
        Get
            Return TextBox3.Text
        End Get
        Set(ByVal Value As String)
            TextBox3.Text = Value
        End Set
    End Property


    ''' <summary>
    ''' Reads the font name from app.ini on each call, with "MS Mincho" as the default, stores it in
    ''' oDict.fontname, and gives the labels, kana boxes and grid cells that face while each keeps
    ''' its own size. oDict must exist, so it runs only after Open or Import.
    ''' </summary>
    Public Sub SetFont()
        Dim ini As IniFile = New IniFile(AppDomain.CurrentDomain.BaseDirectory() + "app.ini")

        oDict.fontname = ini.GetString("Font", "fontname", "MS Mincho")
        Label1.Font = New Font(oDict.fontname, Label1.Font.Size)
        TextKana1.Font = New Font(oDict.fontname, TextKana1.Font.Size)
        TextKana2.Font = New Font(oDict.fontname, TextKana2.Font.Size)
        TextKana3.Font = New Font(oDict.fontname, TextKana3.Font.Size)
        dg.DefaultCellStyle.Font = New Font(oDict.fontname, dg.DefaultCellStyle.Font.Size)

    End Sub

    Public Sub SetLang()
        ' Загрузка языка
        Dim windowname As String = Me.Name

        ' The window title comes from the element keyed by this form's name, and each top-level
        ' control, the grid and the tool strip are then passed to ml under the same name.
        Me.Text = ml.getElement(windowname, "0", "0").text
        For i As Integer = 0 To Me.Controls.Count - 1
            ml.setLangContrl(windowname, Me.Controls(i))
        Next
        ml.setLangGrid(windowname, dg)
        ml.setLangMenuButton(windowname, ts)
    End Sub

    ''' <summary>
    ''' SetLang runs first so the controls carry their texts before anything else is set. The
    ''' drawing settings are loaded before NewPict so the blank picture already uses them.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ini As IniFile = New IniFile(AppDomain.CurrentDomain.BaseDirectory() + "app.ini")

        'Загружаем языки
        SetLang()
        ' Only the columns defined on the grid are shown; the table's other columns, such as est1
        ' to est3, get no column of their own.
        dg.AutoGenerateColumns = False
        drw1.LoadSettings(ini)

        Me.drw1.NewPict()
        Label1.Text = ""

        'Получаем имя файла для установки английской раскладки
        LANG_EN_US = ml.getLangCode(ini.GetString("Common", "engl_keyb", "en-us"))

        'Получаем имя файла для установки национальной раскладки
        LANG_NL = ml.getLangCode(ini.GetString("Common", "nation_keyb", "ru"))

        'Получаем значения IME в ini файле
        If ini.GetString("Common", "ime", "false").ToLower = "false" Then
            TextKana1.kana = True
            TextKana1.autoswitch = True
            TextKana1.sw_katakana = True
            TextKana1.sw_double = True
            TextKana1.Engl_key = LANG_EN_US
            TextKana1.Nat_key = LANG_NL

            TextKana2.kana = True
            TextKana2.autoswitch = True
            TextKana2.sw_hiragana = True
            TextKana2.sw_double = True
            TextKana2.Engl_key = LANG_EN_US
            TextKana2.Nat_key = LANG_NL

            TextKana3.kana = True
            TextKana3.autoswitch = True
            TextKana3.Engl_key = LANG_EN_US
            TextKana3.Nat_key = LANG_NL

            ' Only "1" turns romaji input off; a missing key defaults to "0", so romaji stays on.
            If ini.GetString("Common", "input_kana", "0") = "1" Then
                TextKana1.pRomaji = False
                TextKana2.pRomaji = False
                TextKana3.pRomaji = False
            Else
                TextKana1.pRomaji = True
                TextKana2.pRomaji = True
                TextKana3.pRomaji = True
            End If
            TextKana1.ImeMode = Windows.Forms.ImeMode.NoControl
            TextKana2.ImeMode = Windows.Forms.ImeMode.NoControl
            TextKana3.ImeMode = Windows.Forms.ImeMode.NoControl
        Else
            TextKana1.kana = False
            TextKana1.autoswitch = False
            TextKana2.kana = False
            TextKana2.autoswitch = False
            TextKana3.kana = False
            TextKana3.autoswitch = False

            TextKana1.ImeMode = Windows.Forms.ImeMode.Katakana
            TextKana2.ImeMode = Windows.Forms.ImeMode.Hiragana
            TextKana3.ImeMode = Windows.Forms.ImeMode.On

        End If

        ' The form opens in view mode, with the fields read-only and the drawing buttons hidden.
        mode(3)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        drw1.NewPict()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        drw1.UndoStroke()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.drw1.draw()
    End Sub

    ''' <summary>
    ''' Also called directly by delete, so it reads the grid passed as sender and does not rely on a
    ''' real cell change.
    ''' </summary>
    Private Sub dg_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.CurrentCellChanged
        'Чтение ячеек
        Dim dg1 As DataGridView = CType(sender, DataGridView)
        Dim row1 As DataGridViewRow

        ' While a row is being removed, the grid can make a row without values current for a moment.
        If Not dg1.CurrentRow Is Nothing AndAlso Not dg1.CurrentRow.Cells("code").Value Is Nothing Then
            row1 = dg1.CurrentRow
            cur_cod = CInt(row1.Cells("code").Value)
            Me.Label1.Text = row1.Cells("kanji").Value.ToString
            TextKana3.Text = row1.Cells("kanji").Value.ToString
            TextKana1.Text = row1.Cells("onread").Value.ToString
            TextKana2.Text = row1.Cells("kunread").Value.ToString
            TextBox3.Text = row1.Cells("translation").Value.ToString
            TextBox6.Text = row1.Cells("description").Value.ToString


            ' An empty stroke value gives a blank picture, so the previous kanji's strokes never
            ' stay on screen.
            If row1.Cells("stroke").Value.ToString <> "" Then
                drw1.DecodeKanji(row1.Cells("stroke").Value.ToString)
            Else
                drw1.NewPict()
            End If
            drw1.RefreshPict(0)

            ' Moving to another row always returns to view mode, so an insert or edit that was not
            ' saved is dropped and its fields are overwritten.
            mode(3)
        End If

    End Sub

    ''' <summary>
    ''' Insert (1) clears the fields and the picture, edit (2) keeps the current values, and any
    ''' other value makes everything read-only. DrawMode follows the same split: 1 while inserting
    ''' or editing, 0 otherwise.
    ''' </summary>
    Sub mode(ByVal par As Short)
        'Вид-изменение-вставка
        Select Case par
            Case 1  'Вставка
                TextKana1.Text = ""
                TextKana2.Text = ""
                TextBox3.Text = ""
                TextKana3.Text = ""
                TextBox6.Text = ""
                Me.Label1.Text = ""
                TextKana1.ReadOnly = False
                TextKana2.ReadOnly = False
                TextBox3.ReadOnly = False
                TextKana3.ReadOnly = False
                TextBox6.ReadOnly = False
                Button1.Visible = True
                Button2.Visible = True
                Button3.Visible = True
                Button5.Visible = True

                drw1.NewPict()
                drw1.DrawMode = 1
            Case 2  'Редактирование
                TextKana1.ReadOnly = False
                TextKana2.ReadOnly = False
                TextBox3.ReadOnly = False
                TextKana3.ReadOnly = False
                TextBox6.ReadOnly = False
                Button1.Visible = True
                Button2.Visible = True
                Button3.Visible = True
                Button5.Visible = True
                drw1.DrawMode = 1
            Case Else

                TextKana1.ReadOnly = True
                TextKana2.ReadOnly = True
                TextBox3.ReadOnly = True
                TextKana3.ReadOnly = True
                TextBox6.ReadOnly = True
                Button1.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                Button5.Visible = False
                drw1.DrawMode = 0

        End Select
        ' Stored last so that SaveRow and the key handler see the mode set here.
        Me.edit_mode = par

    End Sub

    ''' <summary>
    ''' Cancelling the dialog changes nothing; on OK the metadata is copied into the DataSet before
    ''' the file is written, so it goes into the file with the table.
    ''' </summary>
    Sub saveXml()
        Dim sdlg As SaveFileDialog = New SaveFileDialog()

        sdlg.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() + "dict"
        sdlg.Filter = "mkt files (*.mkt)|*.mkt|All files (*.*)|*.*"
        sdlg.FilterIndex = 1
        sdlg.RestoreDirectory = True

        If sdlg.ShowDialog() = DialogResult.OK Then
            SaveMeta()
            oDict.TableToXml(sdlg.FileName)
        End If

    End Sub

    ' Сохраняет метаданные в DataSet
    Public Sub SaveMeta()


        ' ExtendedProperties returns Nothing for a missing key, so each of the five values is
        ' overwritten if present and added otherwise.
        If Not oDict.ds.ExtendedProperties.Item("description") Is Nothing Then
            oDict.ds.ExtendedProperties.Item("description") = Me.TextBox5.Text
        Else
            oDict.ds.ExtendedProperties.Add("description", Me.TextBox5.Text)
        End If

        If Not oDict.ds.ExtendedProperties.Item("author") Is Nothing Then
            oDict.ds.ExtendedProperties.Item("author") = Me.TextBox7.Text
        Else
            oDict.ds.ExtendedProperties.Add("author", Me.TextBox7.Text)
        End If

        If Not oDict.ds.ExtendedProperties.Item("language") Is Nothing Then
            oDict.ds.ExtendedProperties.Item("language") = Me.TextBox1.Text
        Else
            oDict.ds.ExtendedProperties.Add("language", Me.TextBox1.Text)
        End If

        If Not oDict.ds.ExtendedProperties.Item("version") Is Nothing Then
            oDict.ds.ExtendedProperties.Item("version") = Me.TextBox8.Text
        Else
            oDict.ds.ExtendedProperties.Add("version", Me.TextBox8.Text)
        End If


        ' Open compares this value with DictKanji.codedb, so writing it here lets the saved file
        ' be opened again.
        If Not oDict.ds.ExtendedProperties.Item("codedb") Is Nothing Then
            oDict.ds.ExtendedProperties.Item("codedb") = oDict.codedb
        Else
            oDict.ds.ExtendedProperties.Add("codedb", oDict.codedb)
        End If

    End Sub

    'Сохраняет таблицу в Xml
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        ' An empty filename means the dictionary has no file yet, so a name is asked for, as in
        ' Save As.
        If oDict.filename = "" Then
            saveXml()
        Else
            SaveMeta()
            oDict.TableToXml(oDict.filename)
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImp.Click
        Dim odlg As OpenFileDialog = New OpenFileDialog()

        odlg.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() + "dict"
        odlg.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        odlg.FilterIndex = 1
        odlg.RestoreDirectory = True

        ' Imported rows go into the current oDict, and the grid is then bound again to Tables(0)
        ' by that table's name.
        If odlg.ShowDialog() = DialogResult.OK Then
            oDict.ImportTable(odlg.FileName)
            Me.dg.DataSource = New BindingSource(oDict.ds, oDict.ds.Tables(0).TableName)
            SetFont()
            dg.Visible = True
            Button6.Visible = True
        End If

    End Sub
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOpen.Click
        'Открыть файл в таблицу
        Dim odlg As OpenFileDialog = New OpenFileDialog()

        odlg.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() + "dict"
        odlg.Filter = "mkt files (*.mkt)|*.mkt|All files (*.*)|*.*"
        odlg.FilterIndex = 1
        odlg.RestoreDirectory = True

        ' The file is read into a separate DictKanji, so a file that is rejected leaves oDict and
        ' the grid as they were.
        If odlg.ShowDialog() = DialogResult.OK Then
            Dim newDict As DictKanji = New DictKanji()
            newDict.CreateTable()
            newDict.XmlToTable(odlg.FileName)

            ' A file without a codedb property, or with a different one, is rejected, and the
            ' dictionary that is open stays.
            If Not newDict.ds.ExtendedProperties.Item("codedb") Is Nothing Then
                ' The stored codedb is compared with that of a freshly made DictKanji, so only
                ' files with that same value are accepted.
                If newDict.ds.ExtendedProperties.Item("codedb") <> newDict.codedb Then
                    MsgBox(ml.NotRightDict)
                    Return
                End If
            Else
                MsgBox(ml.NotRightDict)
                Return
            End If
            ' From here the new dictionary replaces the old one without saving it, and the
            ' metadata boxes are filled from its properties, with an empty string for each one
            ' that is missing.
            oDict = newDict
            dg.Visible = False
            dg.DataSource = New BindingSource(oDict.ds, oDict.ds.Tables(0).TableName)
            dg.Visible = True

            SetFont()

            If Not oDict.ds.ExtendedProperties.Item("description") Is Nothing Then
                Me.TextBox5.Text = CStr(oDict.ds.ExtendedProperties.Item("description"))
            Else
                Me.TextBox5.Text = ""
            End If

            If Not oDict.ds.ExtendedProperties.Item("author") Is Nothing Then
                Me.TextBox7.Text = CStr(oDict.ds.ExtendedProperties.Item("author"))
            Else
                Me.TextBox7.Text = ""
            End If

            If Not oDict.ds.ExtendedProperties.Item("version") Is Nothing Then
                Me.TextBox8.Text = CStr(oDict.ds.ExtendedProperties.Item("version"))
            Else
                Me.TextBox8.Text = ""
            End If

            If Not oDict.ds.ExtendedProperties.Item("language") Is Nothing Then
                Me.TextBox1.Text = CStr(oDict.ds.ExtendedProperties.Item("language"))
            Else
                Me.TextBox1.Text = ""
            End If

            ' The editing and saving buttons are enabled here and in New, the two places where
            ' oDict is set.
            Button6.Visible = True
            tsbSave.Enabled = True
            tsbImp.Enabled = True
            tsbAdd.Enabled = True
            tsbEdit.Enabled = True
            tsbDel.Enabled = True
            tsbSaveAs.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' The old dictionary is discarded without saving, and the fields and picture are cleared
    ''' because no row is current yet.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        'Создание таблицы
        ' The new dictionary starts in view mode, so no edit of the old one is saved into it.
        mode(3)
        oDict = New DictKanji()
        oDict.CreateTable()
        dg.DataSource = New BindingSource(oDict.ds, oDict.ds.Tables(0).TableName)
        dg.Visible = True
        TextKana1.Text = ""
        TextKana2.Text = ""
        TextBox3.Text = ""
        TextKana3.Text = ""
        TextBox6.Text = ""
        Me.Label1.Text = ""
        drw1.NewPict()
        Button6.Visible = True
        tsbSave.Enabled = True
        tsbImp.Enabled = True
        tsbAdd.Enabled = True
        tsbEdit.Enabled = True
        tsbDel.Enabled = True
        tsbSaveAs.Enabled = True

    End Sub



    ''' <summary>
    ''' Deletes the current kanji together with its words. Any exception is caught, and the method
    ''' then returns without further action.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        Dim rowpar() As Data.DataRow
        Dim row As Data.DataRow
        Dim i As Integer

        ' delete row
        Try
            Call mode(3)

            ' Rows.Find looks up cur_cod as the primary key of Tables(0), so that table must have
            ' one. Without a kanji of that code nothing is deleted, its words included.
            row = oDict.ds.Tables(0).Rows.Find(cur_cod)
            If row Is Nothing Then Exit Sub

            'удаление строк ассоциированного словаря
            rowpar = oDict.ds.Tables(1).Select("parcode=" & cur_cod.ToString)
            For i = rowpar.Length - 1 To 0 Step -1
                rowpar(i).Delete()
            Next

            'удаление выделенного кандзи
            row.Delete()
            ' The fields and cur_cod follow the row that is current once the kanji is gone.
            dg_CurrentCellChanged(dg, EventArgs.Empty)

        Catch ex As Exception

        End Try


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        SaveRow()

    End Sub

    ''' <summary>
    ''' Clears the fields for a new kanji; the row is added only when SaveRow runs.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        'Вставка строки в datagrid
        mode(1)
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        'Редактирование строки
        If dg.RowCount > 0 Then
            mode(2)
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' CurrentRow is read below, so a grid without a current row is skipped.
        If Not dg.CurrentRow Is Nothing Then
            ' The word dialog gets the current dictionary, the grid and cur_cod as par_code, and
            ' ShowDialog keeps this form waiting until it closes.
            knjword = New kanji_word()
            knjword.oDict = Me.oDict
            knjword.ml = Me.ml
            knjword.par_code = cur_cod
            knjword.dg3 = Me.dg
            knjword.kanji_symb = CStr(dg.CurrentRow.Cells("kanji").Value)
            knjword.ShowDialog()
        End If

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSaveAs.Click
        saveXml()
    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenKanjiDict()

    End Sub


    ''' <summary>
    ''' autoswitch is read from app.ini on each call, and only "true", in any case, switches the
    ''' layout; LANG_NL must already be set by Form1_Load.
    ''' </summary>
    Sub SwitchRus()
        ' Переключение на национальную раскладку, если это включено в настройках
        Dim inilang As IniFile = New IniFile(AppDomain.CurrentDomain.BaseDirectory() + "app.ini")
        Dim langswitch As String

        langswitch = inilang.GetString("Common", "autoswitch", "false")
        If langswitch.ToLower = "true" Then LoadKeyboardLayout(LANG_NL, KLF_ACTIVATE)

    End Sub

    ''' <summary>
    ''' Entering the translation box switches to the national layout, since translations are typed
    ''' in that language.
    ''' </summary>
    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        SwitchRus()
    End Sub

    Sub OpenKanjiDict()
        Dim fname As String

        ' The kanji list needs kanjidic2.xml in the base directory; without it only the message is
        ' shown and no dialog opens.
        fname = AppDomain.CurrentDomain.BaseDirectory() + "kanjidic2.xml"
        If Not File.Exists(fname) Then
            MsgBox(ml.getElement("Common", "text06", "0").text)

        Else

            ' KanjiList gets the current oDict and is shown modally, owned by this form.
            fKanjiList = New KanjiList()
            fKanjiList.oDict = oDict
            fKanjiList.ml = ml
            fKanjiList.ShowDialog(Me)
        End If
    End Sub

    ''' <summary>
    ''' Runs only while inserting or editing, because Button5 and the Enter key both depend on the
    ''' buttons that mode shows for 1 and 2.
    ''' </summary>
    Sub SaveRow()
        Dim new_row As Data.DataRow

        If edit_mode = 2 Then
            Dim row2edit As Data.DataRow

            ' Edit mode writes back into the row found by cur_cod, and the stroke is encoded again
            ' from the picture as it now stands.
            row2edit = oDict.ds.Tables(0).Rows.Find(cur_cod)
            row2edit("kanji") = TextKana3.Text
            row2edit("onread") = TextKana1.Text
            row2edit("kunread") = TextKana2.Text
            row2edit("translation") = TextBox3.Text
            row2edit("description") = TextBox6.Text
            row2edit("stroke") = drw1.EncodeKanji()
        Else
            ' A new row takes the field values and starts with est1, est2 and est3 at 0; its code
            ' is not set here.
            new_row = oDict.ds.Tables(0).NewRow()
            new_row("kanji") = TextKana3.Text
            new_row("onread") = TextKana1.Text
            new_row("kunread") = TextKana2.Text
            new_row("translation") = TextBox3.Text
            new_row("description") = TextBox6.Text
            new_row("stroke") = drw1.EncodeKanji()

            new_row("est1") = 0
            new_row("est2") = 0
            new_row("est3") = 0
            oDict.ds.Tables(0).Rows.Add(new_row)

        End If
        ' After saving, the form returns to view mode, with the fields read-only again.
        mode(3)

    End Sub

    ''' <summary>
    ''' F2 works only while Button3 is visible and Enter only while Button5 is visible, so both keys
    ''' act in insert or edit mode only.
    ''' </summary>
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Обработчик клавиш Enter, F2
        If Button3.Visible = True Then
            If e.KeyCode = Keys.F2 Then OpenKanjiDict()
        End If

        If Button5.Visible Then
            If e.KeyCode = Keys.Enter Then Call SaveRow()

        End If

    End Sub

End Class
