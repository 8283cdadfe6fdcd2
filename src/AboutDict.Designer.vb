<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutDict
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbAuthor = New System.Windows.Forms.Label()
        Me.txtAuthor = New System.Windows.Forms.TextBox()
        Me.lbLang = New System.Windows.Forms.Label()
        Me.txtLang = New System.Windows.Forms.TextBox()
        Me.lbVersion = New System.Windows.Forms.Label()
        Me.txtVersion = New System.Windows.Forms.TextBox()
        Me.lbDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lbKanjiCnt = New System.Windows.Forms.Label()
        Me.txtKanjiCnt = New System.Windows.Forms.TextBox()
        Me.lbWordCnt = New System.Windows.Forms.Label()
        Me.txtWordCnt = New System.Windows.Forms.TextBox()
        Me.lbPath = New System.Windows.Forms.Label()
        Me.txtPath = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbAuthor
        '
        Me.lbAuthor.AutoSize = True
        Me.lbAuthor.Location = New System.Drawing.Point(12, 15)
        Me.lbAuthor.Name = "lbAuthor"
        Me.lbAuthor.Text = "Author"
        '
        'txtAuthor
        '
        Me.txtAuthor.Location = New System.Drawing.Point(140, 12)
        Me.txtAuthor.Name = "txtAuthor"
        Me.txtAuthor.ReadOnly = True
        Me.txtAuthor.Size = New System.Drawing.Size(300, 20)
        '
        'lbLang
        '
        Me.lbLang.AutoSize = True
        Me.lbLang.Location = New System.Drawing.Point(12, 43)
        Me.lbLang.Name = "lbLang"
        Me.lbLang.Text = "Translation language"
        '
        'txtLang
        '
        Me.txtLang.Location = New System.Drawing.Point(140, 40)
        Me.txtLang.Name = "txtLang"
        Me.txtLang.ReadOnly = True
        Me.txtLang.Size = New System.Drawing.Size(300, 20)
        '
        'lbVersion
        '
        Me.lbVersion.AutoSize = True
        Me.lbVersion.Location = New System.Drawing.Point(12, 71)
        Me.lbVersion.Name = "lbVersion"
        Me.lbVersion.Text = "Version"
        '
        'txtVersion
        '
        Me.txtVersion.Location = New System.Drawing.Point(140, 68)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.ReadOnly = True
        Me.txtVersion.Size = New System.Drawing.Size(300, 20)
        '
        'lbDescription
        '
        Me.lbDescription.AutoSize = True
        Me.lbDescription.Location = New System.Drawing.Point(12, 99)
        Me.lbDescription.Name = "lbDescription"
        Me.lbDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(140, 96)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(300, 60)
        '
        'lbKanjiCnt
        '
        Me.lbKanjiCnt.AutoSize = True
        Me.lbKanjiCnt.Location = New System.Drawing.Point(12, 167)
        Me.lbKanjiCnt.Name = "lbKanjiCnt"
        Me.lbKanjiCnt.Text = "Kanji"
        '
        'txtKanjiCnt
        '
        Me.txtKanjiCnt.Location = New System.Drawing.Point(140, 164)
        Me.txtKanjiCnt.Name = "txtKanjiCnt"
        Me.txtKanjiCnt.ReadOnly = True
        Me.txtKanjiCnt.Size = New System.Drawing.Size(300, 20)
        '
        'lbWordCnt
        '
        Me.lbWordCnt.AutoSize = True
        Me.lbWordCnt.Location = New System.Drawing.Point(12, 195)
        Me.lbWordCnt.Name = "lbWordCnt"
        Me.lbWordCnt.Text = "Words"
        '
        'txtWordCnt
        '
        Me.txtWordCnt.Location = New System.Drawing.Point(140, 192)
        Me.txtWordCnt.Name = "txtWordCnt"
        Me.txtWordCnt.ReadOnly = True
        Me.txtWordCnt.Size = New System.Drawing.Size(300, 20)
        '
        'lbPath
        '
        Me.lbPath.AutoSize = True
        Me.lbPath.Location = New System.Drawing.Point(12, 223)
        Me.lbPath.Name = "lbPath"
        Me.lbPath.Text = "File"
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(140, 220)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.ReadOnly = True
        Me.txtPath.Size = New System.Drawing.Size(300, 20)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(350, 248)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 25)
        Me.btnClose.Text = "Close"
        '
        'AboutDict
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(454, 285)
        Me.Controls.Add(Me.lbAuthor)
        Me.Controls.Add(Me.txtAuthor)
        Me.Controls.Add(Me.lbLang)
        Me.Controls.Add(Me.txtLang)
        Me.Controls.Add(Me.lbVersion)
        Me.Controls.Add(Me.txtVersion)
        Me.Controls.Add(Me.lbDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lbKanjiCnt)
        Me.Controls.Add(Me.txtKanjiCnt)
        Me.Controls.Add(Me.lbWordCnt)
        Me.Controls.Add(Me.txtWordCnt)
        Me.Controls.Add(Me.lbPath)
        Me.Controls.Add(Me.txtPath)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutDict"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbAuthor As System.Windows.Forms.Label
    Friend WithEvents txtAuthor As System.Windows.Forms.TextBox
    Friend WithEvents lbLang As System.Windows.Forms.Label
    Friend WithEvents txtLang As System.Windows.Forms.TextBox
    Friend WithEvents lbVersion As System.Windows.Forms.Label
    Friend WithEvents txtVersion As System.Windows.Forms.TextBox
    Friend WithEvents lbDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lbKanjiCnt As System.Windows.Forms.Label
    Friend WithEvents txtKanjiCnt As System.Windows.Forms.TextBox
    Friend WithEvents lbWordCnt As System.Windows.Forms.Label
    Friend WithEvents txtWordCnt As System.Windows.Forms.TextBox
    Friend WithEvents lbPath As System.Windows.Forms.Label
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
