<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChsSect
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
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ts = New System.Windows.Forms.ToolStrip()
        Me.tsbCheck = New System.Windows.Forms.ToolStripButton()
        Me.tsbUnCheck = New System.Windows.Forms.ToolStripButton()
        Me.tsbUndo = New System.Windows.Forms.ToolStripButton()
        Me.chUseAllWord = New System.Windows.Forms.CheckBox()
        Me.ts.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.ColumnWidth = 200
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(3, 28)
        Me.CheckedListBox1.MultiColumn = True
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(415, 304)
        Me.CheckedListBox1.TabIndex = 0
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(253, 342)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "Ок"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(334, 342)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Выход"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ts
        '
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbCheck, Me.tsbUnCheck, Me.tsbUndo})
        Me.ts.Location = New System.Drawing.Point(0, 0)
        Me.ts.Name = "ts"
        Me.ts.Size = New System.Drawing.Size(421, 25)
        Me.ts.TabIndex = 3
        Me.ts.Text = "ToolStrip1"
        '
        'tsbCheck
        '
        Me.tsbCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCheck.Image = Global.MLKanjiTrainer.My.Resources.Resources.accept
        Me.tsbCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCheck.Name = "tsbCheck"
        Me.tsbCheck.Size = New System.Drawing.Size(23, 22)
        Me.tsbCheck.Text = "Выбрать все"
        '
        'tsbUnCheck
        '
        Me.tsbUnCheck.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUnCheck.Image = Global.MLKanjiTrainer.My.Resources.Resources.ncheck
        Me.tsbUnCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUnCheck.Name = "tsbUnCheck"
        Me.tsbUnCheck.Size = New System.Drawing.Size(23, 22)
        Me.tsbUnCheck.Text = "Отменить выбор"
        '
        'tsbUndo
        '
        Me.tsbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUndo.Image = Global.MLKanjiTrainer.My.Resources.Resources.Edit_UndoHS
        Me.tsbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUndo.Name = "tsbUndo"
        Me.tsbUndo.Size = New System.Drawing.Size(23, 22)
        Me.tsbUndo.Text = "Инвертировать выбор"
        '
        'chUseAllWord
        '
        Me.chUseAllWord.AutoSize = True
        Me.chUseAllWord.Location = New System.Drawing.Point(12, 345)
        Me.chUseAllWord.Name = "chUseAllWord"
        Me.chUseAllWord.Size = New System.Drawing.Size(231, 17)
        Me.chUseAllWord.TabIndex = 4
        Me.chUseAllWord.Text = "Использовать все слова (снять фильтр)"
        Me.chUseAllWord.UseVisualStyleBackColor = True
        Me.chUseAllWord.Visible = False
        '
        'frmChsSect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(421, 373)
        Me.Controls.Add(Me.chUseAllWord)
        Me.Controls.Add(Me.ts)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChsSect"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ts.ResumeLayout(False)
        Me.ts.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ts As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUnCheck As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents chUseAllWord As System.Windows.Forms.CheckBox
End Class
