<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_kanji_choice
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
        Me.lbTransl = New System.Windows.Forms.Label()
        Me.lbKunRead = New System.Windows.Forms.Label()
        Me.lbOnRead = New System.Windows.Forms.Label()
        Me.lbKanji = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        'lbTransl
        Me.lbTransl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTransl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.lbTransl.Name = "lbTransl"
        Me.lbTransl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lbKunRead
        Me.lbKunRead.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbKunRead.Font = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.lbKunRead.Name = "lbKunRead"
        Me.lbKunRead.Size = New System.Drawing.Size(158, 40)
        Me.lbKunRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lbOnRead
        Me.lbOnRead.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbOnRead.Font = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.lbOnRead.Name = "lbOnRead"
        Me.lbOnRead.Size = New System.Drawing.Size(158, 40)
        Me.lbOnRead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lbKanji
        Me.lbKanji.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbKanji.Font = New System.Drawing.Font("MS Mincho", 48.0!)
        Me.lbKanji.Name = "lbKanji"
        Me.lbKanji.Size = New System.Drawing.Size(158, 90)
        Me.lbKanji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'uc_kanji_choice
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.lbTransl)
        Me.Controls.Add(Me.lbKunRead)
        Me.Controls.Add(Me.lbOnRead)
        Me.Controls.Add(Me.lbKanji)
        Me.Name = "uc_kanji_choice"
        Me.Size = New System.Drawing.Size(160, 220)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbKanji As System.Windows.Forms.Label
    Friend WithEvents lbOnRead As System.Windows.Forms.Label
    Friend WithEvents lbKunRead As System.Windows.Forms.Label
    Friend WithEvents lbTransl As System.Windows.Forms.Label

End Class
