<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPzl
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Uc_pzl_cont1 = New MLKanjiTrainer.uc_pzl_cont
        Me.SuspendLayout()
        '
        'Uc_pzl_cont1
        '
        Me.Uc_pzl_cont1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Uc_pzl_cont1.Location = New System.Drawing.Point(3, 12)
        Me.Uc_pzl_cont1.Name = "Uc_pzl_cont1"
        Me.Uc_pzl_cont1.Size = New System.Drawing.Size(862, 440)
        Me.Uc_pzl_cont1.TabIndex = 0
        '
        'frmPzl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(877, 543)
        Me.Controls.Add(Me.Uc_pzl_cont1)
        Me.Name = "frmPzl"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmPzl"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Uc_pzl_cont1 As MLKanjiTrainer.uc_pzl_cont
End Class
