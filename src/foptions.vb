Imports System.IO

''' <summary>
''' Edits app.ini in the program folder: Load fills each control from its key, btnSave writes every
''' key back and closes, and btnClose closes without writing.
''' </summary>
Public Class foptions
    Public ml As MLClass

    ''' <summary>
    ''' Fields and Load refer to the designer's controls, which exist only once InitializeComponent
    ''' has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The text boxes and check boxes with their app.ini section and key, three items each.
    ''' </summary>
    Private Function Fields() As Object()
        ' Load and btnSave walk this array in steps of three, reading section, key and control at
        ' i, i + 1 and i + 2, so an entry with a missing item shifts every later triple. Because
        ' both use the same list, a key added here is read and written alike; for example, the
        ' first triple keeps chUseIme's state under [Common] ime.
        Return New Object() {"Common", "ime", chUseIme, "Common", "autoswitch", chAutoSwith, _
            "Common", "activation", chActApp01, "Common", "activation_min", TextBox1, _
            "Common", "dot_pause", TextBox24, "Common", "stroke_pause", TextBox25, "Common", "gradient", chGrad, _
            "FlashCard", "show", chShow, "FlashCard", "interval", TextBox23, _
            "TestKanji", "kanji_count", TextBox2, "TestKanji", "error_thr", TextBox6, "TestKanji", "est_right", TextBox3, _
            "TestKanji", "est_wrong", TextBox4, "TestKanji", "study_thr", TextBox5, _
            "TestPaint", "kanji_count", TextBox7, "TestPaint", "est_right", TextBox10, _
            "TestPaint", "est_wrong", TextBox9, "TestPaint", "study_thr", TextBox8, _
            "Choice", "kanji_count", TextBox22, "Choice", "est_right", TextBox21, _
            "Choice", "est_wrong", TextBox17, "Choice", "study_thr", TextBox16, _
            "Choice", "q_onkun", lbOnKunQ, "Choice", "q_kanji", lbKanjiQ, "Choice", "q_transl", lbTranslQ, _
            "Choice", "a_onkun", lbOnKunA, "Choice", "a_kanji", lbKanjiA, "Choice", "a_transl", lbTranslA, _
            "Puzzle", "kanji_count", TextBox26, "Puzzle", "est_right", TextBox29, _
            "Puzzle", "est_wrong", TextBox28, "Puzzle", "study_thr", TextBox27, _
            "TestWord", "kanji_count", TextBox11, "TestWord", "est_right", TextBox14, _
            "TestWord", "est_wrong", TextBox13, "TestWord", "study_thr", TextBox12}
    End Function

    Private Sub foptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        Text = ml.getElement(Name, "0", "0").text
        For Each c As Control In Controls
            ml.setLangContrl(Name, c)
        Next
        ' Only the top two levels of the tree are translated; each node's Name is passed to
        ' getElement as the element to look up.
        For Each n As TreeNode In tv1.Nodes
            n.Text = ml.getElement(Name, "tv1", n.Name).text
            For Each n2 As TreeNode In n.Nodes
                n2.Text = ml.getElement(Name, "tv1", n2.Name).text
            Next
        Next
        Label1.Text = "" : Label2.Text = "" : Label3.Text = ""

        ' The designer's values are the defaults of missing keys.
        Dim f As Object() = Fields()
        ' Controls are set late bound through Object, so each control in the list must have
        ' Checked (check boxes) or Text (everything else).
        For i As Integer = 0 To f.Length - 1 Step 3
            If TypeOf f(i + 2) Is CheckBox Then
                ' LCase of the designer Boolean gives true or false as the default. The stored
                ' value is compared lowercased, so True or TRUE both check the box and any other
                ' value clears it.
                f(i + 2).Checked = ini.GetString(f(i), f(i + 1), LCase(f(i + 2).Checked)).ToLower = "true"
            Else
                f(i + 2).Text = ini.GetString(f(i), f(i + 1), f(i + 2).Text)
            End If
        Next
        ' Only the value 1 picks RadioButton2; btnSave writes back 1 or 0.
        RadioButton2.Checked = ini.GetString("Common", "input_kana", "0") = "1"
        ' The colour is kept as its ToArgb integer, so opaque red is stored as -65536. A stored
        ' value that is not an integer makes the conversion throw.
        TextBox15.BackColor = Color.FromArgb(ini.GetString("Common", "color", TextBox15.BackColor.ToArgb))
        ' A stored value outside the track bar's Minimum and Maximum makes this throw; a change
        ' also raises ValueChanged, which updates Label29.
        TrackBar1.Value = ini.GetString("FlashCard", "opacity", TrackBar1.Value)
        ' SetPict keeps the path even when the file does not exist, so btnSave writes it back
        ' unchanged.
        SetPict(PictureBox2, ini.GetString("Common", "backimage", ""))
        SetPict(PictureBox1, ini.GetString("FlashCard", "backimage", ""))

        ' Every language file in the Lang folder is offered except those whose names start with
        ' langcode, which hold the keyboard list that SetKeyb shows.
        For Each s As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory + "Lang", "*.xml")
            If Not Path.GetFileName(s).StartsWith("langcode") Then ComboBox5.Items.Add(Path.GetFileName(s))
        Next
        ' A stored name that is not in the list selects nothing.
        ComboBox5.SelectedItem = ini.GetString("Common", "langfile", "english.xml")
        ' en-us and ru are the codes used when a key is missing; SetKeyb selects the row whose
        ' str_code equals the code.
        SetKeyb(ComboBox4, ini.GetString("Common", "engl_keyb", "en-us"))
        SetKeyb(ComboBox3, ini.GetString("Common", "nation_keyb", "ru"))

        For Each ff As FontFamily In New Drawing.Text.InstalledFontCollection().Families
            ComboBox2.Items.Add(ff.Name)
        Next
        ' A font that is not installed stays the choice until another is picked.
        Dim fn As String = ini.GetString("Font", "fontname", "MS Mincho")
        If Not ComboBox2.Items.Contains(fn) Then ComboBox2.Items.Add(fn)
        ComboBox2.SelectedItem = fn
        ' Selecting the first node raises AfterSelect, which brings up its matching page.
        tv1.SelectedNode = tv1.Nodes(0)
    End Sub

    ''' <summary>
    ''' Lists the keyboards of langcode.xml by name; the value is the code name that app.ini keeps.
    ''' </summary>
    Private Sub SetKeyb(ByVal cb As ComboBox, ByVal code As String)
        ' Display and value members are set before DataSource so the binding uses them from the
        ' start.
        cb.DisplayMember = "name"
        cb.ValueMember = "str_code"
        ' Each combo box gets its own DataView: two boxes bound to the same object would share one
        ' CurrencyManager and change selection together.
        cb.DataSource = New DataView(ml.ds_lang.Tables(0))
        cb.SelectedValue = code
    End Sub

    ''' <summary>
    ''' The picture's path is kept in Tag; an empty path shows nothing.
    ''' </summary>
    Private Sub SetPict(ByVal pb As PictureBox, ByVal file As String)
        pb.Tag = file
        ' Image.FromFile keeps the file locked while the image lives; a path to no file leaves the
        ' old picture in place.
        If IO.File.Exists(file) Then pb.BackgroundImage = Image.FromFile(file)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        Dim f As Object() = Fields()
        ' These are the same triples as in Load, so each key is written from the control it was
        ' read into.
        For i As Integer = 0 To f.Length - 1 Step 3
            If TypeOf f(i + 2) Is CheckBox Then
                ' LCase turns the Boolean into true or false, the form Load compares against.
                ini.WriteString(f(i), f(i + 1), LCase(f(i + 2).Checked))
            Else
                ini.WriteString(f(i), f(i + 1), f(i + 2).Text)
            End If
        Next
        ini.WriteString("Common", "langfile", ComboBox5.Text)
        ' SelectedValue is the str_code of the chosen keyboard row, as bound in SetKeyb.
        ini.WriteString("Common", "engl_keyb", ComboBox4.SelectedValue)
        ini.WriteString("Common", "nation_keyb", ComboBox3.SelectedValue)
        ini.WriteString("Common", "input_kana", IIf(RadioButton2.Checked, "1", "0"))
        ' Stored as the signed ARGB integer that Load turns back into a colour.
        ini.WriteString("Common", "color", TextBox15.BackColor.ToArgb)
        ' The Tag holds the path SetPict last set for the Common background.
        ini.WriteString("Common", "backimage", PictureBox2.Tag)
        ini.WriteString("Font", "fontname", ComboBox2.Text)
        ini.WriteString("FlashCard", "opacity", TrackBar1.Value)
        ini.WriteString("FlashCard", "backimage", PictureBox1.Tag)
        Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Each tree node shows the page of tp with the same text.
    ''' </summary>
    Private Sub tv1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv1.AfterSelect
        ' Pages are matched by their translated text, so a node and its page must translate to the
        ' same string. With no match the page stays; with several matches the last one wins.
        For Each pg As TabPage In tp.TabPages
            If pg.Text = e.Node.Text Then tp.SelectedTab = pg
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ColorDialog1.Color = TextBox15.BackColor
        ' Cancel keeps the current colour.
        If ColorDialog1.ShowDialog() = DialogResult.OK Then TextBox15.BackColor = ColorDialog1.Color
    End Sub

    ''' <summary>
    ''' One handler serves both buttons: Button1 sets the FlashCard picture (PictureBox1) and
    ''' Button2 the Common one (PictureBox2).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "Images|*.png;*.jpg;*.jpeg;*.bmp;*.gif|All files (*.*)|*.*"
        ' IIf evaluates both branches and returns Object, which is passed late bound to SetPict's
        ' PictureBox parameter.
        If dlg.ShowDialog() = DialogResult.OK Then SetPict(IIf(sender Is Button1, PictureBox1, PictureBox2), dlg.FileName)
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        Label29.Text = TrackBar1.Value & " %"
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Shows the chosen font at the preview label's current size.
        Label26.Font = New Font(ComboBox2.Text, Label26.Font.Size)
    End Sub

    Private Sub chActApp01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chActApp01.CheckedChanged
        ' The activation_min box can be edited only while its check box is on.
        TextBox1.ReadOnly = Not chActApp01.Checked
    End Sub

    ''' <summary>
    ''' tv1_AfterSelect picks its page by matching the node's text.
    ''' </summary>
    Friend WithEvents tp As System.Windows.Forms.TabControl
    Friend WithEvents tpCommon As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbFileLoc As System.Windows.Forms.Label
    Friend WithEvents chUseIme As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbEKeyBoard As System.Windows.Forms.Label
    Friend WithEvents chAutoSwith As System.Windows.Forms.CheckBox
    Friend WithEvents lbAutoSwith As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbNKeyBoard As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Checked means input_kana = 1.
    ''' </summary>
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Saved as activation; its CheckedChanged makes TextBox1 read-only when cleared.
    ''' </summary>
    Friend WithEvents chActApp01 As System.Windows.Forms.CheckBox
    Friend WithEvents chActApp02 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds activation_min; it is editable only while chActApp01 is checked.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents tpPaint As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Background picture for the Common backimage key; its Tag holds the path that is saved.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lbBackImagePaint As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents lbstrokePause As System.Windows.Forms.Label
    Friend WithEvents lbdotPause As System.Windows.Forms.Label
    Friend WithEvents chGrad As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Only its BackColor is used: it shows and stores the Common color value.
    ''' </summary>
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents lbColorBrush As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents tpFont As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Preview of the font chosen in ComboBox2.
    ''' </summary>
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' Lists the installed fonts plus the stored one; its text is saved as Font fontname.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents lbFont As System.Windows.Forms.Label
    Friend WithEvents tpEditor As System.Windows.Forms.TabPage
    Friend WithEvents lbSymb As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents tpFlashCard As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Background picture for the FlashCard backimage key, with its path kept in Tag.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbBackImageFlash As System.Windows.Forms.Label
    Friend WithEvents lbDesc02 As System.Windows.Forms.Label
    Friend WithEvents lbDesc01 As System.Windows.Forms.Label
    Friend WithEvents lbSec As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shows the TrackBar1 value followed by a percent sign.
    ''' </summary>
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbOpacity As System.Windows.Forms.Label
    ''' <summary>
    ''' Stored as FlashCard opacity.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents chShow As System.Windows.Forms.CheckBox
    Friend WithEvents lbPause As System.Windows.Forms.Label
    Friend WithEvents tpExKanji As System.Windows.Forms.TabPage
    Friend WithEvents lbCntErrTs1 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents lbCntKanjiTs1 As System.Windows.Forms.Label
    Friend WithEvents gbEstTs1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents lbThredTs1 As System.Windows.Forms.Label
    Friend WithEvents lbWrongTs1 As System.Windows.Forms.Label
    Friend WithEvents lbRightTs1 As System.Windows.Forms.Label
    Friend WithEvents tpExPaint As System.Windows.Forms.TabPage
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents lbCntKanjiTs2 As System.Windows.Forms.Label
    Friend WithEvents gbEstTs2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents lbThredTs2 As System.Windows.Forms.Label
    Friend WithEvents lbWrongTs2 As System.Windows.Forms.Label
    Friend WithEvents lbRightTs2 As System.Windows.Forms.Label
    Friend WithEvents tpExChoice As System.Windows.Forms.TabPage
    Friend WithEvents gbEstTs3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents lbThredTs3 As System.Windows.Forms.Label
    Friend WithEvents lbWrongTs3 As System.Windows.Forms.Label
    Friend WithEvents lbRightTs3 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents lbCntKanjiTs3 As System.Windows.Forms.Label
    Friend WithEvents gbAnswer As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A CheckBox, so Fields stores its state as true or false under Choice a_transl.
    ''' </summary>
    Friend WithEvents lbTranslA As System.Windows.Forms.CheckBox
    Friend WithEvents lbKanjiA As System.Windows.Forms.CheckBox
    Friend WithEvents lbOnKunA As System.Windows.Forms.CheckBox
    Friend WithEvents gbQuestion As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A CheckBox; Fields keeps it under Choice q_transl as true or false.
    ''' </summary>
    Friend WithEvents lbTranslQ As System.Windows.Forms.CheckBox
    Friend WithEvents lbKanjiQ As System.Windows.Forms.CheckBox
    Friend WithEvents lbOnKunQ As System.Windows.Forms.CheckBox
    Friend WithEvents tpExKnjPuz As System.Windows.Forms.TabPage
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents lbCntKanjiTs5 As System.Windows.Forms.Label
    Friend WithEvents gbEstTs5 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents lbThredTs5 As System.Windows.Forms.Label
    Friend WithEvents lbWrongTs5 As System.Windows.Forms.Label
    Friend WithEvents lbRightTs5 As System.Windows.Forms.Label
    Friend WithEvents tpExWord As System.Windows.Forms.TabPage
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents lbCntKanjiTs4 As System.Windows.Forms.Label
    Friend WithEvents gbEstTs4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents lbThredTs4 As System.Windows.Forms.Label
    Friend WithEvents lbWrongTs4 As System.Windows.Forms.Label
    Friend WithEvents lbRightTs4 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    ''' <summary>
    ''' Its nodes, two levels deep, are translated in Load and choose the page of tp when selected.
    ''' </summary>
    Friend WithEvents tv1 As System.Windows.Forms.TreeView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
