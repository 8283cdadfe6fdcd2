<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_kanji_word
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lbKanji = New System.Windows.Forms.Label()
        Me.lbKana = New System.Windows.Forms.Label()
        Me.lbTransl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        'lbKanji
        Me.lbKanji.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbKanji.Font = New System.Drawing.Font("MS Mincho", 28.0!)
        Me.lbKanji.Name = "lbKanji"
        Me.lbKanji.Size = New System.Drawing.Size(320, 60)
        Me.lbKanji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lbKana
        Me.lbKana.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbKana.Font = New System.Drawing.Font("MS Mincho", 16.0!)
        Me.lbKana.Name = "lbKana"
        Me.lbKana.Size = New System.Drawing.Size(320, 36)
        Me.lbKana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lbTransl
        Me.lbTransl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTransl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.lbTransl.Name = "lbTransl"
        Me.lbTransl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'uc_kanji_word
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.lbTransl)
        Me.Controls.Add(Me.lbKana)
        Me.Controls.Add(Me.lbKanji)
        Me.Name = "uc_kanji_word"
        Me.Size = New System.Drawing.Size(320, 150)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbKanji As System.Windows.Forms.Label
    Friend WithEvents lbKana As System.Windows.Forms.Label
    Friend WithEvents lbTransl As System.Windows.Forms.Label

End Class
