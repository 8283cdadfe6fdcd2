<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_kanji_full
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
        Me.DrwBox1 = New MLKanjiTrainer.DrwBox()
        Me.lbFullOn = New System.Windows.Forms.Label()
        Me.lbOnRead = New System.Windows.Forms.Label()
        Me.lbFullKun = New System.Windows.Forms.Label()
        Me.lbKunRead = New System.Windows.Forms.Label()
        Me.lbFullTransl = New System.Windows.Forms.Label()
        Me.lbTransl = New System.Windows.Forms.Label()
        Me.lbFullDescr = New System.Windows.Forms.Label()
        Me.lbDescr = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        'lbKanji
        Me.lbKanji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbKanji.Font = New System.Drawing.Font("MS Mincho", 60.0!)
        Me.lbKanji.Location = New System.Drawing.Point(3, 3)
        Me.lbKanji.Name = "lbKanji"
        Me.lbKanji.Size = New System.Drawing.Size(144, 144)
        Me.lbKanji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'DrwBox1
        Me.DrwBox1.DrawMode = 0
        Me.DrwBox1.Location = New System.Drawing.Point(153, 3)
        Me.DrwBox1.Name = "DrwBox1"
        Me.DrwBox1.Size = New System.Drawing.Size(144, 144)
        'lbFullOn
        Me.lbFullOn.AutoSize = True
        Me.lbFullOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbFullOn.Location = New System.Drawing.Point(3, 152)
        Me.lbFullOn.Name = "lbFullOn"
        Me.lbFullOn.Text = "On reading"
        'lbOnRead
        Me.lbOnRead.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbOnRead.Font = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.lbOnRead.Location = New System.Drawing.Point(3, 167)
        Me.lbOnRead.Name = "lbOnRead"
        Me.lbOnRead.Size = New System.Drawing.Size(294, 20)
        'lbFullKun
        Me.lbFullKun.AutoSize = True
        Me.lbFullKun.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbFullKun.Location = New System.Drawing.Point(3, 190)
        Me.lbFullKun.Name = "lbFullKun"
        Me.lbFullKun.Text = "Kun reading"
        'lbKunRead
        Me.lbKunRead.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbKunRead.Font = New System.Drawing.Font("MS Mincho", 12.0!)
        Me.lbKunRead.Location = New System.Drawing.Point(3, 205)
        Me.lbKunRead.Name = "lbKunRead"
        Me.lbKunRead.Size = New System.Drawing.Size(294, 20)
        'lbFullTransl
        Me.lbFullTransl.AutoSize = True
        Me.lbFullTransl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbFullTransl.Location = New System.Drawing.Point(3, 228)
        Me.lbFullTransl.Name = "lbFullTransl"
        Me.lbFullTransl.Text = "Translation"
        'lbTransl
        Me.lbTransl.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbTransl.Location = New System.Drawing.Point(3, 243)
        Me.lbTransl.Name = "lbTransl"
        Me.lbTransl.Size = New System.Drawing.Size(294, 20)
        'lbFullDescr
        Me.lbFullDescr.AutoSize = True
        Me.lbFullDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbFullDescr.Location = New System.Drawing.Point(3, 266)
        Me.lbFullDescr.Name = "lbFullDescr"
        Me.lbFullDescr.Text = "Description"
        'lbDescr
        Me.lbDescr.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lbDescr.Location = New System.Drawing.Point(3, 281)
        Me.lbDescr.Name = "lbDescr"
        Me.lbDescr.Size = New System.Drawing.Size(294, 46)
        'uc_kanji_full
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbKanji, Me.DrwBox1, Me.lbFullOn, Me.lbOnRead, Me.lbFullKun, Me.lbKunRead, Me.lbFullTransl, Me.lbTransl, Me.lbFullDescr, Me.lbDescr})
        Me.Name = "uc_kanji_full"
        Me.Size = New System.Drawing.Size(300, 330)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbKanji As System.Windows.Forms.Label
    Friend WithEvents DrwBox1 As MLKanjiTrainer.DrwBox
    Friend WithEvents lbFullOn As System.Windows.Forms.Label
    Friend WithEvents lbOnRead As System.Windows.Forms.Label
    Friend WithEvents lbFullKun As System.Windows.Forms.Label
    Friend WithEvents lbKunRead As System.Windows.Forms.Label
    Friend WithEvents lbFullTransl As System.Windows.Forms.Label
    Friend WithEvents lbTransl As System.Windows.Forms.Label
    Friend WithEvents lbFullDescr As System.Windows.Forms.Label
    Friend WithEvents lbDescr As System.Windows.Forms.Label

End Class
