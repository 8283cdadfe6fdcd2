<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuDict = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenDict = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ЭкспортКандзиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExercises = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmListKanji = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmExKanji = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmExPaint = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmExChoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.KanjisPuzzleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmDictKanji = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmListWord = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmExWord = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmDictWord = New System.Windows.Forms.ToolStripMenuItem()
        Me.ГруппыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СписокГруппToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuAddInGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDelFromGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.НастройкиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВызовСправкиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОПрограммеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ts = New System.Windows.Forms.ToolStrip()
        Me.tsbPrev = New System.Windows.Forms.ToolStripButton()
        Me.tsbNext = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilter = New System.Windows.Forms.ToolStripButton()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.tslbNameEx = New System.Windows.Forms.ToolStripLabel()
        Me.lbSetFilter = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpListKanji = New System.Windows.Forms.TabPage()
        Me.dgListKanji = New System.Windows.Forms.DataGridView()
        Me.lkanji = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lonread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lkunread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ltranslation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpExKanji = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbExKanjiOnRead = New System.Windows.Forms.Label()
        Me.TextKana1 = New kana_type.TextKana()
        Me.lbExKanjiKunRead = New System.Windows.Forms.Label()
        Me.TextKana2 = New kana_type.TextKana()
        Me.lbExKanjiTransl = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btnExKanjiCheck = New System.Windows.Forms.Button()
        Me.btnExKanjiNext = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.hint1 = New MLKanjiTrainer.uc_kanji_full()
        Me.wb = New HtmlView.HtmlBox()
        Me.tpExPaint = New System.Windows.Forms.TabPage()
        Me.lbExPaintTransl = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.DrwBox1 = New MLKanjiTrainer.DrwBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.btnExPaintCheck = New System.Windows.Forms.Button()
        Me.btnExPaintNext = New System.Windows.Forms.Button()
        Me.btnExPaintRight = New System.Windows.Forms.Button()
        Me.btnExPaintWrong = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.hint2 = New MLKanjiTrainer.uc_kanji_full()
        Me.tpExChoice = New System.Windows.Forms.TabPage()
        Me.Uc_kanji_choice1 = New MLKanjiTrainer.uc_kanji_choice()
        Me.gbExChoice = New System.Windows.Forms.GroupBox()
        Me.Uc_kanji_choice2 = New MLKanjiTrainer.uc_kanji_choice()
        Me.Uc_kanji_choice3 = New MLKanjiTrainer.uc_kanji_choice()
        Me.Uc_kanji_choice4 = New MLKanjiTrainer.uc_kanji_choice()
        Me.Uc_kanji_choice5 = New MLKanjiTrainer.uc_kanji_choice()
        Me.Uc_kanji_choice6 = New MLKanjiTrainer.uc_kanji_choice()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.tpKanjiPzl = New System.Windows.Forms.TabPage()
        Me.Uc_pzl_cont1 = New MLKanjiTrainer.uc_pzl_cont()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tpDictKanji = New System.Windows.Forms.TabPage()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.code1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kanji1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.onread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kunread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.translation1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsKanji = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmKanjiDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияОценка1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияОценка2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияОценка3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияОценка4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияОценка5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmKanjiDelEst6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmKanjiCls = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуОценка3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуОценка4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуОценка5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmKanjiClsEst6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.knj_full = New MLKanjiTrainer.uc_kanji_full()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.tpWords = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tpListWord = New System.Windows.Forms.TabPage()
        Me.dgListWord = New System.Windows.Forms.DataGridView()
        Me.lwkanji = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lwkana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lwtranslation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpExWord = New System.Windows.Forms.TabPage()
        Me.lbExWordKanji = New System.Windows.Forms.Label()
        Me.lbExWordKana = New System.Windows.Forms.Label()
        Me.TextKana3 = New kana_type.TextKana()
        Me.lbExWordTransl = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.btnExWordCheck = New System.Windows.Forms.Button()
        Me.btnExWordNext = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.hint3 = New MLKanjiTrainer.uc_kanji_word()
        Me.wb2 = New HtmlView.HtmlBox()
        Me.tpDictWord = New System.Windows.Forms.TabPage()
        Me.dg2 = New System.Windows.Forms.DataGridView()
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kanji2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kana = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.translation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmsWord = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmWordDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияОценка1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ИсключитьИзОбученияОценка2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmWordCls = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.hint4 = New MLKanjiTrainer.uc_kanji_word()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ОткрытьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDict, Me.mnuExercises, Me.ГруппыToolStripMenuItem, Me.НастройкиToolStripMenuItem, Me.mnuHelp})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.mnuDict.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenDict, Me.mnuEditor, Me.ЭкспортКандзиToolStripMenuItem})
        Me.mnuDict.Name = "mnuDict"
        Me.mnuDict.Text = "Dictionary"
        Me.mnuOpenDict.Name = "mnuOpenDict"
        Me.mnuOpenDict.Text = "Open dictionary..."
        Me.mnuEditor.Name = "mnuEditor"
        Me.mnuEditor.Text = "Dictionary editor"
        Me.ЭкспортКандзиToolStripMenuItem.Name = "ЭкспортКандзиToolStripMenuItem"
        Me.ЭкспортКандзиToolStripMenuItem.Text = "Export kanji..."
        Me.mnuExercises.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmListKanji, Me.cmExKanji, Me.cmExPaint, Me.cmExChoice, Me.KanjisPuzzleToolStripMenuItem, Me.cmDictKanji, Me.cmListWord, Me.cmExWord, Me.cmDictWord})
        Me.mnuExercises.Name = "mnuExercises"
        Me.mnuExercises.Text = "Exercises"
        Me.cmListKanji.Name = "cmListKanji"
        Me.cmListKanji.Text = "Kanji list"
        Me.cmExKanji.Name = "cmExKanji"
        Me.cmExKanji.Text = "Kanji test"
        Me.cmExPaint.Name = "cmExPaint"
        Me.cmExPaint.Text = "Paint test"
        Me.cmExChoice.Name = "cmExChoice"
        Me.cmExChoice.Text = "Choice"
        Me.KanjisPuzzleToolStripMenuItem.Name = "KanjisPuzzleToolStripMenuItem"
        Me.KanjisPuzzleToolStripMenuItem.Text = "Kanji puzzle"
        Me.cmDictKanji.Name = "cmDictKanji"
        Me.cmDictKanji.Text = "Kanji dictionary"
        Me.cmListWord.Name = "cmListWord"
        Me.cmListWord.Text = "Word list"
        Me.cmExWord.Name = "cmExWord"
        Me.cmExWord.Text = "Word test"
        Me.cmDictWord.Name = "cmDictWord"
        Me.cmDictWord.Text = "Word dictionary"
        Me.ГруппыToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СписокГруппToolStripMenuItem, Me.menuAddInGroup, Me.menuDelFromGroup})
        Me.ГруппыToolStripMenuItem.Name = "ГруппыToolStripMenuItem"
        Me.ГруппыToolStripMenuItem.Text = "Groups"
        Me.СписокГруппToolStripMenuItem.Name = "СписокГруппToolStripMenuItem"
        Me.СписокГруппToolStripMenuItem.Text = "List of groups"
        Me.menuAddInGroup.Name = "menuAddInGroup"
        Me.menuAddInGroup.Text = "Add kanji to a group"
        Me.menuDelFromGroup.Name = "menuDelFromGroup"
        Me.menuDelFromGroup.Text = "Remove kanji from a group"
        Me.НастройкиToolStripMenuItem.Name = "НастройкиToolStripMenuItem"
        Me.НастройкиToolStripMenuItem.Text = "Settings"
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ВызовСправкиToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.ОПрограммеToolStripMenuItem})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "Help"
        Me.ВызовСправкиToolStripMenuItem.Name = "ВызовСправкиToolStripMenuItem"
        Me.ВызовСправкиToolStripMenuItem.Text = "Help"
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Text = "Register"
        Me.ОПрограммеToolStripMenuItem.Name = "ОПрограммеToolStripMenuItem"
        Me.ОПрограммеToolStripMenuItem.Text = "About"
        '
        'ts
        '
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrev, Me.tsbNext, Me.tsbFilter, Me.tsbRefresh, Me.ToolStripLabel2, Me.tslbNameEx, Me.lbSetFilter})
        Me.ts.Name = "ts"
        Me.tsbPrev.Name = "tsbPrev"
        Me.tsbPrev.Image = My.Resources.Resources.FillLeftHS
        Me.tsbPrev.Text = "Previous"
        Me.tsbNext.Name = "tsbNext"
        Me.tsbNext.Image = My.Resources.Resources.FillRightHS
        Me.tsbNext.Text = "Next"
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Text = "Filter"
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Text = "Refresh"
        Me.ToolStripLabel2.IsLink = True
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.tslbNameEx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tslbNameEx.Name = "tslbNameEx"
        Me.lbSetFilter.ForeColor = System.Drawing.Color.Red
        Me.lbSetFilter.Name = "lbSetFilter"
        Me.lbSetFilter.Text = "Filter on"
        Me.lbSetFilter.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "Kanji:"
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = "0"
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Text = "Words:"
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Text = "0"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.tpListKanji, Me.tpExKanji, Me.tpExPaint, Me.tpExChoice, Me.tpKanjiPzl, Me.tpDictKanji, Me.tpWords})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        '
        'tpListKanji
        '
        Me.tpListKanji.Controls.Add(Me.dgListKanji)
        Me.tpListKanji.Name = "tpListKanji"
        Me.tpListKanji.Text = "Kanji list"
        Me.dgListKanji.AllowUserToAddRows = False
        Me.dgListKanji.AutoGenerateColumns = False
        Me.dgListKanji.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.lkanji, Me.lonread, Me.lkunread, Me.ltranslation})
        Me.dgListKanji.DefaultCellStyle.Font = New System.Drawing.Font("MS Mincho", 14.25!)
        Me.dgListKanji.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListKanji.Name = "dgListKanji"
        Me.dgListKanji.ReadOnly = True
        Me.dgListKanji.RowTemplate.Height = 32
        Me.lkanji.DataPropertyName = "kanji"
        Me.lkanji.Name = "kanji"
        Me.lonread.DataPropertyName = "onread"
        Me.lonread.Name = "onread"
        Me.lonread.Width = 180
        Me.lkunread.DataPropertyName = "kunread"
        Me.lkunread.Name = "kunread"
        Me.lkunread.Width = 180
        Me.ltranslation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ltranslation.DataPropertyName = "translation"
        Me.ltranslation.Name = "translation"
        '
        'tpExKanji
        '
        Me.tpExKanji.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel1, Me.lbExKanjiOnRead, Me.TextKana1, Me.lbExKanjiKunRead, Me.TextKana2, Me.lbExKanjiTransl, Me.TextBox2, Me.btnExKanjiCheck, Me.btnExKanjiNext, Me.Button16, Me.Panel2, Me.wb})
        Me.tpExKanji.Name = "tpExKanji"
        Me.tpExKanji.Text = "Kanji test"
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(10, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(180, 180)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("MS Mincho", 72.0!)
        Me.Label2.Name = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbExKanjiOnRead.AutoSize = True
        Me.lbExKanjiOnRead.Location = New System.Drawing.Point(210, 10)
        Me.lbExKanjiOnRead.Name = "lbExKanjiOnRead"
        Me.lbExKanjiOnRead.Text = "On reading"
        Me.TextKana1.Font = New System.Drawing.Font("MS Mincho", 14.25!)
        Me.TextKana1.Location = New System.Drawing.Point(210, 28)
        Me.TextKana1.Name = "TextKana1"
        Me.TextKana1.Size = New System.Drawing.Size(400, 26)
        Me.TextKana1.TabIndex = 0
        Me.lbExKanjiKunRead.AutoSize = True
        Me.lbExKanjiKunRead.Location = New System.Drawing.Point(210, 62)
        Me.lbExKanjiKunRead.Name = "lbExKanjiKunRead"
        Me.lbExKanjiKunRead.Text = "Kun reading"
        Me.TextKana2.Font = New System.Drawing.Font("MS Mincho", 14.25!)
        Me.TextKana2.Location = New System.Drawing.Point(210, 80)
        Me.TextKana2.Name = "TextKana2"
        Me.TextKana2.Size = New System.Drawing.Size(400, 26)
        Me.TextKana2.TabIndex = 1
        Me.lbExKanjiTransl.AutoSize = True
        Me.lbExKanjiTransl.Location = New System.Drawing.Point(210, 114)
        Me.lbExKanjiTransl.Name = "lbExKanjiTransl"
        Me.lbExKanjiTransl.Text = "Translation"
        Me.TextBox2.Location = New System.Drawing.Point(210, 132)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(400, 20)
        Me.TextBox2.TabIndex = 2
        Me.btnExKanjiCheck.Location = New System.Drawing.Point(210, 164)
        Me.btnExKanjiCheck.Name = "btnExKanjiCheck"
        Me.btnExKanjiCheck.Size = New System.Drawing.Size(100, 26)
        Me.btnExKanjiCheck.TabIndex = 3
        Me.btnExKanjiCheck.Text = "Check"
        Me.btnExKanjiNext.Location = New System.Drawing.Point(320, 164)
        Me.btnExKanjiNext.Name = "btnExKanjiNext"
        Me.btnExKanjiNext.Size = New System.Drawing.Size(100, 26)
        Me.btnExKanjiNext.TabIndex = 4
        Me.btnExKanjiNext.Text = "Next"
        Me.Button16.Location = New System.Drawing.Point(430, 164)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 26)
        Me.Button16.TabIndex = 5
        Me.Button16.Text = "List"
        Me.Panel2.Controls.Add(Me.hint1)
        Me.Panel2.Location = New System.Drawing.Point(10, 200)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(420, 330)
        Me.hint1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hint1.Name = "hint1"
        Me.hint1.Visible = False
        Me.wb.Location = New System.Drawing.Point(440, 200)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(430, 330)
        '
        'tpExPaint
        '
        Me.tpExPaint.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbExPaintTransl, Me.TextBox1, Me.DrwBox1, Me.Button1, Me.Button2, Me.Button10, Me.btnExPaintCheck, Me.btnExPaintNext, Me.btnExPaintRight, Me.btnExPaintWrong, Me.Button17, Me.hint2})
        Me.tpExPaint.Name = "tpExPaint"
        Me.tpExPaint.Text = "Paint test"
        Me.lbExPaintTransl.AutoSize = True
        Me.lbExPaintTransl.Location = New System.Drawing.Point(10, 10)
        Me.lbExPaintTransl.Name = "lbExPaintTransl"
        Me.lbExPaintTransl.Text = "Draw the kanji"
        Me.TextBox1.Location = New System.Drawing.Point(10, 28)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(400, 90)
        Me.DrwBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DrwBox1.Location = New System.Drawing.Point(10, 128)
        Me.DrwBox1.Name = "DrwBox1"
        Me.DrwBox1.Size = New System.Drawing.Size(144, 144)
        Me.Button1.Image = My.Resources.Resources.DocumentHS
        Me.Button1.Location = New System.Drawing.Point(164, 128)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 26)
        Me.Button2.Image = My.Resources.Resources.Edit_UndoHS
        Me.Button2.Location = New System.Drawing.Point(164, 160)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 26)
        Me.Button10.Image = My.Resources.Resources.PlayHS
        Me.Button10.Location = New System.Drawing.Point(164, 192)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 26)
        Me.btnExPaintCheck.Location = New System.Drawing.Point(10, 284)
        Me.btnExPaintCheck.Name = "btnExPaintCheck"
        Me.btnExPaintCheck.Size = New System.Drawing.Size(100, 26)
        Me.btnExPaintCheck.Text = "Check"
        Me.btnExPaintNext.Location = New System.Drawing.Point(120, 284)
        Me.btnExPaintNext.Name = "btnExPaintNext"
        Me.btnExPaintNext.Size = New System.Drawing.Size(100, 26)
        Me.btnExPaintNext.Text = "Next"
        Me.btnExPaintRight.Location = New System.Drawing.Point(10, 284)
        Me.btnExPaintRight.Name = "btnExPaintRight"
        Me.btnExPaintRight.Size = New System.Drawing.Size(100, 26)
        Me.btnExPaintRight.Text = "Right"
        Me.btnExPaintRight.Visible = False
        Me.btnExPaintWrong.Location = New System.Drawing.Point(120, 284)
        Me.btnExPaintWrong.Name = "btnExPaintWrong"
        Me.btnExPaintWrong.Size = New System.Drawing.Size(100, 26)
        Me.btnExPaintWrong.Text = "Wrong"
        Me.btnExPaintWrong.Visible = False
        Me.Button17.Location = New System.Drawing.Point(230, 284)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 26)
        Me.Button17.Text = "List"
        Me.hint2.Location = New System.Drawing.Point(440, 10)
        Me.hint2.Name = "hint2"
        Me.hint2.Size = New System.Drawing.Size(420, 330)
        Me.hint2.Visible = False
        '
        'tpExChoice
        '
        Me.tpExChoice.Controls.AddRange(New System.Windows.Forms.Control() {Me.Uc_kanji_choice1, Me.gbExChoice, Me.Button14, Me.Button18})
        Me.tpExChoice.Name = "tpExChoice"
        Me.tpExChoice.Text = "Choice"
        Me.Uc_kanji_choice1.Location = New System.Drawing.Point(10, 10)
        Me.Uc_kanji_choice1.Name = "Uc_kanji_choice1"
        Me.Uc_kanji_choice1.Num = -1
        Me.Uc_kanji_choice1.Size = New System.Drawing.Size(160, 220)
        Me.gbExChoice.Controls.AddRange(New System.Windows.Forms.Control() {Me.Uc_kanji_choice2, Me.Uc_kanji_choice3, Me.Uc_kanji_choice4, Me.Uc_kanji_choice5, Me.Uc_kanji_choice6})
        Me.gbExChoice.Location = New System.Drawing.Point(10, 240)
        Me.gbExChoice.Name = "gbExChoice"
        Me.gbExChoice.Size = New System.Drawing.Size(860, 250)
        Me.Uc_kanji_choice2.Location = New System.Drawing.Point(10, 20)
        Me.Uc_kanji_choice2.Name = "Uc_kanji_choice2"
        Me.Uc_kanji_choice2.Num = 0
        Me.Uc_kanji_choice2.Size = New System.Drawing.Size(160, 220)
        Me.Uc_kanji_choice3.Location = New System.Drawing.Point(180, 20)
        Me.Uc_kanji_choice3.Name = "Uc_kanji_choice3"
        Me.Uc_kanji_choice3.Num = 1
        Me.Uc_kanji_choice3.Size = New System.Drawing.Size(160, 220)
        Me.Uc_kanji_choice4.Location = New System.Drawing.Point(350, 20)
        Me.Uc_kanji_choice4.Name = "Uc_kanji_choice4"
        Me.Uc_kanji_choice4.Num = 2
        Me.Uc_kanji_choice4.Size = New System.Drawing.Size(160, 220)
        Me.Uc_kanji_choice5.Location = New System.Drawing.Point(520, 20)
        Me.Uc_kanji_choice5.Name = "Uc_kanji_choice5"
        Me.Uc_kanji_choice5.Num = 3
        Me.Uc_kanji_choice5.Size = New System.Drawing.Size(160, 220)
        Me.Uc_kanji_choice6.Location = New System.Drawing.Point(690, 20)
        Me.Uc_kanji_choice6.Name = "Uc_kanji_choice6"
        Me.Uc_kanji_choice6.Num = 4
        Me.Uc_kanji_choice6.Size = New System.Drawing.Size(160, 220)
        Me.Button14.Location = New System.Drawing.Point(180, 10)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 26)
        Me.Button14.Text = "Answer"
        Me.Button18.Location = New System.Drawing.Point(180, 42)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 26)
        Me.Button18.Text = "List"
        '
        'tpKanjiPzl
        '
        Me.tpKanjiPzl.Controls.AddRange(New System.Windows.Forms.Control() {Me.Uc_pzl_cont1, Me.Button3, Me.Button4})
        Me.tpKanjiPzl.Name = "tpKanjiPzl"
        Me.tpKanjiPzl.Text = "Kanji puzzle"
        Me.Uc_pzl_cont1.Location = New System.Drawing.Point(5, 40)
        Me.Uc_pzl_cont1.Name = "Uc_pzl_cont1"
        Me.Uc_pzl_cont1.Size = New System.Drawing.Size(950, 391)
        Me.Button3.Location = New System.Drawing.Point(10, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 26)
        Me.Button3.Text = "List"
        Me.Button4.Location = New System.Drawing.Point(120, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 26)
        Me.Button4.Text = "Hint"
        '
        'tpDictKanji
        '
        Me.tpDictKanji.Controls.AddRange(New System.Windows.Forms.Control() {Me.dg, Me.knj_full, Me.ListBox1, Me.Button13, Me.Button15})
        Me.tpDictKanji.Name = "tpDictKanji"
        Me.tpDictKanji.Text = "Kanji dictionary"
        Me.dg.AllowUserToAddRows = False
        Me.dg.AutoGenerateColumns = False
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code1, Me.kanji1, Me.onread, Me.kunread, Me.translation1, Me.est1, Me.est2, Me.est3, Me.est4, Me.est5, Me.est6})
        Me.dg.ContextMenuStrip = Me.cmsKanji
        Me.dg.DefaultCellStyle.Font = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.dg.Location = New System.Drawing.Point(5, 5)
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowTemplate.Height = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(560, 520)
        Me.code1.DataPropertyName = "code"
        Me.code1.Name = "code1"
        Me.code1.Visible = False
        Me.kanji1.DataPropertyName = "kanji"
        Me.kanji1.Name = "kanji"
        Me.kanji1.Width = 50
        Me.onread.DataPropertyName = "onread"
        Me.onread.Name = "onread"
        Me.kunread.DataPropertyName = "kunread"
        Me.kunread.Name = "kunread"
        Me.translation1.DataPropertyName = "translation"
        Me.translation1.Name = "translation"
        Me.est1.DataPropertyName = "est1"
        Me.est1.Name = "est1"
        Me.est1.Width = 40
        Me.est2.DataPropertyName = "est2"
        Me.est2.Name = "est2"
        Me.est2.Width = 40
        Me.est3.DataPropertyName = "est3"
        Me.est3.Name = "est3"
        Me.est3.Width = 40
        Me.est4.DataPropertyName = "est4"
        Me.est4.Name = "est4"
        Me.est4.Width = 40
        Me.est5.DataPropertyName = "est5"
        Me.est5.Name = "est5"
        Me.est5.Width = 40
        Me.est6.DataPropertyName = "est6"
        Me.est6.Name = "est6"
        Me.est6.Width = 40
        Me.cmsKanji.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmKanjiDel, Me.cmKanjiCls})
        Me.cmsKanji.Name = "cmsKanji"
        Me.cmKanjiDel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ИсключитьИзОбученияToolStripMenuItem, Me.ИсключитьИзОбученияОценка1ToolStripMenuItem, Me.ИсключитьИзОбученияОценка2ToolStripMenuItem, Me.ИсключитьИзОбученияОценка3ToolStripMenuItem, Me.ИсключитьИзОбученияОценка4ToolStripMenuItem, Me.ИсключитьИзОбученияОценка5ToolStripMenuItem, Me.cmKanjiDelEst6})
        Me.cmKanjiDel.Name = "cmKanjiDel"
        Me.cmKanjiDel.Text = "Exclude from training"
        Me.ИсключитьИзОбученияToolStripMenuItem.Name = "ИсключитьИзОбученияToolStripMenuItem"
        Me.ИсключитьИзОбученияToolStripMenuItem.Text = "All scores"
        Me.ИсключитьИзОбученияОценка1ToolStripMenuItem.Name = "ИсключитьИзОбученияОценка1ToolStripMenuItem"
        Me.ИсключитьИзОбученияОценка1ToolStripMenuItem.Text = "Score 1 (on reading)"
        Me.ИсключитьИзОбученияОценка2ToolStripMenuItem.Name = "ИсключитьИзОбученияОценка2ToolStripMenuItem"
        Me.ИсключитьИзОбученияОценка2ToolStripMenuItem.Text = "Score 2 (kun reading)"
        Me.ИсключитьИзОбученияОценка3ToolStripMenuItem.Name = "ИсключитьИзОбученияОценка3ToolStripMenuItem"
        Me.ИсключитьИзОбученияОценка3ToolStripMenuItem.Text = "Score 3 (translation)"
        Me.ИсключитьИзОбученияОценка4ToolStripMenuItem.Name = "ИсключитьИзОбученияОценка4ToolStripMenuItem"
        Me.ИсключитьИзОбученияОценка4ToolStripMenuItem.Text = "Score 4 (paint)"
        Me.ИсключитьИзОбученияОценка5ToolStripMenuItem.Name = "ИсключитьИзОбученияОценка5ToolStripMenuItem"
        Me.ИсключитьИзОбученияОценка5ToolStripMenuItem.Text = "Score 5 (choice)"
        Me.cmKanjiDelEst6.Name = "cmKanjiDelEst6"
        Me.cmKanjiDelEst6.Text = "Score 6 (puzzle)"
        Me.cmKanjiCls.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОбнулитьСтатистикуToolStripMenuItem, Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem, Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem, Me.ОбнулитьСтатистикуОценка3ToolStripMenuItem, Me.ОбнулитьСтатистикуОценка4ToolStripMenuItem, Me.ОбнулитьСтатистикуОценка5ToolStripMenuItem, Me.cmKanjiClsEst6})
        Me.cmKanjiCls.Name = "cmKanjiCls"
        Me.cmKanjiCls.Text = "Reset scores"
        Me.ОбнулитьСтатистикуToolStripMenuItem.Name = "ОбнулитьСтатистикуToolStripMenuItem"
        Me.ОбнулитьСтатистикуToolStripMenuItem.Text = "All scores"
        Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem.Name = "ОбнулитьСтатистикуОценка1ToolStripMenuItem"
        Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem.Text = "Score 1 (on reading)"
        Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem.Name = "ОбнулитьСтатистикуОценка2ToolStripMenuItem"
        Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem.Text = "Score 2 (kun reading)"
        Me.ОбнулитьСтатистикуОценка3ToolStripMenuItem.Name = "ОбнулитьСтатистикуОценка3ToolStripMenuItem"
        Me.ОбнулитьСтатистикуОценка3ToolStripMenuItem.Text = "Score 3 (translation)"
        Me.ОбнулитьСтатистикуОценка4ToolStripMenuItem.Name = "ОбнулитьСтатистикуОценка4ToolStripMenuItem"
        Me.ОбнулитьСтатистикуОценка4ToolStripMenuItem.Text = "Score 4 (paint)"
        Me.ОбнулитьСтатистикуОценка5ToolStripMenuItem.Name = "ОбнулитьСтатистикуОценка5ToolStripMenuItem"
        Me.ОбнулитьСтатистикуОценка5ToolStripMenuItem.Text = "Score 5 (choice)"
        Me.cmKanjiClsEst6.Name = "cmKanjiClsEst6"
        Me.cmKanjiClsEst6.Text = "Score 6 (puzzle)"
        Me.knj_full.Location = New System.Drawing.Point(575, 5)
        Me.knj_full.Name = "knj_full"
        Me.knj_full.Size = New System.Drawing.Size(300, 330)
        Me.knj_full.Visible = False
        Me.ListBox1.Location = New System.Drawing.Point(575, 345)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(300, 140)
        Me.Button13.Location = New System.Drawing.Point(575, 495)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 26)
        Me.Button13.Text = "Refresh"
        Me.Button15.Location = New System.Drawing.Point(685, 495)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(100, 26)
        Me.Button15.Text = "Filter"
        '
        'tpWords
        '
        Me.tpWords.Controls.Add(Me.TabControl2)
        Me.tpWords.Name = "tpWords"
        Me.tpWords.Text = "Words"
        Me.TabControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.tpListWord, Me.tpExWord, Me.tpDictWord})
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.tpListWord.Controls.Add(Me.dgListWord)
        Me.tpListWord.Name = "tpListWord"
        Me.tpListWord.Text = "Word list"
        Me.dgListWord.AllowUserToAddRows = False
        Me.dgListWord.AutoGenerateColumns = False
        Me.dgListWord.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.lwkanji, Me.lwkana, Me.lwtranslation})
        Me.dgListWord.DefaultCellStyle.Font = New System.Drawing.Font("MS Mincho", 14.25!)
        Me.dgListWord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListWord.Name = "dgListWord"
        Me.dgListWord.ReadOnly = True
        Me.dgListWord.RowTemplate.Height = 32
        Me.lwkanji.DataPropertyName = "kanji"
        Me.lwkanji.Name = "kanji"
        Me.lwkanji.Width = 150
        Me.lwkana.DataPropertyName = "kana"
        Me.lwkana.Name = "kana"
        Me.lwkana.Width = 200
        Me.lwtranslation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.lwtranslation.DataPropertyName = "translation"
        Me.lwtranslation.Name = "translation"
        '
        'tpExWord
        '
        Me.tpExWord.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbExWordKanji, Me.lbExWordKana, Me.TextKana3, Me.lbExWordTransl, Me.TextBox6, Me.btnExWordCheck, Me.btnExWordNext, Me.Button8, Me.hint3, Me.wb2})
        Me.tpExWord.Name = "tpExWord"
        Me.tpExWord.Text = "Word test"
        Me.lbExWordKanji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbExWordKanji.Font = New System.Drawing.Font("MS Mincho", 36.0!)
        Me.lbExWordKanji.Location = New System.Drawing.Point(10, 10)
        Me.lbExWordKanji.Name = "lbExWordKanji"
        Me.lbExWordKanji.Size = New System.Drawing.Size(600, 70)
        Me.lbExWordKanji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbExWordKana.AutoSize = True
        Me.lbExWordKana.Location = New System.Drawing.Point(10, 90)
        Me.lbExWordKana.Name = "lbExWordKana"
        Me.lbExWordKana.Text = "Kana"
        Me.TextKana3.Font = New System.Drawing.Font("MS Mincho", 14.25!)
        Me.TextKana3.Location = New System.Drawing.Point(10, 108)
        Me.TextKana3.Name = "TextKana3"
        Me.TextKana3.Size = New System.Drawing.Size(400, 26)
        Me.TextKana3.TabIndex = 0
        Me.lbExWordTransl.AutoSize = True
        Me.lbExWordTransl.Location = New System.Drawing.Point(10, 142)
        Me.lbExWordTransl.Name = "lbExWordTransl"
        Me.lbExWordTransl.Text = "Translation"
        Me.TextBox6.Location = New System.Drawing.Point(10, 160)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(400, 20)
        Me.TextBox6.TabIndex = 1
        Me.btnExWordCheck.Location = New System.Drawing.Point(10, 192)
        Me.btnExWordCheck.Name = "btnExWordCheck"
        Me.btnExWordCheck.Size = New System.Drawing.Size(100, 26)
        Me.btnExWordCheck.TabIndex = 2
        Me.btnExWordCheck.Text = "Check"
        Me.btnExWordNext.Location = New System.Drawing.Point(120, 192)
        Me.btnExWordNext.Name = "btnExWordNext"
        Me.btnExWordNext.Size = New System.Drawing.Size(100, 26)
        Me.btnExWordNext.TabIndex = 3
        Me.btnExWordNext.Text = "Next"
        Me.Button8.Location = New System.Drawing.Point(230, 192)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 26)
        Me.Button8.Text = "Hint"
        Me.hint3.Location = New System.Drawing.Point(10, 230)
        Me.hint3.Name = "hint3"
        Me.hint3.Size = New System.Drawing.Size(420, 150)
        Me.hint3.Visible = False
        Me.wb2.Location = New System.Drawing.Point(440, 230)
        Me.wb2.Name = "wb2"
        Me.wb2.Size = New System.Drawing.Size(420, 280)
        '
        'tpDictWord
        '
        Me.tpDictWord.Controls.AddRange(New System.Windows.Forms.Control() {Me.dg2, Me.hint4})
        Me.tpDictWord.Name = "tpDictWord"
        Me.tpDictWord.Text = "Word dictionary"
        Me.dg2.AllowUserToAddRows = False
        Me.dg2.AutoGenerateColumns = False
        Me.dg2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code, Me.kanji2, Me.kana, Me.translation, Me.est11, Me.est21})
        Me.dg2.ContextMenuStrip = Me.cmsWord
        Me.dg2.DefaultCellStyle.Font = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.dg2.Location = New System.Drawing.Point(5, 5)
        Me.dg2.Name = "dg2"
        Me.dg2.ReadOnly = True
        Me.dg2.RowTemplate.Height = 28
        Me.dg2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg2.Size = New System.Drawing.Size(540, 500)
        Me.code.DataPropertyName = "code"
        Me.code.Name = "code"
        Me.code.Visible = False
        Me.kanji2.DataPropertyName = "kanji"
        Me.kanji2.Name = "kanji"
        Me.kana.DataPropertyName = "kana"
        Me.kana.Name = "kana"
        Me.translation.DataPropertyName = "translation"
        Me.translation.Name = "translation"
        Me.translation.Width = 150
        Me.est11.DataPropertyName = "est1"
        Me.est11.Name = "est11"
        Me.est11.Width = 40
        Me.est21.DataPropertyName = "est2"
        Me.est21.Name = "est21"
        Me.est21.Width = 40
        Me.cmsWord.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmWordDel, Me.cmWordCls})
        Me.cmsWord.Name = "cmsWord"
        Me.cmWordDel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ИсключитьИзОбученияОценка1ToolStripMenuItem1, Me.ИсключитьИзОбученияОценка2ToolStripMenuItem1})
        Me.cmWordDel.Name = "cmWordDel"
        Me.cmWordDel.Text = "Exclude from training"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "All scores"
        Me.ИсключитьИзОбученияОценка1ToolStripMenuItem1.Name = "ИсключитьИзОбученияОценка1ToolStripMenuItem1"
        Me.ИсключитьИзОбученияОценка1ToolStripMenuItem1.Text = "Score 1 (kana)"
        Me.ИсключитьИзОбученияОценка2ToolStripMenuItem1.Name = "ИсключитьИзОбученияОценка2ToolStripMenuItem1"
        Me.ИсключитьИзОбученияОценка2ToolStripMenuItem1.Text = "Score 2 (translation)"
        Me.cmWordCls.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem1, Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem1})
        Me.cmWordCls.Name = "cmWordCls"
        Me.cmWordCls.Text = "Reset scores"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "All scores"
        Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem1.Name = "ОбнулитьСтатистикуОценка1ToolStripMenuItem1"
        Me.ОбнулитьСтатистикуОценка1ToolStripMenuItem1.Text = "Score 1 (kana)"
        Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem1.Name = "ОбнулитьСтатистикуОценка2ToolStripMenuItem1"
        Me.ОбнулитьСтатистикуОценка2ToolStripMenuItem1.Text = "Score 2 (translation)"
        Me.hint4.Location = New System.Drawing.Point(555, 5)
        Me.hint4.Name = "hint4"
        Me.hint4.Size = New System.Drawing.Size(320, 150)
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.cmsTray
        Me.NotifyIcon1.Text = "MLKanjiTrainer"
        Me.cmsTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОткрытьToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.cmsTray.Name = "cmsTray"
        Me.ОткрытьToolStripMenuItem.Name = "ОткрытьToolStripMenuItem"
        Me.ОткрытьToolStripMenuItem.Text = "Open"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Exit"
        '
        'main
        '
        Me.ClientSize = New System.Drawing.Size(1000, 660)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ts)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "main"
        Me.Text = "MLKanjiTrainer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

        AddHandler mnuOpenDict.Click, AddressOf mnuOpenDict_Click
        AddHandler mnuEditor.Click, AddressOf mnuEditor_Click
        AddHandler ЭкспортКандзиToolStripMenuItem.Click, AddressOf ЭкспортКандзиToolStripMenuItem_Click
        AddHandler cmListKanji.Click, AddressOf cmListKanji_Click
        AddHandler cmExKanji.Click, AddressOf cmExKanji_Click
        AddHandler cmExPaint.Click, AddressOf cmExPaint_Click
        AddHandler cmExChoice.Click, AddressOf cmExChoice_Click
        AddHandler KanjisPuzzleToolStripMenuItem.Click, AddressOf KanjisPuzzleToolStripMenuItem_Click
        AddHandler cmDictKanji.Click, AddressOf cmDictKanji_Click
        AddHandler cmListWord.Click, AddressOf cmListWord_Click
        AddHandler cmExWord.Click, AddressOf cmExWord_Click
        AddHandler cmDictWord.Click, AddressOf cmDictWord_Click
        AddHandler ГруппыToolStripMenuItem.MouseEnter, AddressOf ГруппыToolStripMenuItem_MouseEnter
        AddHandler ГруппыToolStripMenuItem.DropDownOpening, AddressOf ГруппыToolStripMenuItem_MouseEnter
        AddHandler СписокГруппToolStripMenuItem.Click, AddressOf СписокГруппToolStripMenuItem_Click
        AddHandler menuAddInGroup.Click, AddressOf ДобавитьКандзиВГруппуToolStripMenuItem_Click
        AddHandler menuDelFromGroup.Click, AddressOf УдалитьКандзиИзГруппыToolStripMenuItem_Click
        AddHandler НастройкиToolStripMenuItem.Click, AddressOf НастройкиToolStripMenuItem_Click
        AddHandler ВызовСправкиToolStripMenuItem.Click, AddressOf ВызовСправкиToolStripMenuItem_Click
        AddHandler RegisterToolStripMenuItem.Click, AddressOf RegisterToolStripMenuItem_Click
        AddHandler ОПрограммеToolStripMenuItem.Click, AddressOf ОПрограммеToolStripMenuItem_Click
        AddHandler tsbPrev.Click, AddressOf ToolStripButton1_Click
        AddHandler tsbNext.Click, AddressOf ToolStripButton2_Click
        AddHandler tsbFilter.Click, AddressOf ToolStripButton1_Click_1
        AddHandler tsbRefresh.Click, AddressOf ToolStripButton2_Click_1
        AddHandler ToolStripLabel2.Click, AddressOf ToolStripLabel2_Click
        AddHandler TextBox2.GotFocus, AddressOf TextBox2_GotFocus
        AddHandler btnExKanjiCheck.Click, AddressOf btnExKanjiCheck_Click
        AddHandler btnExKanjiNext.Click, AddressOf Button11_Click
        AddHandler Button16.Click, AddressOf Button16_Click
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler Button2.Click, AddressOf Button2_Click
        AddHandler Button10.Click, AddressOf Button10_Click
        AddHandler btnExPaintCheck.Click, AddressOf btnExPaintCheck_Click
        AddHandler btnExPaintNext.Click, AddressOf Button12_Click
        AddHandler btnExPaintRight.Click, AddressOf Button5_Click
        AddHandler btnExPaintWrong.Click, AddressOf Button5_Click
        AddHandler Button17.Click, AddressOf Button17_Click
        AddHandler Uc_kanji_choice2.Click, AddressOf Uc_kanji_choice_Click
        AddHandler Uc_kanji_choice3.Click, AddressOf Uc_kanji_choice_Click
        AddHandler Uc_kanji_choice4.Click, AddressOf Uc_kanji_choice_Click
        AddHandler Uc_kanji_choice5.Click, AddressOf Uc_kanji_choice_Click
        AddHandler Uc_kanji_choice6.Click, AddressOf Uc_kanji_choice_Click
        AddHandler Button14.Click, AddressOf Button14_Click
        AddHandler Button18.Click, AddressOf Button18_Click
        AddHandler Button3.Click, AddressOf Button3_Click_1
        AddHandler Button4.Click, AddressOf Button4_Click_1
        AddHandler dg.CellFormatting, AddressOf dg_CellFormatting
        AddHandler dg.CurrentCellChanged, AddressOf dg_CurrentCellChanged
        AddHandler dg.CellContentClick, AddressOf dg_CellContentClick
        AddHandler ИсключитьИзОбученияToolStripMenuItem.Click, AddressOf ИсключитьИзОбученияToolStripMenuItem_Click
        AddHandler ИсключитьИзОбученияОценка1ToolStripMenuItem.Click, AddressOf ИсключитьИзОбученияОценка1ToolStripMenuItem_Click
        AddHandler ИсключитьИзОбученияОценка2ToolStripMenuItem.Click, AddressOf ИсключитьИзОбученияОценка2ToolStripMenuItem_Click
        AddHandler ИсключитьИзОбученияОценка3ToolStripMenuItem.Click, AddressOf ИсключитьИзОбученияОценка3ToolStripMenuItem_Click
        AddHandler ИсключитьИзОбученияОценка4ToolStripMenuItem.Click, AddressOf ИсключитьИзОбученияОценка4ToolStripMenuItem_Click
        AddHandler ИсключитьИзОбученияОценка5ToolStripMenuItem.Click, AddressOf ИсключитьИзОбученияОценка5ToolStripMenuItem_Click
        AddHandler cmKanjiDelEst6.Click, AddressOf cmKanjiDelEst6_Click
        AddHandler ОбнулитьСтатистикуToolStripMenuItem.Click, AddressOf ОбнулитьСтатистикуToolStripMenuItem_Click
        AddHandler ОбнулитьСтатистикуОценка1ToolStripMenuItem.Click, AddressOf ОбнулитьСтатистикуОценка1ToolStripMenuItem_Click
        AddHandler ОбнулитьСтатистикуОценка2ToolStripMenuItem.Click, AddressOf ОбнулитьСтатистикуОценка2ToolStripMenuItem_Click
        AddHandler ОбнулитьСтатистикуОценка3ToolStripMenuItem.Click, AddressOf ОбнулитьСтатистикуОценка3ToolStripMenuItem_Click
        AddHandler ОбнулитьСтатистикуОценка4ToolStripMenuItem.Click, AddressOf ОбнулитьСтатистикуОценка4ToolStripMenuItem_Click
        AddHandler ОбнулитьСтатистикуОценка5ToolStripMenuItem.Click, AddressOf ОбнулитьСтатистикуОценка5ToolStripMenuItem_Click
        AddHandler cmKanjiClsEst6.Click, AddressOf cmKanjiClsEst6_Click
        AddHandler Button13.Click, AddressOf Button13_Click
        AddHandler Button15.Click, AddressOf Button15_Click
        AddHandler tpExWord.Enter, AddressOf TabPage7_Enter
        AddHandler tpExWord.Leave, AddressOf TabPage7_Leave
        AddHandler TextBox6.GotFocus, AddressOf TextBox6_GotFocus
        AddHandler btnExWordCheck.Click, AddressOf Button7_Click
        AddHandler btnExWordNext.Click, AddressOf Button9_Click
        AddHandler Button8.Click, AddressOf Button8_Click
        AddHandler dg2.CellFormatting, AddressOf dg2_CellFormatting
        AddHandler dg2.CurrentCellChanged, AddressOf dg2_CurrentCellChanged
        AddHandler ToolStripMenuItem2.Click, AddressOf ToolStripMenuItem2_Click
        AddHandler ИсключитьИзОбученияОценка1ToolStripMenuItem1.Click, AddressOf ИсключитьИзОбученияОценка1ToolStripMenuItem1_Click
        AddHandler ИсключитьИзОбученияОценка2ToolStripMenuItem1.Click, AddressOf ИсключитьИзОбученияОценка2ToolStripMenuItem1_Click
        AddHandler ToolStripMenuItem3.Click, AddressOf ToolStripMenuItem3_Click
        AddHandler ОбнулитьСтатистикуОценка1ToolStripMenuItem1.Click, AddressOf ОбнулитьСтатистикуОценка1ToolStripMenuItem1_Click
        AddHandler ОбнулитьСтатистикуОценка2ToolStripMenuItem1.Click, AddressOf ОбнулитьСтатистикуОценка2ToolStripMenuItem1_Click
        AddHandler NotifyIcon1.MouseDoubleClick, AddressOf NotifyIcon1_MouseDoubleClick
        AddHandler ОткрытьToolStripMenuItem.Click, AddressOf ОткрытьToolStripMenuItem_Click
        AddHandler ToolStripMenuItem1.Click, AddressOf ToolStripMenuItem1_Click
        AddHandler Timer1.Tick, AddressOf Timer1_Tick
        AddHandler MyBase.Load, AddressOf main_Load
        AddHandler MyBase.Resize, AddressOf main_Resize
    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuDict As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenDict As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ЭкспортКандзиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExercises As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmListKanji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmExKanji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmExPaint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmExChoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KanjisPuzzleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmDictKanji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmListWord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmExWord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmDictWord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ГруппыToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СписокГруппToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents НастройкиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВызовСправкиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОПрограммеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tpListKanji As System.Windows.Forms.TabPage
    Friend WithEvents dgListKanji As System.Windows.Forms.DataGridView
    Friend WithEvents lkanji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lonread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lkunread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ltranslation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpExKanji As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbExKanjiOnRead As System.Windows.Forms.Label
    Friend WithEvents TextKana1 As kana_type.TextKana
    Friend WithEvents lbExKanjiKunRead As System.Windows.Forms.Label
    Friend WithEvents TextKana2 As kana_type.TextKana
    Friend WithEvents lbExKanjiTransl As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btnExKanjiCheck As System.Windows.Forms.Button
    Friend WithEvents btnExKanjiNext As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents hint1 As MLKanjiTrainer.uc_kanji_full
    Friend WithEvents wb As HtmlView.HtmlBox
    Friend WithEvents tpExPaint As System.Windows.Forms.TabPage
    Friend WithEvents lbExPaintTransl As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DrwBox1 As MLKanjiTrainer.DrwBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents btnExPaintCheck As System.Windows.Forms.Button
    Friend WithEvents btnExPaintNext As System.Windows.Forms.Button
    Friend WithEvents btnExPaintRight As System.Windows.Forms.Button
    Friend WithEvents btnExPaintWrong As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents hint2 As MLKanjiTrainer.uc_kanji_full
    Friend WithEvents tpExChoice As System.Windows.Forms.TabPage
    Friend WithEvents Uc_kanji_choice1 As MLKanjiTrainer.uc_kanji_choice
    Friend WithEvents gbExChoice As System.Windows.Forms.GroupBox
    Friend WithEvents Uc_kanji_choice2 As MLKanjiTrainer.uc_kanji_choice
    Friend WithEvents Uc_kanji_choice3 As MLKanjiTrainer.uc_kanji_choice
    Friend WithEvents Uc_kanji_choice4 As MLKanjiTrainer.uc_kanji_choice
    Friend WithEvents Uc_kanji_choice5 As MLKanjiTrainer.uc_kanji_choice
    Friend WithEvents Uc_kanji_choice6 As MLKanjiTrainer.uc_kanji_choice
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents tpKanjiPzl As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents tpDictKanji As System.Windows.Forms.TabPage
    Friend WithEvents code1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kanji1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents onread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kunread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents translation1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmsKanji As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmKanjiDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияОценка1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияОценка2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияОценка3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияОценка4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияОценка5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmKanjiDelEst6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmKanjiCls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуОценка1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуОценка2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуОценка3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуОценка4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуОценка5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmKanjiClsEst6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents tpWords As System.Windows.Forms.TabPage
    Friend WithEvents tpListWord As System.Windows.Forms.TabPage
    Friend WithEvents dgListWord As System.Windows.Forms.DataGridView
    Friend WithEvents lwkanji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lwkana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lwtranslation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpExWord As System.Windows.Forms.TabPage
    Friend WithEvents lbExWordKanji As System.Windows.Forms.Label
    Friend WithEvents lbExWordKana As System.Windows.Forms.Label
    Friend WithEvents TextKana3 As kana_type.TextKana
    Friend WithEvents lbExWordTransl As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents btnExWordCheck As System.Windows.Forms.Button
    Friend WithEvents btnExWordNext As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents hint3 As MLKanjiTrainer.uc_kanji_word
    Friend WithEvents wb2 As HtmlView.HtmlBox
    Friend WithEvents tpDictWord As System.Windows.Forms.TabPage
    Friend WithEvents dg2 As System.Windows.Forms.DataGridView
    Friend WithEvents kanji2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmsWord As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmWordDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияОценка1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ИсключитьИзОбученияОценка2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmWordCls As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуОценка1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОбнулитьСтатистикуОценка2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmsTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ОткрытьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
