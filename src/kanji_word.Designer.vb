<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kanji_word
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dg = New System.Windows.Forms.DataGridView
        Me.code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kanji = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kana = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.translation = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.parcode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.est1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.est2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.lbKanji = New System.Windows.Forms.Label
        Me.lbKana = New System.Windows.Forms.Label
        Me.lbTransl = New System.Windows.Forms.Label
        Me.ts = New System.Windows.Forms.ToolStrip
        Me.tsbAdd = New System.Windows.Forms.ToolStripButton
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton
        Me.tsbDel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImp = New System.Windows.Forms.ToolStripButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextKana2 = New kana_type.TextKana
        Me.Button2 = New System.Windows.Forms.Button
        Me.TextKana1 = New kana_type.TextKana
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ts.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.code, Me.kanji, Me.kana, Me.translation, Me.parcode, Me.est1, Me.est2})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS Mincho", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Teal
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dg.DefaultCellStyle = DataGridViewCellStyle2
        Me.dg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dg.ReadOnly = True
        Me.dg.Location = New System.Drawing.Point(0, 141)
        Me.dg.Name = "dg"
        Me.dg.RowHeadersWidth = 25
        Me.dg.RowTemplate.Height = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dg.Size = New System.Drawing.Size(669, 239)
        Me.dg.TabIndex = 0
        '
        'code
        '
        Me.code.DataPropertyName = "code"
        Me.code.HeaderText = "Код"
        Me.code.Name = "code"
        Me.code.Width = 50
        '
        'kanji
        '
        Me.kanji.DataPropertyName = "kanji"
        Me.kanji.HeaderText = "Кандзи"
        Me.kanji.Name = "kanji"
        '
        'kana
        '
        Me.kana.DataPropertyName = "kana"
        Me.kana.HeaderText = "Кана"
        Me.kana.Name = "kana"
        Me.kana.Width = 150
        '
        'translation
        '
        Me.translation.DataPropertyName = "translation"
        Me.translation.HeaderText = "Перевод"
        Me.translation.Name = "translation"
        Me.translation.Width = 320
        '
        'parcode
        '
        Me.parcode.DataPropertyName = "parcode"
        Me.parcode.HeaderText = "parcode"
        Me.parcode.Name = "parcode"
        Me.parcode.Visible = False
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
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(98, 69)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(403, 24)
        Me.TextBox3.TabIndex = 3
        '
        'lbKanji
        '
        Me.lbKanji.AutoSize = True
        Me.lbKanji.Location = New System.Drawing.Point(6, 17)
        Me.lbKanji.Name = "lbKanji"
        Me.lbKanji.Size = New System.Drawing.Size(91, 13)
        Me.lbKanji.TabIndex = 8
        Me.lbKanji.Text = "Слово кандзями"
        '
        'lbKana
        '
        Me.lbKana.AutoSize = True
        Me.lbKana.Location = New System.Drawing.Point(6, 46)
        Me.lbKana.Name = "lbKana"
        Me.lbKana.Size = New System.Drawing.Size(71, 13)
        Me.lbKana.TabIndex = 9
        Me.lbKana.Text = "Слово каной"
        '
        'lbTransl
        '
        Me.lbTransl.AutoSize = True
        Me.lbTransl.Location = New System.Drawing.Point(6, 75)
        Me.lbTransl.Name = "lbTransl"
        Me.lbTransl.Size = New System.Drawing.Size(51, 13)
        Me.lbTransl.TabIndex = 10
        Me.lbTransl.Text = "Перевод"
        '
        'ts
        '
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAdd, Me.tsbEdit, Me.tsbDel, Me.ToolStripSeparator1, Me.tsbImp})
        Me.ts.Location = New System.Drawing.Point(0, 0)
        Me.ts.Name = "ts"
        Me.ts.Size = New System.Drawing.Size(669, 25)
        Me.ts.TabIndex = 11
        Me.ts.Text = "ToolStrip1"
        '
        'tsbAdd
        '
        Me.tsbAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAdd.Image = My.Resources.Resources.add
        Me.tsbAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdd.Name = "tsbAdd"
        Me.tsbAdd.Size = New System.Drawing.Size(23, 22)
        Me.tsbAdd.Text = "ToolStripButton1"
        '
        'tsbEdit
        '
        Me.tsbEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEdit.Image = My.Resources.Resources.EditTableHS
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Size = New System.Drawing.Size(23, 22)
        Me.tsbEdit.Text = "ToolStripButton2"
        '
        'tsbDel
        '
        Me.tsbDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDel.Image = My.Resources.Resources.DeleteHS
        Me.tsbDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDel.Name = "tsbDel"
        Me.tsbDel.Size = New System.Drawing.Size(23, 22)
        Me.tsbDel.Text = "ToolStripButton3"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbImp
        '
        Me.tsbImp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbImp.Image = My.Resources.Resources.ImportXMLHS
        Me.tsbImp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImp.Name = "tsbImp"
        Me.tsbImp.Size = New System.Drawing.Size(23, 22)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS Mincho", 39.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 53)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "念"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextKana2)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.TextKana1)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.lbTransl)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.lbKana)
        Me.GroupBox1.Controls.Add(Me.lbKanji)
        Me.GroupBox1.Location = New System.Drawing.Point(80, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(580, 106)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'TextKana2
        '
        Me.TextKana2.autoswitch = False
        Me.TextKana2.Engl_key = "00000409"
        Me.TextKana2.Font = New System.Drawing.Font("MS Mincho", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextKana2.kana = False
        Me.TextKana2.Location = New System.Drawing.Point(98, 12)
        Me.TextKana2.Name = "TextKana2"
        Me.TextKana2.Nat_key = "00000419"
        Me.TextKana2.pRomaji = True
        Me.TextKana2.ReadOnly = True
        Me.TextKana2.Size = New System.Drawing.Size(403, 23)
        Me.TextKana2.sw_double = False
        Me.TextKana2.sw_hiragana = False
        Me.TextKana2.sw_katakana = False
        Me.TextKana2.TabIndex = 0
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(507, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 24)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "... (F2)"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TextKana1
        '
        Me.TextKana1.autoswitch = False
        Me.TextKana1.Engl_key = "00000409"
        Me.TextKana1.Font = New System.Drawing.Font("MS Mincho", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TextKana1.kana = False
        Me.TextKana1.Location = New System.Drawing.Point(98, 41)
        Me.TextKana1.Name = "TextKana1"
        Me.TextKana1.Nat_key = "00000419"
        Me.TextKana1.pRomaji = True
        Me.TextKana1.ReadOnly = True
        Me.TextKana1.Size = New System.Drawing.Size(403, 23)
        Me.TextKana1.sw_double = False
        Me.TextKana1.sw_hiragana = False
        Me.TextKana1.sw_katakana = False
        Me.TextKana1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.accept
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(507, 68)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 24)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "(Enter)"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'kanji_word
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(669, 380)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ts)
        Me.Controls.Add(Me.dg)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "kanji_word"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактор связанных слов"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ts.ResumeLayout(False)
        Me.ts.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbKanji As System.Windows.Forms.Label
    Friend WithEvents lbKana As System.Windows.Forms.Label
    Friend WithEvents lbTransl As System.Windows.Forms.Label
    Friend WithEvents ts As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dg2 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImp As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextKana1 As kana_type.TextKana
    Friend WithEvents code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kanji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kana As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents translation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents parcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextKana2 As kana_type.TextKana

End Class
