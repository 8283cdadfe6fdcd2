Public Class frmFullStr
    Public Sub SetText(ByVal text As String, ByVal fontname As String, ByVal fontsize As Integer) '--Запись текста в поле вывода
        Dim ini As IniFile
        ' Without a saved value the size defaults to 23. The stored value must be an integer
        ' within the spinner's range, 0 to 100 by default, or the assignment below throws.
        ini = New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini") '--Получаем сохраненный размер шрифта
        NumericUpDown1.Value = CType(ini.GetString("Font", "fontsizehint", "23"), Integer)
        ' Setting Value above already applied the size with the old font name, so the font is
        ' rebuilt here with fontname.
        TextBox1.Font = New System.Drawing.Font(fontname, Convert.ToSingle(NumericUpDown1.Value)) '--Задаеем шрифт который был задан в настройках АПП
        TextBox1.Text = text '--Выводим текст
        ' Placing the caret at the end scrolls to the last line.
        TextBox1.Select(text.Length, 0) '--Пролистываем текст вниз
    End Sub

    Private Sub frmFullStr_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing '--Сохраняем размер шрифта для следующего запуска
        Dim ini As IniFile
        ini = New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        ' The size is written on every close, even when it was not changed.
        ini.WriteString("Font", "fontsizehint", NumericUpDown1.Value)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        TextBox1.Font = New System.Drawing.Font(TextBox1.Font.Name, Convert.ToSingle(NumericUpDown1.Value))
    End Sub
End Class
