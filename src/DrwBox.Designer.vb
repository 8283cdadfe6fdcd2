<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DrwBox
    Inherits System.Windows.Forms.UserControl

    'UserControl переопределяет метод Dispose для очистки списка компонентов.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrwBox))
        Me.Pict = New System.Windows.Forms.PictureBox
        Me.Imgs = New System.Windows.Forms.ImageList
        Me.Imgs2 = New System.Windows.Forms.ImageList
        Me.SuspendLayout()
        '
        'Pict
        '
        Me.Pict.Location = New System.Drawing.Point(4, 4)
        Me.Pict.Name = "Pict"
        Me.Pict.Size = New System.Drawing.Size(64, 64)
        '
        'Imgs
        '
        Me.Imgs.ImageSize = New System.Drawing.Size(128, 128)
        Me.Imgs.Images.Clear()
        '
        'Imgs2
        '
        Me.Imgs2.ImageSize = New System.Drawing.Size(256, 128)
        Me.Imgs2.Images.Clear()
        '
        'DrwBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.Pict)
        Me.Name = "DrwBox"
        Me.Size = New System.Drawing.Size(72, 72)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Pict As System.Windows.Forms.PictureBox
    Friend WithEvents Imgs As System.Windows.Forms.ImageList
    Friend WithEvents Imgs2 As System.Windows.Forms.ImageList

End Class
