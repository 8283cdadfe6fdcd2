<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KanjiList
    Inherits System.Windows.Forms.Form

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
        Me.lbSearch = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.literal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ja_on = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ja_kun = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.meaning = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.meaning_fr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.meaning_es = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.meaning_pt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbSearch
        '
        Me.lbSearch.AutoSize = True
        Me.lbSearch.Location = New System.Drawing.Point(8, 12)
        Me.lbSearch.Name = "lbSearch"
        Me.lbSearch.Size = New System.Drawing.Size(41, 13)
        Me.lbSearch.TabIndex = 0
        Me.lbSearch.Text = "Search"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(80, 9)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(250, 20)
        Me.TextBox1.TabIndex = 1
        '
        'dg
        '
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.literal, Me.ja_on, Me.ja_kun, Me.meaning, Me.meaning_fr, Me.meaning_es, Me.meaning_pt})
        Me.dg.ReadOnly = True
        Me.dg.Location = New System.Drawing.Point(8, 36)
        Me.dg.Name = "dg"
        Me.dg.RowHeadersWidth = 25
        Me.dg.RowTemplate.Height = 28
        Me.dg.Size = New System.Drawing.Size(768, 380)
        Me.dg.TabIndex = 2
        '
        'literal
        '
        Me.literal.DataPropertyName = "literal"
        Me.literal.Name = "literal"
        Me.literal.Width = 50
        '
        'ja_on
        '
        Me.ja_on.DataPropertyName = "ja_on"
        Me.ja_on.Name = "ja_on"
        '
        'ja_kun
        '
        Me.ja_kun.DataPropertyName = "ja_kun"
        Me.ja_kun.Name = "ja_kun"
        Me.ja_kun.Width = 130
        '
        'meaning
        '
        Me.meaning.DataPropertyName = "meaning"
        Me.meaning.Name = "meaning"
        Me.meaning.Width = 120
        '
        'meaning_fr
        '
        Me.meaning_fr.DataPropertyName = "meaning_fr"
        Me.meaning_fr.Name = "meaning_fr"
        '
        'meaning_es
        '
        Me.meaning_es.DataPropertyName = "meaning_es"
        Me.meaning_es.Name = "meaning_es"
        '
        'meaning_pt
        '
        Me.meaning_pt.DataPropertyName = "meaning_pt"
        Me.meaning_pt.Name = "meaning_pt"
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(620, 424)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(701, 424)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'KanjiList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(784, 455)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lbSearch)
        Me.Name = "KanjiList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KanjiList"
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSearch As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents literal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ja_on As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ja_kun As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents meaning As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents meaning_fr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents meaning_es As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents meaning_pt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
