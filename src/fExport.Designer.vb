<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fExport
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
        Me.lbGrade = New System.Windows.Forms.Label()
        Me.clbGrade = New System.Windows.Forms.CheckedListBox()
        Me.lbJlpt = New System.Windows.Forms.Label()
        Me.clbJlpt = New System.Windows.Forms.CheckedListBox()
        Me.lbLang = New System.Windows.Forms.Label()
        Me.cbLang = New System.Windows.Forms.ComboBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbGrade
        '
        Me.lbGrade.AutoSize = True
        Me.lbGrade.Location = New System.Drawing.Point(8, 8)
        Me.lbGrade.Name = "lbGrade"
        Me.lbGrade.Size = New System.Drawing.Size(36, 13)
        Me.lbGrade.TabIndex = 0
        Me.lbGrade.Text = "Grade"
        '
        'clbGrade
        '
        Me.clbGrade.CheckOnClick = True
        Me.clbGrade.Location = New System.Drawing.Point(8, 26)
        Me.clbGrade.Name = "clbGrade"
        Me.clbGrade.Size = New System.Drawing.Size(140, 154)
        Me.clbGrade.TabIndex = 1
        '
        'lbJlpt
        '
        Me.lbJlpt.AutoSize = True
        Me.lbJlpt.Location = New System.Drawing.Point(160, 8)
        Me.lbJlpt.Name = "lbJlpt"
        Me.lbJlpt.Size = New System.Drawing.Size(62, 13)
        Me.lbJlpt.TabIndex = 2
        Me.lbJlpt.Text = "JLPT level"
        '
        'clbJlpt
        '
        Me.clbJlpt.CheckOnClick = True
        Me.clbJlpt.Location = New System.Drawing.Point(160, 26)
        Me.clbJlpt.Name = "clbJlpt"
        Me.clbJlpt.Size = New System.Drawing.Size(140, 154)
        Me.clbJlpt.TabIndex = 3
        '
        'lbLang
        '
        Me.lbLang.AutoSize = True
        Me.lbLang.Location = New System.Drawing.Point(8, 192)
        Me.lbLang.Name = "lbLang"
        Me.lbLang.Size = New System.Drawing.Size(110, 13)
        Me.lbLang.TabIndex = 4
        Me.lbLang.Text = "Translation language"
        '
        'cbLang
        '
        Me.cbLang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLang.Location = New System.Drawing.Point(8, 210)
        Me.cbLang.Name = "cbLang"
        Me.cbLang.Size = New System.Drawing.Size(292, 21)
        Me.cbLang.TabIndex = 5
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(144, 244)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "Save..."
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(225, 244)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'fExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(308, 276)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.cbLang)
        Me.Controls.Add(Me.lbLang)
        Me.Controls.Add(Me.clbJlpt)
        Me.Controls.Add(Me.lbJlpt)
        Me.Controls.Add(Me.clbGrade)
        Me.Controls.Add(Me.lbGrade)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "fExport"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbGrade As System.Windows.Forms.Label
    Friend WithEvents clbGrade As System.Windows.Forms.CheckedListBox
    Friend WithEvents lbJlpt As System.Windows.Forms.Label
    Friend WithEvents clbJlpt As System.Windows.Forms.CheckedListBox
    Friend WithEvents lbLang As System.Windows.Forms.Label
    Friend WithEvents cbLang As System.Windows.Forms.ComboBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
