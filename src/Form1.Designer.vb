<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ts = New System.Windows.Forms.ToolStrip()
        Me.tsbNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAdd = New System.Windows.Forms.ToolStripButton()
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton()
        Me.tsbDel = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbOnRead = New System.Windows.Forms.Label()
        Me.lbKunRead = New System.Windows.Forms.Label()
        Me.lbTransl = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kanji = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.onread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kunread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Translation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stroke = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbKanji = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.lbDescKanji = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.lbDescDict = New System.Windows.Forms.Label()
        Me.lbAuthor = New System.Windows.Forms.Label()
        Me.lbVer = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextKana1 = New kana_type.TextKana()
        Me.TextKana2 = New kana_type.TextKana()
        Me.TextKana3 = New kana_type.TextKana()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lbLang = New System.Windows.Forms.Label()
        Me.drw1 = New MLKanjiTrainer.DrwBox()
        Me.ts.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ts
        '
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNew, Me.tsbOpen, Me.tsbSaveAs, Me.tsbSave, Me.ToolStripSeparator1, Me.tsbImp, Me.ToolStripSeparator2, Me.tsbAdd, Me.tsbEdit, Me.tsbDel})
        Me.ts.Location = New System.Drawing.Point(0, 0)
        Me.ts.Name = "ts"
        Me.ts.Size = New System.Drawing.Size(806, 25)
        Me.ts.TabIndex = 7
        Me.ts.Text = "ToolStrip1"
        '
        'tsbNew
        '
        Me.tsbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNew.Image = My.Resources.Resources.NewDocumentHS
        Me.tsbNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Size = New System.Drawing.Size(23, 22)
        Me.tsbNew.Text = "Создать словарь"
        '
        'tsbOpen
        '
        Me.tsbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOpen.Image = My.Resources.Resources.openHS
        Me.tsbOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOpen.Name = "tsbOpen"
        Me.tsbOpen.Size = New System.Drawing.Size(23, 22)
        Me.tsbOpen.Text = "Открыть словарь"
        '
        'tsbSaveAs
        '
        Me.tsbSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSaveAs.Enabled = False
        Me.tsbSaveAs.Image = My.Resources.Resources.saveHS
        Me.tsbSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveAs.Name = "tsbSaveAs"
        Me.tsbSaveAs.Size = New System.Drawing.Size(23, 22)
        Me.tsbSaveAs.Text = "Сохранить как ..."
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Enabled = False
        Me.tsbSave.Image = My.Resources.Resources.saveHS
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(23, 22)
        Me.tsbSave.Text = "Сохранить словарь"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbImp
        '
        Me.tsbImp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbImp.Enabled = False
        Me.tsbImp.Image = My.Resources.Resources.ImportXMLHS
        Me.tsbImp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImp.Name = "tsbImp"
        Me.tsbImp.Size = New System.Drawing.Size(23, 22)
        Me.tsbImp.Text = "Импорт из текстового файла"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbAdd
        '
        Me.tsbAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdd.Enabled = False
        Me.tsbAdd.Image = My.Resources.Resources.add
        Me.tsbAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdd.Name = "tsbAdd"
        Me.tsbAdd.Size = New System.Drawing.Size(23, 22)
        Me.tsbAdd.Text = "Добавить строку"
        '
        'tsbEdit
        '
        Me.tsbEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEdit.Enabled = False
        Me.tsbEdit.Image = My.Resources.Resources.EditTableHS
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(23, 22)
        Me.tsbEdit.Text = "Редактировать строку"
        '
        'tsbDel
        '
        Me.tsbDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDel.Enabled = False
        Me.tsbDel.Image = My.Resources.Resources.DeleteHS
        Me.tsbDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDel.Name = "tsbDel"
        Me.tsbDel.Size = New System.Drawing.Size(23, 22)
        Me.tsbDel.Text = "Удалить строку"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(8, 172)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(135, 135)
        Me.Panel1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS Mincho", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 97)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "龕"
        '
        'lbOnRead
        '
        Me.lbOnRead.AutoSize = True
        Me.lbOnRead.Location = New System.Drawing.Point(190, 156)
        Me.lbOnRead.Name = "lbOnRead"
        Me.lbOnRead.Size = New System.Drawing.Size(60, 13)
        Me.lbOnRead.TabIndex = 9
        Me.lbOnRead.Text = "ОН чтение"
        '
        'lbKunRead
        '
        Me.lbKunRead.AutoSize = True
        Me.lbKunRead.Location = New System.Drawing.Point(190, 207)
        Me.lbKunRead.Name = "lbKunRead"
        Me.lbKunRead.Size = New System.Drawing.Size(67, 13)
        Me.lbKunRead.TabIndex = 10
        Me.lbKunRead.Text = "КУН чтение"
        '
        'lbTransl
        '
        Me.lbTransl.AutoSize = True
        Me.lbTransl.Location = New System.Drawing.Point(190, 254)
        Me.lbTransl.Name = "lbTransl"
        Me.lbTransl.Size = New System.Drawing.Size(55, 13)
        Me.lbTransl.TabIndex = 11
        Me.lbTransl.Text = "Значение"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(190, 270)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(540, 26)
        Me.TextBox3.TabIndex = 7
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dg.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Code, Me.kanji, Me.onread, Me.kunread, Me.Translation, Me.description, Me.est1, Me.est2, Me.est3, Me.est4, Me.est5, Me.stroke})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS Mincho", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Teal
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle2
        Me.dg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dg.ReadOnly = True
        Me.dg.Location = New System.Drawing.Point(0, 313)
        Me.dg.Name = "dg"
        Me.dg.RowHeadersWidth = 25
        Me.dg.RowTemplate.Height = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(806, 201)
        Me.dg.TabIndex = 15
        '
        'Code
        '
        Me.Code.DataPropertyName = "code"
        Me.Code.HeaderText = "Код"
        Me.Code.Name = "Code"
        Me.Code.Width = 50
        '
        'kanji
        '
        Me.kanji.DataPropertyName = "kanji"
        Me.kanji.HeaderText = "Кандзи"
        Me.kanji.Name = "kanji"
        Me.kanji.Width = 50
        '
        'onread
        '
        Me.onread.DataPropertyName = "onread"
        Me.onread.HeaderText = "ОН чтение"
        Me.onread.Name = "onread"
        Me.onread.Width = 180
        '
        'kunread
        '
        Me.kunread.DataPropertyName = "kunread"
        Me.kunread.HeaderText = "КУН чтение"
        Me.kunread.Name = "kunread"
        Me.kunread.Width = 180
        '
        'Translation
        '
        Me.Translation.DataPropertyName = "translation"
        Me.Translation.HeaderText = "Значение"
        Me.Translation.Name = "Translation"
        Me.Translation.Width = 250
        '
        'description
        '
        Me.description.DataPropertyName = "description"
        Me.description.HeaderText = "description"
        Me.description.Name = "description"
        Me.description.Visible = False
        '
        'est1
        '
        Me.est1.DataPropertyName = "est1"
        Me.est1.HeaderText = "est1"
        Me.est1.Name = "est1"
        Me.est1.Visible = False
        '
        'est2
        '
        Me.est2.DataPropertyName = "est2"
        Me.est2.HeaderText = "est2"
        Me.est2.Name = "est2"
        Me.est2.Visible = False
        '
        'est3
        '
        Me.est3.DataPropertyName = "est3"
        Me.est3.HeaderText = "est3"
        Me.est3.Name = "est3"
        Me.est3.Visible = False
        '
        'est4
        '
        Me.est4.DataPropertyName = "est4"
        Me.est4.HeaderText = "est4"
        Me.est4.Name = "est4"
        Me.est4.Visible = False
        '
        'est5
        '
        Me.est5.DataPropertyName = "est5"
        Me.est5.HeaderText = "est5"
        Me.est5.Name = "est5"
        Me.est5.Visible = False
        '
        'stroke
        '
        Me.stroke.DataPropertyName = "stroke"
        Me.stroke.HeaderText = "stroke"
        Me.stroke.Name = "stroke"
        Me.stroke.Visible = False
        '
        'lbKanji
        '
        Me.lbKanji.AutoSize = True
        Me.lbKanji.Location = New System.Drawing.Point(190, 111)
        Me.lbKanji.Name = "lbKanji"
        Me.lbKanji.Size = New System.Drawing.Size(44, 13)
        Me.lbKanji.TabIndex = 16
        Me.lbKanji.Text = "Кандзи"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(398, 125)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 28)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "... (F2)"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(190, 43)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(420, 65)
        Me.TextBox5.TabIndex = 0
        '
        'lbDescKanji
        '
        Me.lbDescKanji.AutoSize = True
        Me.lbDescKanji.Location = New System.Drawing.Point(454, 139)
        Me.lbDescKanji.Name = "lbDescKanji"
        Me.lbDescKanji.Size = New System.Drawing.Size(115, 13)
        Me.lbDescKanji.TabIndex = 20
        Me.lbDescKanji.Text = "Описание иероглифа"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(454, 156)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(346, 108)
        Me.TextBox6.TabIndex = 8
        '
        'lbDescDict
        '
        Me.lbDescDict.AutoSize = True
        Me.lbDescDict.Location = New System.Drawing.Point(190, 27)
        Me.lbDescDict.Name = "lbDescDict"
        Me.lbDescDict.Size = New System.Drawing.Size(102, 13)
        Me.lbDescDict.TabIndex = 22
        Me.lbDescDict.Text = "Описание словаря"
        '
        'lbAuthor
        '
        Me.lbAuthor.AutoSize = True
        Me.lbAuthor.Location = New System.Drawing.Point(616, 27)
        Me.lbAuthor.Name = "lbAuthor"
        Me.lbAuthor.Size = New System.Drawing.Size(37, 13)
        Me.lbAuthor.TabIndex = 23
        Me.lbAuthor.Text = "Автор"
        '
        'lbVer
        '
        Me.lbVer.AutoSize = True
        Me.lbVer.Location = New System.Drawing.Point(616, 70)
        Me.lbVer.Name = "lbVer"
        Me.lbVer.Size = New System.Drawing.Size(44, 13)
        Me.lbVer.TabIndex = 24
        Me.lbVer.Text = "Версия"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(619, 43)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(181, 20)
        Me.TextBox7.TabIndex = 1
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(619, 87)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(181, 20)
        Me.TextBox8.TabIndex = 2
        '
        'TextKana1
        '
        Me.TextKana1.autoswitch = False
        Me.TextKana1.Engl_key = "00000409"
        Me.TextKana1.Font = New System.Drawing.Font("MS Mincho", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextKana1.kana = False
        Me.TextKana1.Location = New System.Drawing.Point(190, 173)
        Me.TextKana1.Name = "TextKana1"
        Me.TextKana1.Nat_key = "00000419"
        Me.TextKana1.pRomaji = True
        Me.TextKana1.Size = New System.Drawing.Size(258, 26)
        Me.TextKana1.sw_double = False
        Me.TextKana1.sw_hiragana = False
        Me.TextKana1.sw_katakana = False
        Me.TextKana1.TabIndex = 5
        '
        'TextKana2
        '
        Me.TextKana2.autoswitch = False
        Me.TextKana2.Engl_key = "00000409"
        Me.TextKana2.Font = New System.Drawing.Font("MS Mincho", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextKana2.kana = False
        Me.TextKana2.Location = New System.Drawing.Point(190, 224)
        Me.TextKana2.Name = "TextKana2"
        Me.TextKana2.Nat_key = "00000419"
        Me.TextKana2.pRomaji = True
        Me.TextKana2.Size = New System.Drawing.Size(258, 26)
        Me.TextKana2.sw_double = False
        Me.TextKana2.sw_hiragana = False
        Me.TextKana2.sw_katakana = False
        Me.TextKana2.TabIndex = 6
        '
        'TextKana3
        '
        Me.TextKana3.autoswitch = False
        Me.TextKana3.Engl_key = "00000409"
        Me.TextKana3.Font = New System.Drawing.Font("MS Mincho", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextKana3.kana = False
        Me.TextKana3.Location = New System.Drawing.Point(190, 126)
        Me.TextKana3.Name = "TextKana3"
        Me.TextKana3.Nat_key = "00000419"
        Me.TextKana3.pRomaji = True
        Me.TextKana3.Size = New System.Drawing.Size(203, 26)
        Me.TextKana3.sw_double = False
        Me.TextKana3.sw_hiragana = False
        Me.TextKana3.sw_katakana = False
        Me.TextKana3.TabIndex = 28
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.EditInformationHS
        Me.Button6.Location = New System.Drawing.Point(149, 281)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(26, 26)
        Me.Button6.TabIndex = 27
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.accept
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(738, 269)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(62, 28)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "(Enter)"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.PlayHS
        Me.Button4.Location = New System.Drawing.Point(149, 30)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(26, 26)
        Me.Button4.TabIndex = 13
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.Edit_UndoHS
        Me.Button2.Location = New System.Drawing.Point(149, 133)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 26)
        Me.Button2.TabIndex = 12
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.DocumentHS
        Me.Button1.Location = New System.Drawing.Point(149, 101)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 26)
        Me.Button1.TabIndex = 11
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(619, 130)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(181, 20)
        Me.TextBox1.TabIndex = 29
        '
        'lbLang
        '
        Me.lbLang.AutoSize = True
        Me.lbLang.Location = New System.Drawing.Point(616, 114)
        Me.lbLang.Name = "lbLang"
        Me.lbLang.Size = New System.Drawing.Size(86, 13)
        Me.lbLang.TabIndex = 30
        Me.lbLang.Text = "Язык перевода"
        '
        'drw1
        '
        Me.drw1.BackImage = ""
        Me.drw1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.drw1.ColorBrush = System.Drawing.Color.Red
        Me.drw1.dotPause = 50
        Me.drw1.DrawMode = 1
        Me.drw1.Gradient = False
        Me.drw1.Location = New System.Drawing.Point(8, 30)
        Me.drw1.Name = "drw1"
        Me.drw1.Size = New System.Drawing.Size(135, 135)
        Me.drw1.strokePause = 300
        Me.drw1.TabIndex = 6
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 514)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lbLang)
        Me.Controls.Add(Me.TextKana3)
        Me.Controls.Add(Me.TextKana2)
        Me.Controls.Add(Me.TextKana1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.lbVer)
        Me.Controls.Add(Me.lbAuthor)
        Me.Controls.Add(Me.lbDescDict)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.lbDescKanji)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.lbKanji)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.lbTransl)
        Me.Controls.Add(Me.lbKunRead)
        Me.Controls.Add(Me.lbOnRead)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ts)
        Me.Controls.Add(Me.drw1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактор словарей "
        Me.ts.ResumeLayout(False)
        Me.ts.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents drw1 As MLKanjiTrainer.DrwBox
    Friend WithEvents ts As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbOnRead As System.Windows.Forms.Label
    Friend WithEvents lbKunRead As System.Windows.Forms.Label
    Friend WithEvents lbTransl As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents lbKanji As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents lbDescKanji As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents lbDescDict As System.Windows.Forms.Label
    Friend WithEvents lbAuthor As System.Windows.Forms.Label
    Friend WithEvents lbVer As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TextKana1 As kana_type.TextKana
    Friend WithEvents TextKana2 As kana_type.TextKana
    Friend WithEvents tsbSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kanji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents onread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kunread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Translation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents stroke As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextKana3 As kana_type.TextKana
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lbLang As System.Windows.Forms.Label

End Class
