''' <summary>
''' A choice card: the question card (Num -1) or one of the five answers (Num 0 to 4). A click on
''' any part of it raises the card's Click.
''' </summary>
Public Class uc_kanji_choice
    Public Property Num As Integer

    Public Property ONRead() As String
        Get
            Return lbOnRead.Text
        End Get
        Set(ByVal Value As String)
            lbOnRead.Text = Value
        End Set
    End Property
    Public Property KUNRead() As String
        Get
            Return lbKunRead.Text
        End Get
        Set(ByVal Value As String)
            lbKunRead.Text = Value
        End Set
    End Property
    Public Property Kanji() As String
        Get
            Return lbKanji.Text
        End Get
        Set(ByVal Value As String)
            lbKanji.Text = Value
        End Set
    End Property
    Public Property Translation() As String
        Get
            Return lbTransl.Text
        End Get
        Set(ByVal Value As String)
            lbTransl.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Shows the parts that app.ini's Choice flags choose (q_ for the question card, a_ for the
    ''' answers) and clears the marks of the previous word. Read each time, so a changed setting
    ''' applies at the next word.
    ''' </summary>
    Public Sub SetVisible()
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory + "app.ini")
        Dim answ As Boolean = Num <> -1
        Dim pre As String = IIf(answ, "a_", "q_")
        Dim onkun As Boolean = ini.GetString("Choice", pre + "onkun", answ.ToString).ToLower = "true"

        lbOnRead.Visible = onkun
        lbKunRead.Visible = onkun
        lbKanji.Visible = ini.GetString("Choice", pre + "kanji", (Not answ).ToString).ToLower = "true"
        lbTransl.Visible = ini.GetString("Choice", pre + "transl", answ.ToString).ToLower = "true"
        ResetBackColor()
    End Sub

    ''' <summary>
    ''' Marks the card as the right answer.
    ''' </summary>
    Public Sub ShowAnswer()
        BackColor = Color.PaleGreen
    End Sub

    ''' <summary>
    ''' Paints the parts at once, so a mark shows during main's pause before the next word (Mono's
    ''' Refresh of the form does not repaint them).
    ''' </summary>
    Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
        MyBase.OnBackColorChanged(e)
        For Each c As Control In Controls
            c.Update()
        Next
    End Sub

    ''' <summary>
    ''' Raises the card's Click, as a click on any of its parts does.
    ''' </summary>
    Public Sub PerformClick()
        OnClick(EventArgs.Empty)
    End Sub

    Private Sub Part_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbKanji.Click, lbOnRead.Click, lbKunRead.Click, lbTransl.Click
        PerformClick()
    End Sub
End Class
