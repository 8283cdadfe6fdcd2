<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_pzl_cont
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
        Me.pzlTransl = New MLKanjiTrainer.uc_pzl_list()
        Me.pzlKUN = New MLKanjiTrainer.uc_pzl_list()
        Me.pzlON = New MLKanjiTrainer.uc_pzl_list()
        Me.pzlKanji = New MLKanjiTrainer.uc_pzl_list()
        Me.SuspendLayout()
        'pzlTransl
        Me.pzlTransl.answer = -1
        Me.pzlTransl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pzlTransl.Caption = "Перевод"
        Me.pzlTransl.Location = New System.Drawing.Point(479, 7)
        Me.pzlTransl.Name = "pzlTransl"
        Me.pzlTransl.Size = New System.Drawing.Size(378, 378)
        Me.pzlTransl.TabIndex = 7
        'pzlKUN
        Me.pzlKUN.answer = -1
        Me.pzlKUN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pzlKUN.Caption = "КУН"
        Me.pzlKUN.Location = New System.Drawing.Point(302, 7)
        Me.pzlKUN.Name = "pzlKUN"
        Me.pzlKUN.Size = New System.Drawing.Size(170, 378)
        Me.pzlKUN.TabIndex = 6
        'pzlON
        Me.pzlON.answer = -1
        Me.pzlON.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pzlON.Caption = "ОН"
        Me.pzlON.Location = New System.Drawing.Point(125, 7)
        Me.pzlON.Name = "pzlON"
        Me.pzlON.Size = New System.Drawing.Size(170, 378)
        Me.pzlON.TabIndex = 5
        'pzlKanji
        Me.pzlKanji.answer = -1
        Me.pzlKanji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pzlKanji.Caption = "Кандзи"
        Me.pzlKanji.Location = New System.Drawing.Point(3, 7)
        Me.pzlKanji.Name = "pzlKanji"
        Me.pzlKanji.Size = New System.Drawing.Size(115, 378)
        Me.pzlKanji.TabIndex = 4
        'uc_pzl_cont
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.pzlTransl)
        Me.Controls.Add(Me.pzlKUN)
        Me.Controls.Add(Me.pzlON)
        Me.Controls.Add(Me.pzlKanji)
        Me.Name = "uc_pzl_cont"
        Me.Size = New System.Drawing.Size(865, 391)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pzlKanji As uc_pzl_list
    Friend WithEvents pzlON As uc_pzl_list
    Friend WithEvents pzlKUN As uc_pzl_list
    Friend WithEvents pzlTransl As uc_pzl_list

End Class
