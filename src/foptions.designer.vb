Partial Class foptions
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Node1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Общие")
        Dim Node4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Рисование")
        Dim Node8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Шрифт")
        Dim Node2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Редактор словарей")
        Dim Node3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Флеш карты")
        Dim Node6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Тест кандзи")
        Dim Node7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Тест рисования")
        Dim Node9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Выбор")
        Dim Узел0 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Мозаика")
        Dim Node11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Тест слов")
        Dim Node5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Упражнения", New System.Windows.Forms.TreeNode() {Node6, Node7, Node9, Узел0, Node11})
        Me.tp = New System.Windows.Forms.TabControl
        Me.tpCommon = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbFileLoc = New System.Windows.Forms.Label
        Me.chUseIme = New System.Windows.Forms.CheckBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbEKeyBoard = New System.Windows.Forms.Label
        Me.chAutoSwith = New System.Windows.Forms.CheckBox
        Me.lbAutoSwith = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbNKeyBoard = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.chActApp01 = New System.Windows.Forms.CheckBox
        Me.chActApp02 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.tpPaint = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.lbBackImagePaint = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.lbstrokePause = New System.Windows.Forms.Label
        Me.lbdotPause = New System.Windows.Forms.Label
        Me.chGrad = New System.Windows.Forms.CheckBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.lbColorBrush = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.tpFont = New System.Windows.Forms.TabPage
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.lbFont = New System.Windows.Forms.Label
        Me.tpEditor = New System.Windows.Forms.TabPage
        Me.lbSymb = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.tpFlashCard = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.lbBackImageFlash = New System.Windows.Forms.Label
        Me.lbDesc02 = New System.Windows.Forms.Label
        Me.lbDesc01 = New System.Windows.Forms.Label
        Me.lbSec = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbOpacity = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.chShow = New System.Windows.Forms.CheckBox
        Me.lbPause = New System.Windows.Forms.Label
        Me.tpExKanji = New System.Windows.Forms.TabPage
        Me.lbCntErrTs1 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.lbCntKanjiTs1 = New System.Windows.Forms.Label
        Me.gbEstTs1 = New System.Windows.Forms.GroupBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.lbThredTs1 = New System.Windows.Forms.Label
        Me.lbWrongTs1 = New System.Windows.Forms.Label
        Me.lbRightTs1 = New System.Windows.Forms.Label
        Me.tpExPaint = New System.Windows.Forms.TabPage
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.lbCntKanjiTs2 = New System.Windows.Forms.Label
        Me.gbEstTs2 = New System.Windows.Forms.GroupBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.lbThredTs2 = New System.Windows.Forms.Label
        Me.lbWrongTs2 = New System.Windows.Forms.Label
        Me.lbRightTs2 = New System.Windows.Forms.Label
        Me.tpExChoice = New System.Windows.Forms.TabPage
        Me.gbEstTs3 = New System.Windows.Forms.GroupBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.lbThredTs3 = New System.Windows.Forms.Label
        Me.lbWrongTs3 = New System.Windows.Forms.Label
        Me.lbRightTs3 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.lbCntKanjiTs3 = New System.Windows.Forms.Label
        Me.gbAnswer = New System.Windows.Forms.GroupBox
        Me.lbTranslA = New System.Windows.Forms.CheckBox
        Me.lbKanjiA = New System.Windows.Forms.CheckBox
        Me.lbOnKunA = New System.Windows.Forms.CheckBox
        Me.gbQuestion = New System.Windows.Forms.GroupBox
        Me.lbTranslQ = New System.Windows.Forms.CheckBox
        Me.lbKanjiQ = New System.Windows.Forms.CheckBox
        Me.lbOnKunQ = New System.Windows.Forms.CheckBox
        Me.tpExKnjPuz = New System.Windows.Forms.TabPage
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.lbCntKanjiTs5 = New System.Windows.Forms.Label
        Me.gbEstTs5 = New System.Windows.Forms.GroupBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.lbThredTs5 = New System.Windows.Forms.Label
        Me.lbWrongTs5 = New System.Windows.Forms.Label
        Me.lbRightTs5 = New System.Windows.Forms.Label
        Me.tpExWord = New System.Windows.Forms.TabPage
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.lbCntKanjiTs4 = New System.Windows.Forms.Label
        Me.gbEstTs4 = New System.Windows.Forms.GroupBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.lbThredTs4 = New System.Windows.Forms.Label
        Me.lbWrongTs4 = New System.Windows.Forms.Label
        Me.lbRightTs4 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tv1 = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tp.SuspendLayout()
        Me.tpCommon.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tpPaint.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFont.SuspendLayout()
        Me.tpEditor.SuspendLayout()
        Me.tpFlashCard.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpExKanji.SuspendLayout()
        Me.gbEstTs1.SuspendLayout()
        Me.tpExPaint.SuspendLayout()
        Me.gbEstTs2.SuspendLayout()
        Me.tpExChoice.SuspendLayout()
        Me.gbEstTs3.SuspendLayout()
        Me.gbAnswer.SuspendLayout()
        Me.gbQuestion.SuspendLayout()
        Me.tpExKnjPuz.SuspendLayout()
        Me.gbEstTs5.SuspendLayout()
        Me.tpExWord.SuspendLayout()
        Me.gbEstTs4.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tp
        '
        Me.tp.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tp.Controls.Add(Me.tpCommon)
        Me.tp.Controls.Add(Me.tpPaint)
        Me.tp.Controls.Add(Me.tpFont)
        Me.tp.Controls.Add(Me.tpEditor)
        Me.tp.Controls.Add(Me.tpFlashCard)
        Me.tp.Controls.Add(Me.tpExKanji)
        Me.tp.Controls.Add(Me.tpExPaint)
        Me.tp.Controls.Add(Me.tpExChoice)
        Me.tp.Controls.Add(Me.tpExKnjPuz)
        Me.tp.Controls.Add(Me.tpExWord)
        Me.tp.Controls.Add(Me.TabPage1)
        Me.tp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tp.Location = New System.Drawing.Point(0, 0)
        Me.tp.Name = "tp"
        Me.tp.SelectedIndex = 0
        Me.tp.Size = New System.Drawing.Size(635, 312)
        Me.tp.TabIndex = 0
        '
        'tpCommon
        '
        Me.tpCommon.Controls.Add(Me.Label3)
        Me.tpCommon.Controls.Add(Me.lbFileLoc)
        Me.tpCommon.Controls.Add(Me.chUseIme)
        Me.tpCommon.Controls.Add(Me.ComboBox5)
        Me.tpCommon.Controls.Add(Me.GroupBox5)
        Me.tpCommon.Controls.Add(Me.chActApp01)
        Me.tpCommon.Controls.Add(Me.chActApp02)
        Me.tpCommon.Controls.Add(Me.TextBox1)
        Me.tpCommon.Location = New System.Drawing.Point(4, 25)
        Me.tpCommon.Name = "tpCommon"
        Me.tpCommon.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCommon.Size = New System.Drawing.Size(627, 283)
        Me.tpCommon.TabIndex = 0
        Me.tpCommon.Text = "Общие"
        Me.tpCommon.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(480, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "label3"
        '
        'lbFileLoc
        '
        Me.lbFileLoc.AutoSize = True
        Me.lbFileLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbFileLoc.Location = New System.Drawing.Point(303, 35)
        Me.lbFileLoc.Name = "lbFileLoc"
        Me.lbFileLoc.Size = New System.Drawing.Size(133, 16)
        Me.lbFileLoc.TabIndex = 18
        Me.lbFileLoc.Text = "Файл локализации"
        '
        'chUseIme
        '
        Me.chUseIme.AutoSize = True
        Me.chUseIme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chUseIme.Location = New System.Drawing.Point(26, 55)
        Me.chUseIme.Name = "chUseIme"
        Me.chUseIme.Size = New System.Drawing.Size(147, 20)
        Me.chUseIme.TabIndex = 14
        Me.chUseIme.Text = "Использовать IME"
        Me.chUseIme.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(306, 54)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(165, 21)
        Me.ComboBox5.TabIndex = 17
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.lbEKeyBoard)
        Me.GroupBox5.Controls.Add(Me.chAutoSwith)
        Me.GroupBox5.Controls.Add(Me.lbAutoSwith)
        Me.GroupBox5.Controls.Add(Me.ComboBox4)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.lbNKeyBoard)
        Me.GroupBox5.Controls.Add(Me.ComboBox3)
        Me.GroupBox5.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 81)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(608, 185)
        Me.GroupBox5.TabIndex = 13
        Me.GroupBox5.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(195, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Label1"
        '
        'lbEKeyBoard
        '
        Me.lbEKeyBoard.AutoSize = True
        Me.lbEKeyBoard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbEKeyBoard.Location = New System.Drawing.Point(10, 67)
        Me.lbEKeyBoard.Name = "lbEKeyBoard"
        Me.lbEKeyBoard.Size = New System.Drawing.Size(165, 16)
        Me.lbEKeyBoard.TabIndex = 15
        Me.lbEKeyBoard.Text = "Английская клавиатура"
        '
        'chAutoSwith
        '
        Me.chAutoSwith.AutoSize = True
        Me.chAutoSwith.Checked = True
        Me.chAutoSwith.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chAutoSwith.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chAutoSwith.Location = New System.Drawing.Point(10, 11)
        Me.chAutoSwith.Name = "chAutoSwith"
        Me.chAutoSwith.Size = New System.Drawing.Size(346, 20)
        Me.chAutoSwith.TabIndex = 7
        Me.chAutoSwith.Text = "Автоматическое переключение на русский язык"
        Me.chAutoSwith.UseVisualStyleBackColor = True
        '
        'lbAutoSwith
        '
        Me.lbAutoSwith.AutoSize = True
        Me.lbAutoSwith.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbAutoSwith.Location = New System.Drawing.Point(29, 38)
        Me.lbAutoSwith.Name = "lbAutoSwith"
        Me.lbAutoSwith.Size = New System.Drawing.Size(257, 16)
        Me.lbAutoSwith.TabIndex = 8
        Me.lbAutoSwith.Text = "при входе в текстовое поле 'Перевод'"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(10, 87)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox4.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(195, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Label2"
        '
        'lbNKeyBoard
        '
        Me.lbNKeyBoard.AutoSize = True
        Me.lbNKeyBoard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbNKeyBoard.Location = New System.Drawing.Point(10, 112)
        Me.lbNKeyBoard.Name = "lbNKeyBoard"
        Me.lbNKeyBoard.Size = New System.Drawing.Size(185, 16)
        Me.lbNKeyBoard.TabIndex = 11
        Me.lbNKeyBoard.Text = "Национальная клавиатура"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(10, 132)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(176, 21)
        Me.ComboBox3.TabIndex = 10
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton2)
        Me.GroupBox4.Controls.Add(Me.RadioButton1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(372, 74)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(230, 79)
        Me.GroupBox4.TabIndex = 9
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Способ ввода каны"
        Me.GroupBox4.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(7, 44)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(82, 20)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Киридзи"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(7, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(84, 20)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Ромадзи"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'chActApp01
        '
        Me.chActApp01.AutoSize = True
        Me.chActApp01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chActApp01.Location = New System.Drawing.Point(26, 10)
        Me.chActApp01.Name = "chActApp01"
        Me.chActApp01.Size = New System.Drawing.Size(140, 20)
        Me.chActApp01.TabIndex = 6
        Me.chActApp01.Text = "Активация через"
        Me.chActApp01.UseVisualStyleBackColor = True
        '
        'chActApp02
        '
        Me.chActApp02.AutoSize = True
        Me.chActApp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chActApp02.Location = New System.Drawing.Point(254, 12)
        Me.chActApp02.Name = "chActApp02"
        Me.chActApp02.Size = New System.Drawing.Size(48, 16)
        Me.chActApp02.TabIndex = 5
        Me.chActApp02.Text = "минут"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(190, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(55, 20)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = "30"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tpPaint
        '
        Me.tpPaint.Controls.Add(Me.PictureBox2)
        Me.tpPaint.Controls.Add(Me.Button2)
        Me.tpPaint.Controls.Add(Me.lbBackImagePaint)
        Me.tpPaint.Controls.Add(Me.TextBox25)
        Me.tpPaint.Controls.Add(Me.TextBox24)
        Me.tpPaint.Controls.Add(Me.lbstrokePause)
        Me.tpPaint.Controls.Add(Me.lbdotPause)
        Me.tpPaint.Controls.Add(Me.chGrad)
        Me.tpPaint.Controls.Add(Me.TextBox15)
        Me.tpPaint.Controls.Add(Me.lbColorBrush)
        Me.tpPaint.Controls.Add(Me.Button3)
        Me.tpPaint.Location = New System.Drawing.Point(4, 25)
        Me.tpPaint.Name = "tpPaint"
        Me.tpPaint.Size = New System.Drawing.Size(627, 283)
        Me.tpPaint.TabIndex = 8
        Me.tpPaint.Text = "Рисование"
        Me.tpPaint.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(347, 71)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(136, 128)
        Me.PictureBox2.TabIndex = 26
        Me.PictureBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.Image = Global.MLKanjiTrainer.My.Resources.Resources.InsertPictureHS
        Me.Button2.Location = New System.Drawing.Point(450, 39)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 26)
        Me.Button2.TabIndex = 25
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lbBackImagePaint
        '
        Me.lbBackImagePaint.AutoSize = True
        Me.lbBackImagePaint.Location = New System.Drawing.Point(344, 46)
        Me.lbBackImagePaint.Name = "lbBackImagePaint"
        Me.lbBackImagePaint.Size = New System.Drawing.Size(100, 13)
        Me.lbBackImagePaint.TabIndex = 24
        Me.lbBackImagePaint.Text = "Фоновый рисунок"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(128, 202)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(75, 20)
        Me.TextBox25.TabIndex = 23
        Me.TextBox25.Text = "300"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(128, 156)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(75, 20)
        Me.TextBox24.TabIndex = 22
        Me.TextBox24.Text = "30"
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbstrokePause
        '
        Me.lbstrokePause.AutoSize = True
        Me.lbstrokePause.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbstrokePause.Location = New System.Drawing.Point(35, 183)
        Me.lbstrokePause.Name = "lbstrokePause"
        Me.lbstrokePause.Size = New System.Drawing.Size(266, 16)
        Me.lbstrokePause.TabIndex = 21
        Me.lbstrokePause.Text = "Пауза между рисованием линий (мсек.)"
        '
        'lbdotPause
        '
        Me.lbdotPause.AutoSize = True
        Me.lbdotPause.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbdotPause.Location = New System.Drawing.Point(35, 133)
        Me.lbdotPause.Name = "lbdotPause"
        Me.lbdotPause.Size = New System.Drawing.Size(264, 16)
        Me.lbdotPause.TabIndex = 20
        Me.lbdotPause.Text = "Пауза между рисованием точек (мсек.)"
        '
        'chGrad
        '
        Me.chGrad.AutoSize = True
        Me.chGrad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chGrad.Location = New System.Drawing.Point(38, 88)
        Me.chGrad.Name = "chGrad"
        Me.chGrad.Size = New System.Drawing.Size(89, 20)
        Me.chGrad.TabIndex = 19
        Me.chGrad.Text = "Градиент"
        Me.chGrad.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.Red
        Me.TextBox15.Location = New System.Drawing.Point(188, 42)
        Me.TextBox15.Multiline = True
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(52, 26)
        Me.TextBox15.TabIndex = 18
        '
        'lbColorBrush
        '
        Me.lbColorBrush.AutoSize = True
        Me.lbColorBrush.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbColorBrush.Location = New System.Drawing.Point(35, 47)
        Me.lbColorBrush.Name = "lbColorBrush"
        Me.lbColorBrush.Size = New System.Drawing.Size(139, 16)
        Me.lbColorBrush.TabIndex = 17
        Me.lbColorBrush.Text = "Цвет для рисования"
        '
        'Button3
        '
        Me.Button3.Image = Global.MLKanjiTrainer.My.Resources.Resources.ColorHS
        Me.Button3.Location = New System.Drawing.Point(246, 42)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(26, 26)
        Me.Button3.TabIndex = 16
        Me.Button3.UseVisualStyleBackColor = True
        '
        'tpFont
        '
        Me.tpFont.Controls.Add(Me.Label26)
        Me.tpFont.Controls.Add(Me.ComboBox2)
        Me.tpFont.Controls.Add(Me.lbFont)
        Me.tpFont.Location = New System.Drawing.Point(4, 25)
        Me.tpFont.Name = "tpFont"
        Me.tpFont.Size = New System.Drawing.Size(627, 283)
        Me.tpFont.TabIndex = 6
        Me.tpFont.Text = "Шрифт"
        Me.tpFont.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS Mincho", 20.25!)
        Me.Label26.Location = New System.Drawing.Point(195, 53)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(348, 27)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "漢字  ひらがな  カタカナ"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(22, 53)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(161, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'lbFont
        '
        Me.lbFont.AutoSize = True
        Me.lbFont.Location = New System.Drawing.Point(19, 28)
        Me.lbFont.Name = "lbFont"
        Me.lbFont.Size = New System.Drawing.Size(41, 13)
        Me.lbFont.TabIndex = 0
        Me.lbFont.Text = "Шрифт"
        '
        'tpEditor
        '
        Me.tpEditor.Controls.Add(Me.lbSymb)
        Me.tpEditor.Controls.Add(Me.ComboBox1)
        Me.tpEditor.Location = New System.Drawing.Point(4, 25)
        Me.tpEditor.Name = "tpEditor"
        Me.tpEditor.Size = New System.Drawing.Size(627, 283)
        Me.tpEditor.TabIndex = 4
        Me.tpEditor.Text = "Редактор словарей"
        Me.tpEditor.UseVisualStyleBackColor = True
        '
        'lbSymb
        '
        Me.lbSymb.AutoSize = True
        Me.lbSymb.Location = New System.Drawing.Point(103, 95)
        Me.lbSymb.Name = "lbSymb"
        Me.lbSymb.Size = New System.Drawing.Size(338, 13)
        Me.lbSymb.TabIndex = 3
        Me.lbSymb.Text = "Символ разделения столбцов для импорта из текстовых файлов"
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"{Tab}", ";", ","})
        Me.ComboBox1.Location = New System.Drawing.Point(198, 123)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Text = "{Tab}"
        '
        'tpFlashCard
        '
        Me.tpFlashCard.Controls.Add(Me.PictureBox1)
        Me.tpFlashCard.Controls.Add(Me.Button1)
        Me.tpFlashCard.Controls.Add(Me.lbBackImageFlash)
        Me.tpFlashCard.Controls.Add(Me.lbDesc02)
        Me.tpFlashCard.Controls.Add(Me.lbDesc01)
        Me.tpFlashCard.Controls.Add(Me.lbSec)
        Me.tpFlashCard.Controls.Add(Me.TextBox23)
        Me.tpFlashCard.Controls.Add(Me.Label29)
        Me.tpFlashCard.Controls.Add(Me.lbOpacity)
        Me.tpFlashCard.Controls.Add(Me.TrackBar1)
        Me.tpFlashCard.Controls.Add(Me.chShow)
        Me.tpFlashCard.Controls.Add(Me.lbPause)
        Me.tpFlashCard.Location = New System.Drawing.Point(4, 25)
        Me.tpFlashCard.Name = "tpFlashCard"
        Me.tpFlashCard.Size = New System.Drawing.Size(627, 283)
        Me.tpFlashCard.TabIndex = 7
        Me.tpFlashCard.Text = "Флэш карты"
        Me.tpFlashCard.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(351, 86)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(164, 171)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Image = Global.MLKanjiTrainer.My.Resources.Resources.InsertPictureHS
        Me.Button1.Location = New System.Drawing.Point(454, 54)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 26)
        Me.Button1.TabIndex = 11
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lbBackImageFlash
        '
        Me.lbBackImageFlash.AutoSize = True
        Me.lbBackImageFlash.Location = New System.Drawing.Point(348, 61)
        Me.lbBackImageFlash.Name = "lbBackImageFlash"
        Me.lbBackImageFlash.Size = New System.Drawing.Size(100, 13)
        Me.lbBackImageFlash.TabIndex = 10
        Me.lbBackImageFlash.Text = "Фоновый рисунок"
        '
        'lbDesc02
        '
        Me.lbDesc02.AutoSize = True
        Me.lbDesc02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbDesc02.Location = New System.Drawing.Point(30, 37)
        Me.lbDesc02.Name = "lbDesc02"
        Me.lbDesc02.Size = New System.Drawing.Size(108, 13)
        Me.lbDesc02.TabIndex = 9
        Me.lbDesc02.Text = "(вкладка Общие)"
        '
        'lbDesc01
        '
        Me.lbDesc01.AutoSize = True
        Me.lbDesc01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbDesc01.Location = New System.Drawing.Point(30, 19)
        Me.lbDesc01.Name = "lbDesc01"
        Me.lbDesc01.Size = New System.Drawing.Size(494, 13)
        Me.lbDesc01.TabIndex = 8
        Me.lbDesc01.Text = "Для работы флэшкарт должна быть установлена галочка активации приложения"
        '
        'lbSec
        '
        Me.lbSec.AutoSize = True
        Me.lbSec.Location = New System.Drawing.Point(178, 103)
        Me.lbSec.Name = "lbSec"
        Me.lbSec.Size = New System.Drawing.Size(28, 13)
        Me.lbSec.TabIndex = 6
        Me.lbSec.Text = "сек."
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(101, 100)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(62, 20)
        Me.TextBox23.TabIndex = 5
        Me.TextBox23.Text = "5"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(133, 139)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 13)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "80 %"
        '
        'lbOpacity
        '
        Me.lbOpacity.AutoSize = True
        Me.lbOpacity.Location = New System.Drawing.Point(30, 139)
        Me.lbOpacity.Name = "lbOpacity"
        Me.lbOpacity.Size = New System.Drawing.Size(94, 13)
        Me.lbOpacity.TabIndex = 3
        Me.lbOpacity.Text = "Непрозрачность:"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(33, 164)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 30
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(284, 45)
        Me.TrackBar1.TabIndex = 2
        Me.TrackBar1.Value = 80
        '
        'chShow
        '
        Me.chShow.AutoSize = True
        Me.chShow.Checked = True
        Me.chShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chShow.Location = New System.Drawing.Point(33, 60)
        Me.chShow.Name = "chShow"
        Me.chShow.Size = New System.Drawing.Size(235, 17)
        Me.chShow.TabIndex = 1
        Me.chShow.Text = "Показывать при свернутом приложении "
        Me.chShow.UseVisualStyleBackColor = True
        '
        'lbPause
        '
        Me.lbPause.AutoSize = True
        Me.lbPause.Location = New System.Drawing.Point(30, 103)
        Me.lbPause.Name = "lbPause"
        Me.lbPause.Size = New System.Drawing.Size(56, 13)
        Me.lbPause.TabIndex = 0
        Me.lbPause.Text = "Интервал"
        '
        'tpExKanji
        '
        Me.tpExKanji.Controls.Add(Me.lbCntErrTs1)
        Me.tpExKanji.Controls.Add(Me.TextBox6)
        Me.tpExKanji.Controls.Add(Me.TextBox2)
        Me.tpExKanji.Controls.Add(Me.lbCntKanjiTs1)
        Me.tpExKanji.Controls.Add(Me.gbEstTs1)
        Me.tpExKanji.Location = New System.Drawing.Point(4, 25)
        Me.tpExKanji.Name = "tpExKanji"
        Me.tpExKanji.Padding = New System.Windows.Forms.Padding(3)
        Me.tpExKanji.Size = New System.Drawing.Size(627, 283)
        Me.tpExKanji.TabIndex = 1
        Me.tpExKanji.Text = "Тест кандзи"
        Me.tpExKanji.UseVisualStyleBackColor = True
        '
        'lbCntErrTs1
        '
        Me.lbCntErrTs1.AutoSize = True
        Me.lbCntErrTs1.Location = New System.Drawing.Point(36, 110)
        Me.lbCntErrTs1.Name = "lbCntErrTs1"
        Me.lbCntErrTs1.Size = New System.Drawing.Size(157, 13)
        Me.lbCntErrTs1.TabIndex = 7
        Me.lbCntErrTs1.Text = "Допустимый процент ошибок"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(125, 128)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(86, 20)
        Me.TextBox6.TabIndex = 6
        Me.TextBox6.Text = "25"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(125, 71)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(86, 20)
        Me.TextBox2.TabIndex = 5
        Me.TextBox2.Text = "10"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCntKanjiTs1
        '
        Me.lbCntKanjiTs1.AutoSize = True
        Me.lbCntKanjiTs1.Location = New System.Drawing.Point(36, 51)
        Me.lbCntKanjiTs1.Name = "lbCntKanjiTs1"
        Me.lbCntKanjiTs1.Size = New System.Drawing.Size(86, 13)
        Me.lbCntKanjiTs1.TabIndex = 4
        Me.lbCntKanjiTs1.Text = "Кандзи в блоке"
        '
        'gbEstTs1
        '
        Me.gbEstTs1.Controls.Add(Me.TextBox5)
        Me.gbEstTs1.Controls.Add(Me.TextBox4)
        Me.gbEstTs1.Controls.Add(Me.TextBox3)
        Me.gbEstTs1.Controls.Add(Me.lbThredTs1)
        Me.gbEstTs1.Controls.Add(Me.lbWrongTs1)
        Me.gbEstTs1.Controls.Add(Me.lbRightTs1)
        Me.gbEstTs1.Location = New System.Drawing.Point(233, 42)
        Me.gbEstTs1.Name = "gbEstTs1"
        Me.gbEstTs1.Size = New System.Drawing.Size(185, 149)
        Me.gbEstTs1.TabIndex = 3
        Me.gbEstTs1.TabStop = False
        Me.gbEstTs1.Text = "Оценки"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(70, 116)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(100, 20)
        Me.TextBox5.TabIndex = 5
        Me.TextBox5.Text = "20"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(70, 77)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.TabIndex = 4
        Me.TextBox4.Text = "6"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(70, 36)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 3
        Me.TextBox3.Text = "5"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbThredTs1
        '
        Me.lbThredTs1.AutoSize = True
        Me.lbThredTs1.Location = New System.Drawing.Point(7, 100)
        Me.lbThredTs1.Name = "lbThredTs1"
        Me.lbThredTs1.Size = New System.Drawing.Size(125, 13)
        Me.lbThredTs1.TabIndex = 2
        Me.lbThredTs1.Text = "Порог уровня обучения"
        '
        'lbWrongTs1
        '
        Me.lbWrongTs1.AutoSize = True
        Me.lbWrongTs1.Location = New System.Drawing.Point(7, 59)
        Me.lbWrongTs1.Name = "lbWrongTs1"
        Me.lbWrongTs1.Size = New System.Drawing.Size(114, 13)
        Me.lbWrongTs1.TabIndex = 1
        Me.lbWrongTs1.Text = "Неправильный ответ"
        '
        'lbRightTs1
        '
        Me.lbRightTs1.AutoSize = True
        Me.lbRightTs1.Location = New System.Drawing.Point(7, 20)
        Me.lbRightTs1.Name = "lbRightTs1"
        Me.lbRightTs1.Size = New System.Drawing.Size(102, 13)
        Me.lbRightTs1.TabIndex = 0
        Me.lbRightTs1.Text = "Правильный ответ"
        '
        'tpExPaint
        '
        Me.tpExPaint.Controls.Add(Me.TextBox7)
        Me.tpExPaint.Controls.Add(Me.lbCntKanjiTs2)
        Me.tpExPaint.Controls.Add(Me.gbEstTs2)
        Me.tpExPaint.Location = New System.Drawing.Point(4, 25)
        Me.tpExPaint.Name = "tpExPaint"
        Me.tpExPaint.Size = New System.Drawing.Size(627, 283)
        Me.tpExPaint.TabIndex = 2
        Me.tpExPaint.Text = "Тест рисование"
        Me.tpExPaint.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(119, 70)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(86, 20)
        Me.TextBox7.TabIndex = 8
        Me.TextBox7.Text = "10"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCntKanjiTs2
        '
        Me.lbCntKanjiTs2.AutoSize = True
        Me.lbCntKanjiTs2.Location = New System.Drawing.Point(28, 50)
        Me.lbCntKanjiTs2.Name = "lbCntKanjiTs2"
        Me.lbCntKanjiTs2.Size = New System.Drawing.Size(86, 13)
        Me.lbCntKanjiTs2.TabIndex = 7
        Me.lbCntKanjiTs2.Text = "Кандзи в блоке"
        '
        'gbEstTs2
        '
        Me.gbEstTs2.Controls.Add(Me.TextBox8)
        Me.gbEstTs2.Controls.Add(Me.TextBox9)
        Me.gbEstTs2.Controls.Add(Me.TextBox10)
        Me.gbEstTs2.Controls.Add(Me.lbThredTs2)
        Me.gbEstTs2.Controls.Add(Me.lbWrongTs2)
        Me.gbEstTs2.Controls.Add(Me.lbRightTs2)
        Me.gbEstTs2.Location = New System.Drawing.Point(226, 33)
        Me.gbEstTs2.Name = "gbEstTs2"
        Me.gbEstTs2.Size = New System.Drawing.Size(185, 149)
        Me.gbEstTs2.TabIndex = 6
        Me.gbEstTs2.TabStop = False
        Me.gbEstTs2.Text = "Оценки"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(70, 116)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(100, 20)
        Me.TextBox8.TabIndex = 5
        Me.TextBox8.Text = "20"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(70, 77)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(100, 20)
        Me.TextBox9.TabIndex = 4
        Me.TextBox9.Text = "6"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(70, 36)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(100, 20)
        Me.TextBox10.TabIndex = 3
        Me.TextBox10.Text = "5"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbThredTs2
        '
        Me.lbThredTs2.AutoSize = True
        Me.lbThredTs2.Location = New System.Drawing.Point(7, 100)
        Me.lbThredTs2.Name = "lbThredTs2"
        Me.lbThredTs2.Size = New System.Drawing.Size(125, 13)
        Me.lbThredTs2.TabIndex = 2
        Me.lbThredTs2.Text = "Порог уровня обучения"
        '
        'lbWrongTs2
        '
        Me.lbWrongTs2.AutoSize = True
        Me.lbWrongTs2.Location = New System.Drawing.Point(7, 59)
        Me.lbWrongTs2.Name = "lbWrongTs2"
        Me.lbWrongTs2.Size = New System.Drawing.Size(114, 13)
        Me.lbWrongTs2.TabIndex = 1
        Me.lbWrongTs2.Text = "Неправильный ответ"
        '
        'lbRightTs2
        '
        Me.lbRightTs2.AutoSize = True
        Me.lbRightTs2.Location = New System.Drawing.Point(7, 20)
        Me.lbRightTs2.Name = "lbRightTs2"
        Me.lbRightTs2.Size = New System.Drawing.Size(102, 13)
        Me.lbRightTs2.TabIndex = 0
        Me.lbRightTs2.Text = "Правильный ответ"
        '
        'tpExChoice
        '
        Me.tpExChoice.Controls.Add(Me.gbEstTs3)
        Me.tpExChoice.Controls.Add(Me.TextBox22)
        Me.tpExChoice.Controls.Add(Me.lbCntKanjiTs3)
        Me.tpExChoice.Controls.Add(Me.gbAnswer)
        Me.tpExChoice.Controls.Add(Me.gbQuestion)
        Me.tpExChoice.Location = New System.Drawing.Point(4, 25)
        Me.tpExChoice.Name = "tpExChoice"
        Me.tpExChoice.Size = New System.Drawing.Size(627, 283)
        Me.tpExChoice.TabIndex = 5
        Me.tpExChoice.Text = "Выбор"
        Me.tpExChoice.UseVisualStyleBackColor = True
        '
        'gbEstTs3
        '
        Me.gbEstTs3.Controls.Add(Me.TextBox16)
        Me.gbEstTs3.Controls.Add(Me.TextBox17)
        Me.gbEstTs3.Controls.Add(Me.TextBox21)
        Me.gbEstTs3.Controls.Add(Me.lbThredTs3)
        Me.gbEstTs3.Controls.Add(Me.lbWrongTs3)
        Me.gbEstTs3.Controls.Add(Me.lbRightTs3)
        Me.gbEstTs3.Location = New System.Drawing.Point(286, 52)
        Me.gbEstTs3.Name = "gbEstTs3"
        Me.gbEstTs3.Size = New System.Drawing.Size(185, 149)
        Me.gbEstTs3.TabIndex = 11
        Me.gbEstTs3.TabStop = False
        Me.gbEstTs3.Text = "Оценки"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(70, 116)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(100, 20)
        Me.TextBox16.TabIndex = 5
        Me.TextBox16.Text = "10"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(70, 77)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(100, 20)
        Me.TextBox17.TabIndex = 4
        Me.TextBox17.Text = "6"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(70, 36)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(100, 20)
        Me.TextBox21.TabIndex = 3
        Me.TextBox21.Text = "5"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbThredTs3
        '
        Me.lbThredTs3.AutoSize = True
        Me.lbThredTs3.Location = New System.Drawing.Point(7, 100)
        Me.lbThredTs3.Name = "lbThredTs3"
        Me.lbThredTs3.Size = New System.Drawing.Size(76, 13)
        Me.lbThredTs3.TabIndex = 2
        Me.lbThredTs3.Text = "Порог уровня"
        '
        'lbWrongTs3
        '
        Me.lbWrongTs3.AutoSize = True
        Me.lbWrongTs3.Location = New System.Drawing.Point(7, 59)
        Me.lbWrongTs3.Name = "lbWrongTs3"
        Me.lbWrongTs3.Size = New System.Drawing.Size(114, 13)
        Me.lbWrongTs3.TabIndex = 1
        Me.lbWrongTs3.Text = "Неправильный ответ"
        '
        'lbRightTs3
        '
        Me.lbRightTs3.AutoSize = True
        Me.lbRightTs3.Location = New System.Drawing.Point(7, 20)
        Me.lbRightTs3.Name = "lbRightTs3"
        Me.lbRightTs3.Size = New System.Drawing.Size(102, 13)
        Me.lbRightTs3.TabIndex = 0
        Me.lbRightTs3.Text = "Правильный ответ"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(383, 26)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(73, 20)
        Me.TextBox22.TabIndex = 10
        Me.TextBox22.Text = "20"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCntKanjiTs3
        '
        Me.lbCntKanjiTs3.AutoSize = True
        Me.lbCntKanjiTs3.Location = New System.Drawing.Point(295, 29)
        Me.lbCntKanjiTs3.Name = "lbCntKanjiTs3"
        Me.lbCntKanjiTs3.Size = New System.Drawing.Size(74, 13)
        Me.lbCntKanjiTs3.TabIndex = 9
        Me.lbCntKanjiTs3.Text = "Слов в блоке"
        '
        'gbAnswer
        '
        Me.gbAnswer.Controls.Add(Me.lbTranslA)
        Me.gbAnswer.Controls.Add(Me.lbKanjiA)
        Me.gbAnswer.Controls.Add(Me.lbOnKunA)
        Me.gbAnswer.Location = New System.Drawing.Point(26, 118)
        Me.gbAnswer.Name = "gbAnswer"
        Me.gbAnswer.Size = New System.Drawing.Size(196, 75)
        Me.gbAnswer.TabIndex = 6
        Me.gbAnswer.TabStop = False
        Me.gbAnswer.Text = "Ответ"
        '
        'lbTranslA
        '
        Me.lbTranslA.AutoSize = True
        Me.lbTranslA.Checked = True
        Me.lbTranslA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.lbTranslA.Location = New System.Drawing.Point(13, 46)
        Me.lbTranslA.Name = "lbTranslA"
        Me.lbTranslA.Size = New System.Drawing.Size(70, 17)
        Me.lbTranslA.TabIndex = 3
        Me.lbTranslA.Text = "Перевод"
        Me.lbTranslA.UseVisualStyleBackColor = True
        '
        'lbKanjiA
        '
        Me.lbKanjiA.AutoSize = True
        Me.lbKanjiA.Location = New System.Drawing.Point(13, 19)
        Me.lbKanjiA.Name = "lbKanjiA"
        Me.lbKanjiA.Size = New System.Drawing.Size(57, 17)
        Me.lbKanjiA.TabIndex = 2
        Me.lbKanjiA.Text = "Кадзи"
        Me.lbKanjiA.UseVisualStyleBackColor = True
        '
        'lbOnKunA
        '
        Me.lbOnKunA.AutoSize = True
        Me.lbOnKunA.Checked = True
        Me.lbOnKunA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.lbOnKunA.Location = New System.Drawing.Point(82, 19)
        Me.lbOnKunA.Name = "lbOnKunA"
        Me.lbOnKunA.Size = New System.Drawing.Size(108, 17)
        Me.lbOnKunA.TabIndex = 1
        Me.lbOnKunA.Text = "ОН+КУН чтения"
        Me.lbOnKunA.UseVisualStyleBackColor = True
        '
        'gbQuestion
        '
        Me.gbQuestion.Controls.Add(Me.lbTranslQ)
        Me.gbQuestion.Controls.Add(Me.lbKanjiQ)
        Me.gbQuestion.Controls.Add(Me.lbOnKunQ)
        Me.gbQuestion.Location = New System.Drawing.Point(26, 24)
        Me.gbQuestion.Name = "gbQuestion"
        Me.gbQuestion.Size = New System.Drawing.Size(196, 75)
        Me.gbQuestion.TabIndex = 5
        Me.gbQuestion.TabStop = False
        Me.gbQuestion.Text = "Вопрос"
        '
        'lbTranslQ
        '
        Me.lbTranslQ.AutoSize = True
        Me.lbTranslQ.Location = New System.Drawing.Point(13, 46)
        Me.lbTranslQ.Name = "lbTranslQ"
        Me.lbTranslQ.Size = New System.Drawing.Size(70, 17)
        Me.lbTranslQ.TabIndex = 3
        Me.lbTranslQ.Text = "Перевод"
        Me.lbTranslQ.UseVisualStyleBackColor = True
        '
        'lbKanjiQ
        '
        Me.lbKanjiQ.AutoSize = True
        Me.lbKanjiQ.Checked = True
        Me.lbKanjiQ.CheckState = System.Windows.Forms.CheckState.Checked
        Me.lbKanjiQ.Location = New System.Drawing.Point(13, 19)
        Me.lbKanjiQ.Name = "lbKanjiQ"
        Me.lbKanjiQ.Size = New System.Drawing.Size(57, 17)
        Me.lbKanjiQ.TabIndex = 2
        Me.lbKanjiQ.Text = "Кадзи"
        Me.lbKanjiQ.UseVisualStyleBackColor = True
        '
        'lbOnKunQ
        '
        Me.lbOnKunQ.AutoSize = True
        Me.lbOnKunQ.Location = New System.Drawing.Point(82, 19)
        Me.lbOnKunQ.Name = "lbOnKunQ"
        Me.lbOnKunQ.Size = New System.Drawing.Size(108, 17)
        Me.lbOnKunQ.TabIndex = 1
        Me.lbOnKunQ.Text = "ОН+КУН чтения"
        Me.lbOnKunQ.UseVisualStyleBackColor = True
        '
        'tpExKnjPuz
        '
        Me.tpExKnjPuz.Controls.Add(Me.TextBox26)
        Me.tpExKnjPuz.Controls.Add(Me.lbCntKanjiTs5)
        Me.tpExKnjPuz.Controls.Add(Me.gbEstTs5)
        Me.tpExKnjPuz.Location = New System.Drawing.Point(4, 25)
        Me.tpExKnjPuz.Name = "tpExKnjPuz"
        Me.tpExKnjPuz.Size = New System.Drawing.Size(627, 283)
        Me.tpExKnjPuz.TabIndex = 10
        Me.tpExKnjPuz.Text = "Puzzle"
        Me.tpExKnjPuz.UseVisualStyleBackColor = True
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(136, 70)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(86, 20)
        Me.TextBox26.TabIndex = 11
        Me.TextBox26.Text = "20"
        Me.TextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCntKanjiTs5
        '
        Me.lbCntKanjiTs5.AutoSize = True
        Me.lbCntKanjiTs5.Location = New System.Drawing.Point(47, 50)
        Me.lbCntKanjiTs5.Name = "lbCntKanjiTs5"
        Me.lbCntKanjiTs5.Size = New System.Drawing.Size(86, 13)
        Me.lbCntKanjiTs5.TabIndex = 10
        Me.lbCntKanjiTs5.Text = "Кандзи в блоке"
        '
        'gbEstTs5
        '
        Me.gbEstTs5.Controls.Add(Me.TextBox27)
        Me.gbEstTs5.Controls.Add(Me.TextBox28)
        Me.gbEstTs5.Controls.Add(Me.TextBox29)
        Me.gbEstTs5.Controls.Add(Me.lbThredTs5)
        Me.gbEstTs5.Controls.Add(Me.lbWrongTs5)
        Me.gbEstTs5.Controls.Add(Me.lbRightTs5)
        Me.gbEstTs5.Location = New System.Drawing.Point(244, 41)
        Me.gbEstTs5.Name = "gbEstTs5"
        Me.gbEstTs5.Size = New System.Drawing.Size(185, 149)
        Me.gbEstTs5.TabIndex = 9
        Me.gbEstTs5.TabStop = False
        Me.gbEstTs5.Text = "Оценки"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(70, 116)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(100, 20)
        Me.TextBox27.TabIndex = 5
        Me.TextBox27.Text = "15"
        Me.TextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(70, 77)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(100, 20)
        Me.TextBox28.TabIndex = 4
        Me.TextBox28.Text = "7"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(70, 36)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(100, 20)
        Me.TextBox29.TabIndex = 3
        Me.TextBox29.Text = "5"
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbThredTs5
        '
        Me.lbThredTs5.AutoSize = True
        Me.lbThredTs5.Location = New System.Drawing.Point(7, 100)
        Me.lbThredTs5.Name = "lbThredTs5"
        Me.lbThredTs5.Size = New System.Drawing.Size(125, 13)
        Me.lbThredTs5.TabIndex = 2
        Me.lbThredTs5.Text = "Порог уровня обучения"
        '
        'lbWrongTs5
        '
        Me.lbWrongTs5.AutoSize = True
        Me.lbWrongTs5.Location = New System.Drawing.Point(7, 59)
        Me.lbWrongTs5.Name = "lbWrongTs5"
        Me.lbWrongTs5.Size = New System.Drawing.Size(114, 13)
        Me.lbWrongTs5.TabIndex = 1
        Me.lbWrongTs5.Text = "Неправильный ответ"
        '
        'lbRightTs5
        '
        Me.lbRightTs5.AutoSize = True
        Me.lbRightTs5.Location = New System.Drawing.Point(7, 20)
        Me.lbRightTs5.Name = "lbRightTs5"
        Me.lbRightTs5.Size = New System.Drawing.Size(102, 13)
        Me.lbRightTs5.TabIndex = 0
        Me.lbRightTs5.Text = "Правильный ответ"
        '
        'tpExWord
        '
        Me.tpExWord.Controls.Add(Me.TextBox11)
        Me.tpExWord.Controls.Add(Me.lbCntKanjiTs4)
        Me.tpExWord.Controls.Add(Me.gbEstTs4)
        Me.tpExWord.Location = New System.Drawing.Point(4, 25)
        Me.tpExWord.Name = "tpExWord"
        Me.tpExWord.Size = New System.Drawing.Size(627, 283)
        Me.tpExWord.TabIndex = 3
        Me.tpExWord.Text = "Тест слов"
        Me.tpExWord.UseVisualStyleBackColor = True
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(126, 75)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(86, 20)
        Me.TextBox11.TabIndex = 11
        Me.TextBox11.Text = "20"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbCntKanjiTs4
        '
        Me.lbCntKanjiTs4.AutoSize = True
        Me.lbCntKanjiTs4.Location = New System.Drawing.Point(36, 55)
        Me.lbCntKanjiTs4.Name = "lbCntKanjiTs4"
        Me.lbCntKanjiTs4.Size = New System.Drawing.Size(74, 13)
        Me.lbCntKanjiTs4.TabIndex = 10
        Me.lbCntKanjiTs4.Text = "Слов в блоке"
        '
        'gbEstTs4
        '
        Me.gbEstTs4.Controls.Add(Me.TextBox12)
        Me.gbEstTs4.Controls.Add(Me.TextBox13)
        Me.gbEstTs4.Controls.Add(Me.TextBox14)
        Me.gbEstTs4.Controls.Add(Me.lbThredTs4)
        Me.gbEstTs4.Controls.Add(Me.lbWrongTs4)
        Me.gbEstTs4.Controls.Add(Me.lbRightTs4)
        Me.gbEstTs4.Location = New System.Drawing.Point(231, 35)
        Me.gbEstTs4.Name = "gbEstTs4"
        Me.gbEstTs4.Size = New System.Drawing.Size(185, 149)
        Me.gbEstTs4.TabIndex = 9
        Me.gbEstTs4.TabStop = False
        Me.gbEstTs4.Text = "Оценки"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(70, 116)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(100, 20)
        Me.TextBox12.TabIndex = 5
        Me.TextBox12.Text = "20"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(70, 77)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(100, 20)
        Me.TextBox13.TabIndex = 4
        Me.TextBox13.Text = "6"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(70, 36)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(100, 20)
        Me.TextBox14.TabIndex = 3
        Me.TextBox14.Text = "5"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbThredTs4
        '
        Me.lbThredTs4.AutoSize = True
        Me.lbThredTs4.Location = New System.Drawing.Point(7, 100)
        Me.lbThredTs4.Name = "lbThredTs4"
        Me.lbThredTs4.Size = New System.Drawing.Size(125, 13)
        Me.lbThredTs4.TabIndex = 2
        Me.lbThredTs4.Text = "Порог уровня обучения"
        '
        'lbWrongTs4
        '
        Me.lbWrongTs4.AutoSize = True
        Me.lbWrongTs4.Location = New System.Drawing.Point(7, 59)
        Me.lbWrongTs4.Name = "lbWrongTs4"
        Me.lbWrongTs4.Size = New System.Drawing.Size(114, 13)
        Me.lbWrongTs4.TabIndex = 1
        Me.lbWrongTs4.Text = "Неправильный ответ"
        '
        'lbRightTs4
        '
        Me.lbRightTs4.AutoSize = True
        Me.lbRightTs4.Location = New System.Drawing.Point(7, 20)
        Me.lbRightTs4.Name = "lbRightTs4"
        Me.lbRightTs4.Size = New System.Drawing.Size(102, 13)
        Me.lbRightTs4.TabIndex = 0
        Me.lbRightTs4.Text = "Правильный ответ"
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(627, 283)
        Me.TabPage1.TabIndex = 9
        Me.TabPage1.Text = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(547, 318)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(116, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Ок"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(669, 318)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(116, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Закрыть"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(70, 116)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(100, 20)
        Me.TextBox18.TabIndex = 5
        Me.TextBox18.Text = "20"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(70, 77)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(100, 20)
        Me.TextBox19.TabIndex = 4
        Me.TextBox19.Text = "6"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(70, 36)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(100, 20)
        Me.TextBox20.TabIndex = 3
        Me.TextBox20.Text = "5"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(7, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(76, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Порог уровня"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 59)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(114, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Неправильный ответ"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Правильный ответ"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(13, 52)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox5.TabIndex = 2
        Me.CheckBox5.Text = "Перевод"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Location = New System.Drawing.Point(93, 19)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox6.TabIndex = 1
        Me.CheckBox6.Text = "Кандзи"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Checked = True
        Me.CheckBox7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox7.Location = New System.Drawing.Point(13, 19)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(51, 17)
        Me.CheckBox7.TabIndex = 0
        Me.CheckBox7.Text = "Кана"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Checked = True
        Me.CheckBox8.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox8.Location = New System.Drawing.Point(13, 49)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox8.TabIndex = 5
        Me.CheckBox8.Text = "Перевод"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(73, 19)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(63, 17)
        Me.CheckBox9.TabIndex = 4
        Me.CheckBox9.Text = "Кандзи"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(13, 19)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(51, 17)
        Me.CheckBox10.TabIndex = 3
        Me.CheckBox10.Text = "Кана"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tv1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tp)
        Me.SplitContainer1.Size = New System.Drawing.Size(793, 312)
        Me.SplitContainer1.SplitterDistance = 154
        Me.SplitContainer1.TabIndex = 3
        '
        'tv1
        '
        Me.tv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv1.HideSelection = False
        Me.tv1.Location = New System.Drawing.Point(0, 0)
        Me.tv1.Name = "tv1"
        Node1.Name = "Node0"
        Node1.Text = "Общие"
        Node4.Name = "Node1"
        Node4.Text = "Рисование"
        Node8.Name = "Node2"
        Node8.Text = "Шрифт"
        Node2.Name = "Node3"
        Node2.Text = "Редактор словарей"
        Node3.Name = "Node4"
        Node3.Text = "Флеш карты"
        Node6.Name = "Node6"
        Node6.Text = "Тест кандзи"
        Node7.Name = "Node8"
        Node7.Text = "Тест рисования"
        Node9.Name = "Node9"
        Node9.Text = "Выбор"
        Узел0.Name = "Узел0"
        Узел0.Text = "Мозаика"
        Node11.Name = "Node10"
        Node11.Text = "Тест слов"
        Node5.Name = "Node5"
        Node5.Text = "Упражнения"
        Me.tv1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {Node1, Node4, Node8, Node2, Node3, Node5})
        Me.tv1.Size = New System.Drawing.Size(154, 312)
        Me.tv1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(635, 25)
        Me.Panel1.TabIndex = 1
        '
        'foptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(793, 351)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "foptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Настройки"
        Me.tp.ResumeLayout(False)
        Me.tpCommon.ResumeLayout(False)
        Me.tpCommon.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.tpPaint.ResumeLayout(False)
        Me.tpPaint.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFont.ResumeLayout(False)
        Me.tpFont.PerformLayout()
        Me.tpEditor.ResumeLayout(False)
        Me.tpEditor.PerformLayout()
        Me.tpFlashCard.ResumeLayout(False)
        Me.tpFlashCard.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpExKanji.ResumeLayout(False)
        Me.tpExKanji.PerformLayout()
        Me.gbEstTs1.ResumeLayout(False)
        Me.gbEstTs1.PerformLayout()
        Me.tpExPaint.ResumeLayout(False)
        Me.tpExPaint.PerformLayout()
        Me.gbEstTs2.ResumeLayout(False)
        Me.gbEstTs2.PerformLayout()
        Me.tpExChoice.ResumeLayout(False)
        Me.tpExChoice.PerformLayout()
        Me.gbEstTs3.ResumeLayout(False)
        Me.gbEstTs3.PerformLayout()
        Me.gbAnswer.ResumeLayout(False)
        Me.gbAnswer.PerformLayout()
        Me.gbQuestion.ResumeLayout(False)
        Me.gbQuestion.PerformLayout()
        Me.tpExKnjPuz.ResumeLayout(False)
        Me.tpExKnjPuz.PerformLayout()
        Me.gbEstTs5.ResumeLayout(False)
        Me.gbEstTs5.PerformLayout()
        Me.tpExWord.ResumeLayout(False)
        Me.tpExWord.PerformLayout()
        Me.gbEstTs4.ResumeLayout(False)
        Me.gbEstTs4.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
