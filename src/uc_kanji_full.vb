''' <summary>
''' Shows a kanji with its readings, translation, description and stroke drawing.
''' </summary>
Public Class uc_kanji_full
    ''' <summary>
    ''' InitializeComponent must run first, since it creates DrwBox1; resetting the pad then agrees
    ''' with sStroke, which starts as an empty string.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' An empty pad until a stroke is set.
        DrwBox1.NewPict()
    End Sub

    Public Property Kanji As String
        Get
            Return lbKanji.Text
        End Get
        Set(ByVal value As String)
            lbKanji.Text = value
        End Set
    End Property
    Public Property onread As String
        Get
            Return lbOnRead.Text
        End Get
        Set(ByVal value As String)
            lbOnRead.Text = value
        End Set
    End Property
    Public Property kunread As String
        Get
            Return lbKunRead.Text
        End Get
        Set(ByVal value As String)
            lbKunRead.Text = value
        End Set
    End Property
    Public Property Translation As String
        Get
            Return lbTransl.Text
        End Get
        Set(ByVal value As String)
            lbTransl.Text = value
        End Set
    End Property
    Public Property Description As String
        Get
            Return lbDescr.Text
        End Get
        Set(ByVal value As String)
            lbDescr.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Backing value for Stroke, so the getter returns exactly the string last set rather than
    ''' anything read back from DrwBox1.
    ''' </summary>
    Private sStroke As String = ""
    ''' <summary>
    ''' The encoded strokes; an empty value clears the drawing.
    ''' </summary>
    Public Property Stroke As String
        Get
            Return sStroke
        End Get
        Set(ByVal value As String)
            sStroke = value
            ' VB compares Nothing as equal to an empty string, so setting Nothing also takes the
            ' NewPict branch and clears the pad.
            If value <> "" Then
                DrwBox1.DecodeKanji(value)
            Else
                DrwBox1.NewPict()
            End If
            ' Runs after either branch, so the pad is redrawn with the decoded or the blank
            ' picture.
            DrwBox1.RefreshPict(0)
        End Set
    End Property
End Class
