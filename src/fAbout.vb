Public Class fAbout
    Public ml As MLClass

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The link's shown text is also the address opened.
        System.Diagnostics.Process.Start(LinkLabel1.Text)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Without the "mailto:" prefix the shell would not open a mail client.
        System.Diagnostics.Process.Start("mailto:" & LinkLabel2.Text)
    End Sub

    Sub SetLang()
        'Загрузка языка
        Dim ini As New IniFile(System.AppDomain.CurrentDomain.BaseDirectory & "app.ini")
        ' Falls back to "en-us" when app.ini has no langfile key.
        Dim sfile As String = ini.GetString("Common", "langfile", "en-us")
        ' A fresh MLClass is built on every call, so ml always matches the current app.ini
        ' setting, and langfile must be set before LoadLang.
        ml = New MLClass()
        ml.langfile = sfile
        ml.LoadLang()
        ' The form's Name is the key for its language entries, and element "0","0" holds the
        ' caption.
        Dim strCurName As String = Me.Name
        Me.Text = ml.getElement(strCurName, "0", "0").text
        'Собираем массив контролов
        For i As Integer = 0 To Me.Controls.Count - 1
            'Устанавливаем текст
            ml.setLangContrl(strCurName, Me.Controls(i))
        Next
    End Sub

    Private Sub fAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetLang()

        'Вывод версии
        Dim aVersion As System.Version
        aVersion = Reflection.Assembly.GetExecutingAssembly.GetName.Version
        Label3.Text = aVersion.Major & "." & aVersion.Minor & "." & aVersion.Build & "." & aVersion.Revision

        'Вывод разработчика
        Dim a As Reflection.Assembly
        a = Reflection.Assembly.GetExecutingAssembly()

        Dim cmp As System.Reflection.AssemblyCompanyAttribute
        ' Index (0) throws if the assembly has no company attribute.
        cmp = CType(a.GetCustomAttributes( _
            GetType(System.Reflection.AssemblyCompanyAttribute), False)(0), _
            System.Reflection.AssemblyCompanyAttribute)

        Label4.Text = cmp.Company

        'Вывод @
        Dim cr As System.Reflection.AssemblyCopyrightAttribute
        cr = CType(a.GetCustomAttributes( _
            GetType(System.Reflection.AssemblyCopyrightAttribute), False)(0), _
            System.Reflection.AssemblyCopyrightAttribute)

        Label1.Text = cr.Copyright
    End Sub


    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' As with LinkLabel1, the shown text is the target that is opened.
        System.Diagnostics.Process.Start(LinkLabel3.Text)
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        System.Diagnostics.Process.Start(LinkLabel4.Text)
    End Sub
End Class
