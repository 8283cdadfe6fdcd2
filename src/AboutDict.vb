''' <summary>
''' Shows the open dictionary's properties, counts and path.
''' </summary>
Public Class AboutDict
    ''' <summary>
    ''' ml must be set before the form loads, because Load reads the title and control texts from
    ''' it.
    ''' </summary>
    Public ml As MLClass

    ''' <summary>
    ''' Each write-only property copies its value straight into one text box, and the form keeps no
    ''' field of its own, so that text box is the only place the value is stored.
    ''' </summary>
    Public WriteOnly Property Author() As String
        Set(ByVal Value As String)
            txtAuthor.Text = Value
        End Set
    End Property
    Public WriteOnly Property TranslLang() As String
        Set(ByVal Value As String)
            txtLang.Text = Value
        End Set
    End Property
    Public WriteOnly Property Version() As String
        Set(ByVal Value As String)
            txtVersion.Text = Value
        End Set
    End Property
    Public WriteOnly Property Description() As String
        Set(ByVal Value As String)
            txtDescription.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Counts arrive as strings, so the caller chooses their formatting.
    ''' </summary>
    Public WriteOnly Property KanjiCnt() As String
        Set(ByVal Value As String)
            txtKanjiCnt.Text = Value
        End Set
    End Property
    Public WriteOnly Property WordCnt() As String
        Set(ByVal Value As String)
            txtWordCnt.Text = Value
        End Set
    End Property
    Public WriteOnly Property Path() As String
        Set(ByVal Value As String)
            txtPath.Text = Value
        End Set
    End Property

    Private Sub AboutDict_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title row is keyed by this form's name with "0","0"; a missing row leaves the
        ' caption Nothing.
        Me.Text = ml.getElement(Me.Name, "0", "0").text
        ml.setLangContrl(Me.Name, Me)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
