<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListKanji
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dg = New System.Windows.Forms.DataGridView()
        Me.kanji = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.onread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kunread = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.translation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.est6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'dg
        Me.dg.AllowUserToAddRows = False
        Me.dg.AllowUserToDeleteRows = False
        Me.dg.AutoGenerateColumns = False
        Me.dg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.kanji, Me.onread, Me.kunread, Me.translation, Me.est1, Me.est2, Me.est3, Me.est4, Me.est5, Me.est6})
        Me.dg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dg.Name = "dg"
        Me.dg.ReadOnly = True
        Me.dg.RowHeadersWidth = 21
        Me.dg.RowTemplate.Height = 28
        Me.dg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.kanji.DataPropertyName = "kanji"
        Me.kanji.Name = "kanji"
        Me.kanji.Width = 60
        Me.onread.DataPropertyName = "onread"
        Me.onread.Name = "onread"
        Me.onread.Width = 120
        Me.kunread.DataPropertyName = "kunread"
        Me.kunread.Name = "kunread"
        Me.kunread.Width = 120
        Me.translation.DataPropertyName = "translation"
        Me.translation.Name = "translation"
        Me.translation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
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
        'ListKanji
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.dg)
        Me.Name = "ListKanji"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dg As System.Windows.Forms.DataGridView
    Friend WithEvents kanji As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents onread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kunread As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents translation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents est6 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
