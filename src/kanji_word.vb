' Shows and edits the words that belong to one kanji, in a grid bound to the child rows of
' whatever row is current in the caller's grid dg3. The caller must set oDict, ml, dg3, par_code
' and kanji_symb before the form loads. Picking a grid row copies that word into the three text
' fields and locks them. Add or edit unlocks the fields, and SaveRow writes them back to
' Tables(1). Keyboard and IME behaviour of the text fields comes from app.ini.
Imports System.Data
Imports System.IO

Public Class kanji_word
    ''' <summary>
    ''' The kanji lives in TextKana2 and the kana in TextKana1, matching the columns SaveRow writes.
    ''' </summary>
    Public Property KanjiText As String
        Get
            Return TextKana2.Text
        End Get
        Set(ByVal value As String)
            TextKana2.Text = value
        End Set
    End Property

    Public Property KanaText As String
        Get
            Return TextKana1.Text
        End Get
        Set(ByVal value As String)
            ' Dots are stripped on the way in, so "ta.be" is shown as "tabe".
            TextKana1.Text = value.Replace(".", "")
        End Set
    End Property


    Public Property TranslationText As String
        Get
            Return TextBox3.Text
        End Get
        Set(ByVal value As String)
            TextBox3.Text = value
        End Set
    End Property
    Public oDict As DictKanji
    ''' <summary>
    ''' Becomes the parcode of every row added here, which is what makes a new word appear under
    ''' this kanji.
    ''' </summary>
    Public par_code As Integer
    Public dg3 As DataGridView
    Public kanji_symb As String


    ''' <summary>
    ''' Primary key of the grid's current word, used with Rows.Find by SaveRow and by delete, so
    ''' Tables(1) needs "code" as its primary key.
    ''' </summary>
    Private cur_cod As Integer
    ''' <summary>
    ''' Holds 1 for add, 2 for edit and 3 for view; SaveRow checks only for 2, so any other value
    ''' adds a new row.
    ''' </summary>
    Private edit_mode As Integer

    Private fWordList As WordList
    Public ml As MLClass

    ''' <summary>
    ''' Keyboard layout codes resolved in Load and used by the kana fields and by SwitchRus.
    ''' </summary>
    Dim LANG_EN_US As String
    Dim LANG_NL As String

    Private Const KLF_ACTIVATE As Long = 1
    Private Const KL_NAMELENGTH As Integer = 9
    Private Const VK_CAPITAL As Integer = 20

    Public Declare Function LoadKeyboardLayout Lib "user32" Alias "LoadKeyboardLayoutA" (ByVal pwszKLID As String, ByVal flags As Integer) As Integer
    Private Declare Function SetKeyboardState Lib "user32" (ByVal kbArray() As Byte) As Long
    Private Declare Function GetKeyboardState Lib "user32" (ByVal kbArray() As Byte) As Integer
    Private Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Long) As Integer


    Private Sub SetLang()
        Dim strform As String = "kanji_word"
        ' Localises the caption, each control directly on the form, the grid headers and the
        ' toolstrip buttons.
        Me.Text = ml.getElement(strform, "0", "0").text

        Dim i As Integer
        For i = 0 To Me.Controls.Count - 1
            ml.setLangContrl(strform, Me.Controls(i))
        Next

        ml.setLangGrid(strform, dg)
        ml.setLangMenuButton(strform, ts)
    End Sub

    Public Sub SetFont()
        Dim ini As IniFile = New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        ' Falls back to "MS Mincho" when app.ini has no font entry, and stores the name on the
        ' shared dictionary object.
        Me.oDict.fontname = ini.GetString("Font", "fontname", "MS Mincho")

        ' Only the typeface changes; each control keeps its designer font size.
        Me.Label4.Font = New System.Drawing.Font(Me.oDict.fontname, Me.Label4.Font.Size)
        Me.TextKana1.Font = New System.Drawing.Font(Me.oDict.fontname, Me.TextKana1.Font.Size)
        Me.TextKana2.Font = New System.Drawing.Font(Me.oDict.fontname, Me.TextKana2.Font.Size)

        Me.dg.DefaultCellStyle.Font = New System.Drawing.Font(Me.oDict.fontname, Me.dg.DefaultCellStyle.Font.Size)

        ' Localisation runs here, so SetFont must be called even when the font does not change.
        SetLang()
    End Sub


    Private Sub kanji_word_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.dg.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ' Using the relation name as DataMember makes the grid follow dg3's current parent row and
        ' show only its children, so Relations(0) must be that parent–child relation.
        Me.dg.DataSource = New BindingSource(dg3.DataSource, Me.oDict.ds.Relations(0).RelationName)

        Me.Label4.Text = kanji_symb

        Me.mode(3)

        Dim ini As IniFile = New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        Me.SetFont()


        LANG_EN_US = ml.getLangCode(ini.GetString("Common", "engl_keyb", "en-us"))
        LANG_NL = ml.getLangCode(ini.GetString("Common", "nation_keyb", "ru"))


        ' With ime=false, the kana text boxes do their own romaji or kana conversion and the
        ' system IME is left alone; otherwise the IME is switched on.
        If ini.GetString("Common", "ime", "false").ToLower = "false" Then

            TextKana1.kana = True
            TextKana1.autoswitch = True
            TextKana1.sw_double = True 'тильда
            TextKana1.Engl_key = LANG_EN_US
            TextKana1.Nat_key = LANG_NL

            TextKana2.kana = True
            TextKana2.autoswitch = True
            TextKana2.sw_double = True 'тильда
            TextKana2.Engl_key = LANG_EN_US
            TextKana2.Nat_key = LANG_NL

            ' input_kana=1 means direct kana typing; any other value means romaji input.
            If ini.GetString("Common", "input_kana", "0") = "1" Then

                TextKana1.pRomaji = False
                TextKana2.pRomaji = False
            Else

                TextKana1.pRomaji = True
                TextKana2.pRomaji = True
            End If

            TextKana1.ImeMode = System.Windows.Forms.ImeMode.NoControl
            TextKana2.ImeMode = System.Windows.Forms.ImeMode.NoControl

        Else

            TextKana1.ImeMode = System.Windows.Forms.ImeMode.[On]
            TextKana2.ImeMode = System.Windows.Forms.ImeMode.[On]

        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        mode(1)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        ' Edit needs a current word to overwrite, so it is ignored on an empty grid.
        If dg.RowCount > 0 Then
            mode(2)
        End If
    End Sub


    Sub mode(ByVal par As Short)

        Select Case par
            ' Add clears the fields so that stale values from the selected word are not saved as a
            ' new row.
            Case 1 'add
                Me.TextKana2.Text = ""
                Me.TextKana1.Text = ""
                Me.TextBox3.Text = ""
                Me.TextKana2.ReadOnly = False
                Me.TextKana1.ReadOnly = False
                Me.TextBox3.ReadOnly = False
                Me.Button1.Visible = True
                Me.Button2.Visible = True

            Case 2 'edit
                Me.TextKana2.ReadOnly = False
                Me.TextKana1.ReadOnly = False
                Me.TextBox3.ReadOnly = False
                Me.Button1.Visible = True
                Me.Button2.Visible = True

            Case Else
                Me.TextKana2.ReadOnly = True
                Me.TextKana1.ReadOnly = True
                Me.TextBox3.ReadOnly = True
                Me.Button1.Visible = False
                Me.Button2.Visible = False

        End Select

        Me.edit_mode = par
    End Sub

    Sub SaveRow()
        If Me.edit_mode = 2 Then 'Если режим редактирования
            ' This works only while cur_cod matches a row that still exists, which
            ' dg_CurrentCellChanged keeps true.
            Dim dr As DataRow = Me.oDict.ds.Tables(1).Rows.Find(cur_cod)
            dr("kanji") = Me.TextKana2.Text
            dr("kana") = Me.TextKana1.Text
            dr("translation") = Me.TextBox3.Text

        Else
            Dim dr As DataRow = Me.oDict.ds.Tables(1).NewRow
            dr("kanji") = TextKana2.Text
            dr("kana") = TextKana1.Text
            dr("translation") = TextBox3.Text
            dr("parcode") = par_code
            Me.oDict.ds.Tables(1).Rows.Add(dr)
        End If

        ' Saving always returns the form to read-only view.
        mode(3)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveRow()
    End Sub

    Private Sub dg_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.CurrentCellChanged
        Dim dg_a As DataGridView = CType(sender, DataGridView)
        ' While a row is being removed, the grid can make a row without values current for a moment.
        If dg_a.CurrentRow IsNot Nothing AndAlso dg_a.CurrentRow.Cells("code").Value IsNot Nothing Then
            With dg_a.CurrentRow
                cur_cod = CInt(.Cells("code").Value)
                ' DBNull.ToString gives "", so an empty column shows as a blank field.
                Me.TextKana2.Text = .Cells("kanji").Value.ToString
                Me.TextKana1.Text = .Cells("kana").Value.ToString
                Me.TextBox3.Text = .Cells("translation").Value.ToString
            End With
            ' Moving to another row drops any unsaved add or edit.
            mode(3)
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImp.Click
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory + "dict"
        openFileDialog1.Filter = _
            "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog = DialogResult.OK Then
            ' The import itself is done by oDict.ImportTable2; this form only picks the file.
            oDict.ImportTable2(openFileDialog1.FileName)
        End If

    End Sub

    Private Sub dg_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OpenDict() 'F2
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If Me.dg.CurrentRow IsNot Nothing Then
            ' Leaving edit mode first means a pending edit cannot later be saved into the deleted
            ' row.
            Me.mode(3)
            Dim dr As DataRow = Me.oDict.ds.Tables(1).Rows.Find(cur_cod)
            ' DataRow.Delete only marks a stored row as deleted, but it removes a row that was
            ' added and never accepted.
            dr.Delete()
            ' The fields and cur_cod follow the row that is current once the word is gone.
            dg_CurrentCellChanged(dg, EventArgs.Empty)
        Else
            ' The message text comes from ml.text08, so it follows the UI language.
            MsgBox(ml.text08, MsgBoxStyle.OkOnly, "Сообщение")
        End If

    End Sub

    Public Sub SwitchRus()
        Dim ini As IniFile = New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        ' Only switches when autoswitch=true, and LANG_NL must already have been set by Load.
        If ini.GetString("Common", "autoswitch", "false").ToLower = "true" Then
            LoadKeyboardLayout(LANG_NL, KLF_ACTIVATE)
        End If
    End Sub

    Private Sub TextBox3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.GotFocus
        ' The translation is typed in the national language, so the national layout is loaded on
        ' focus.
        SwitchRus()
    End Sub

    Sub OpenDict()
        ' The word list dialog needs the JMDict file in the program folder; without it, only a
        ' localised message is shown.
        If File.Exists(AppDomain.CurrentDomain.BaseDirectory + "JMDict") = True Then
            fWordList = New WordList
            Me.fWordList.oDict = Me.oDict
            Me.fWordList.ml = ml
            ' The dialog is opened for the kanji shown in Label4, which Load took from kanji_symb.
            Me.fWordList.SetKanji = Label4.Text
            Me.fWordList.ShowDialog(Me)
        Else
            MsgBox(ml.getElement("Common", "text09", "0").text)
        End If
    End Sub


    Private Sub kanji_word_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Button visibility stands for add or edit mode, so F2 and Enter do nothing while the form
        ' is in view mode.
        If Button2.Visible = True AndAlso (e.KeyCode = Keys.F2) Then OpenDict()

        If Button1.Visible = True AndAlso (e.KeyCode = Keys.Enter) Then SaveRow()
    End Sub
End Class
