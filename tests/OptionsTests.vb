''' <summary>
''' Drives the options form against the real app.ini beside the test binaries, so each test that may
''' write the file first copies its text and restores it in a Finally block. Each form comes from
''' NewOptions, which gives it a language object before Show raises its Load event. The save test
''' then opens a second form on the same object, so the saved values must be read back from the
''' file. The tests check that Save writes each edited setting under its section and key, that Close
''' leaves the file byte for byte unchanged, and that picking a tree node switches the tab page.
''' </summary>
Public Class OptionsTests
    Private Function IniPath() As String
        ' Plain concatenation, so the base directory must end in a separator, which is why each
        ' test calls FixBaseDirectory first.
        Return AppDomain.CurrentDomain.BaseDirectory + "app.ini"
    End Function

    Private Function NewOptions(ByVal ml As MLClass) As foptions
        Dim f As New foptions
        f.ml = ml
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub Save_WritesAppIni_AndReopenShowsIt()
        TestEnv.FixBaseDirectory()
        Dim old As String = File.ReadAllText(IniPath())
        Dim m As main = TestEnv.NewMain("")
        Try
            Dim f As foptions = NewOptions(m.ml)
            f.TextBox22.Text = "3"
            f.lbOnKunQ.Checked = True
            f.TrackBar1.Value = 55
            f.ComboBox3.SelectedValue = "de"
            f.TextBox15.BackColor = Drawing.Color.Blue
            f.btnSave.PerformClick()
            Dim ini As New IniFile(IniPath())
            Assert.Equal("3", ini.GetString("Choice", "kanji_count", ""))
            Assert.Equal("true", ini.GetString("Choice", "q_onkun", ""))
            Assert.Equal("55", ini.GetString("FlashCard", "opacity", ""))
            Assert.Equal("de", ini.GetString("Common", "nation_keyb", ""))
            Assert.Equal("en-us", ini.GetString("Common", "engl_keyb", ""))
            ' Color.Blue as a signed ARGB integer: 0xFF0000FF reads as -16776961.
            Assert.Equal("-16776961", ini.GetString("Common", "color", ""))
            f = NewOptions(m.ml)
            Assert.Equal("3", f.TextBox22.Text)
            Assert.True(f.lbOnKunQ.Checked)
            Assert.Equal("55 %", f.Label29.Text)
            Assert.Equal("de", f.ComboBox3.SelectedValue)
            f.Close()
        Finally
            m.Close()
            File.WriteAllText(IniPath(), old)
        End Try
    End Sub

    <Fact>
    Public Sub Close_WritesNothing()
        TestEnv.FixBaseDirectory()
        Dim old As String = File.ReadAllText(IniPath())
        Try
            Dim ml As New MLClass
            ml.langfile = "english.xml"
            ml.LoadLang()
            Dim f As foptions = NewOptions(ml)
            f.TextBox2.Text = "4"
            f.btnClose.PerformClick()
            Assert.Equal(old, File.ReadAllText(IniPath()))
        Finally
            File.WriteAllText(IniPath(), old)
        End Try
    End Sub

    <Fact>
    Public Sub TreeNode_ShowsThePageOfItsName()
        TestEnv.FixBaseDirectory()
        Dim ml As New MLClass
        ml.langfile = "english.xml"
        ml.LoadLang()
        Dim f As foptions = NewOptions(ml)
        f.tv1.SelectedNode = f.tv1.Nodes("Node5").Nodes("Node9")
        Assert.Same(f.tpExChoice, f.tp.SelectedTab)
        f.tv1.SelectedNode = f.tv1.Nodes("Node4")
        Assert.Same(f.tpFlashCard, f.tp.SelectedTab)
        f.Close()
    End Sub
End Class
