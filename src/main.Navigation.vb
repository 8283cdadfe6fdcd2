' Handles navigation and dictionary actions for the main window. Menu handlers call SelectTab with
' an outer and inner tab index, and SelectTab also stores a single position in ex_index that the
' previous and next toolbar buttons step through. FilterSect rebinds the grid to the dictionary's
' filtered table, keeps the selected row and updates the kanji and word counts. Several buttons
' open the modal ListKanji dialog on a particular trainer's data view. Nearly every handler uses
' oDict and ml, so both must be assigned before the form is used.
Imports System.Xml
Imports System.IO


Partial Public Class main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents knj_full As MLKanjiTrainer.uc_kanji_full
    Friend WithEvents menuAddInGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDelFromGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents translation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hint4 As uc_kanji_word
    Friend WithEvents tslbNameEx As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lbSetFilter As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Uc_pzl_cont1 As MLKanjiTrainer.uc_pzl_cont

    Public ml As MLClass
    Public oDict As DictKanji
    Private trn As trn_kanji, trn_word As trn_kanji_word, trn_paint As trn_kanji_paint
    Public trn_chs As train_choose
    ''' <summary>
    ''' The param table needs a primary key and a row keyed "filter", or Find returns Nothing and
    ''' the next line throws. A val of "0" means no filter is active, so the filter label is hidden.
    ''' </summary>
    Public Sub FilterSect()
        Dim dr As DataRow = oDict.ds.Tables("param").Rows.Find("filter")
        If dr.Item("val") = "0" Then
            Me.lbSetFilter.Visible = False
        Else
            Me.lbSetFilter.Visible = True
        End If

        ' Takes the row index before DataSource is reassigned, because rebinding moves the
        ' selection, and then restores it through the currency manager. With no current row it
        ' falls back to row 0.
        Dim i As Integer
        If (Me.dg.CurrentRow Is Nothing) Then
            i = 0
        Else
            i = Me.dg.CurrentRow.Index
        End If
        Me.dg.DataSource = oDict.filtDt
        Dim cm As CurrencyManager = Me.dg.BindingContext.Item(oDict.filtDt)
        cm.Position = i

        ' The status bar shows the row counts of the filtered kanji and filtered word tables,
        ' converted implicitly to text.
        Me.ToolStripStatusLabel2.Text = oDict.filtDt.Rows.Count
        Me.ToolStripStatusLabel6.Text = oDict.filtDt_wrd.Rows.Count
    End Sub
    ''' <summary>
    ''' The group add and remove items are enabled only while outer tab 5 is selected, which is the
    ''' tab cmDictKanji opens.
    ''' </summary>
    Private Sub ГруппыToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.TabControl1.SelectedIndex = 5 Then
            Me.menuAddInGroup.Enabled = True
            Me.menuDelFromGroup.Enabled = True
        Else
            Me.menuAddInGroup.Enabled = False
            Me.menuDelFromGroup.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The dialog receives the shared dictionary, the language resources and the given view.
    ''' ShowDialog(Me) blocks until the dialog closes.
    ''' </summary>
    Public Sub ShowListKanji(ByVal dw As DataView)
        Dim frm As New ListKanji()
        frm.oDict = oDict
        frm.Text = ml.getElement("ListKanji", "0", "0").text
        frm.ml = ml
        frm.dw = dw
        frm.ShowDialog(Me)
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ShowListKanji(trn.dw)
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ShowListKanji(trn_paint.dw)
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ShowListKanji(trn_chs.dw)
    End Sub
    ''' <summary>
    ''' The grid's "code" cell is looked up by primary key in the second table, so a code missing
    ''' there leaves dr as Nothing.
    ''' </summary>
    Private Sub dg2_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ctrl As DataGridView = sender
        If (Not (ctrl.CurrentRow Is Nothing)) Then
            Dim code As Integer = ctrl.CurrentRow.Cells("code").Value
            Dim dr As DataRow = oDict.ds.Tables(1).Rows.Find(code)
            Me.hint4.Kanji = dr.Item("Kanji").ToString
            Me.hint4.kana = dr.Item("kana").ToString
            Me.hint4.translation = dr.Item("Translation").ToString
            Me.knj_full.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Linear exercise position from 0 to 8, set to tab1 + tab2 by SelectTab. Outer tabs 0 to 5 map
    ''' to themselves, and positions 6, 7 and 8 map to outer tab 6 with inner tab 0, 1 or 2.
    ''' </summary>
    Dim ex_index As Integer

    Sub SelectTab(ByVal tab1 As Integer, ByVal tab2 As Integer)
        Me.TabControl1.SelectedIndex = tab1
        Me.TabControl2.SelectedIndex = tab2
        ' Outer tab 6 hosts TabControl2, so the label shows the inner tab's caption there instead
        ' of the outer one.
        If tab1 = 6 Then
            Me.tslbNameEx.Text = Me.TabControl2.SelectedTab.Text
        Else
            Me.tslbNameEx.Text = Me.TabControl1.SelectedTab.Text
        End If
        ex_index = tab1 + tab2
    End Sub

    Private Sub cmListKanji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(0, 0)
    End Sub

    Private Sub cmExKanji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(1, 0)
    End Sub

    Private Sub cmExPaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(2, 0)
    End Sub

    Private Sub cmExChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(3, 0)
    End Sub

    Private Sub KanjisPuzzleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(4, 0)
    End Sub

    Private Sub cmDictKanji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(5, 0)
    End Sub

    Private Sub cmListWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(6, 0)
    End Sub

    Private Sub cmExWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(6, 1)
    End Sub

    Private Sub cmDictWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTab(6, 2)
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.RefrDb()
    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' SetFilter runs only after the modal section dialog has closed, and before RefrDb.
        Dim frm As New frmChsSect
        frm.oDict = Me.oDict
        frm.ml = Me.ml
        frm.mode = "Use"
        frm.ShowDialog(Me)
        oDict.SetFilter()
        Me.RefrDb()
    End Sub

    Private Sub ToolStripLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New AboutDict()
        ' Each metadata property is copied only when the dataset has it, so absent entries leave
        ' the About form's own values.
        If Not oDict.ds.ExtendedProperties("author") Is Nothing Then frm.Author = oDict.ds.ExtendedProperties("author")
        If Not oDict.ds.ExtendedProperties("language") Is Nothing Then frm.TranslLang = oDict.ds.ExtendedProperties("language")
        If Not oDict.ds.ExtendedProperties("version") Is Nothing Then frm.Version = oDict.ds.ExtendedProperties("version")
        If Not oDict.ds.ExtendedProperties("description") Is Nothing Then frm.Description = oDict.ds.ExtendedProperties("description")
        frm.KanjiCnt = oDict.ds.Tables(0).Rows.Count.ToString
        frm.WordCnt = oDict.ds.Tables(1).Rows.Count.ToString
        frm.Path = Me.trn.FileName
        frm.ml = Me.ml
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Next steps ex_index up to at most 8. For example, 5 becomes 6, and 6 - 6 = 0 &lt; 1 gives
    ''' SelectTab(6, 0). Then 6 becomes 7, and 7 - 6 = 1 gives SelectTab(6, 1).
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ex_index + 1 > 8 Then Exit Sub
        ex_index = ex_index + 1


        If (ex_index - 6) < 1 Then
            SelectTab(ex_index, 0)
        Else
            SelectTab(6, ex_index - 6)
        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Previous stops at 0 and uses the same mapping. For example, going back from 7 to 6
        ' selects SelectTab(6, 0).
        If ex_index - 1 < 0 Then Exit Sub
        ex_index = ex_index - 1


        If (ex_index - 6) < 1 Then
            SelectTab(ex_index, 0)
        Else
            SelectTab(6, ex_index - 6)
        End If

    End Sub

    ''' <summary>
    ''' The puzzle list uses dw1 from the trainer inside the puzzle control, not one of this form's
    ''' trainer views.
    ''' </summary>
    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.ShowListKanji(Me.Uc_pzl_cont1.trn.dw1)
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Uc_pzl_cont1.Hint()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        trial("menu")
    End Sub


End Class
