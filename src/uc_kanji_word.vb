''' <summary>
''' Shows a word with its kana and translation.
''' </summary>
Public Class uc_kanji_word
    ''' <summary>
    ''' Each property reads and writes its label's Text directly, so a value read back is whatever
    ''' the label holds; the control keeps no copy of its own.
    ''' </summary>
    Public Property Kanji As String
        Get
            Return lbKanji.Text
        End Get
        Set(ByVal value As String)
            lbKanji.Text = value
        End Set
    End Property
    Public Property kana As String
        Get
            Return lbKana.Text
        End Get
        Set(ByVal value As String)
            lbKana.Text = value
        End Set
    End Property
    Public Property translation As String
        Get
            Return lbTransl.Text
        End Get
        Set(ByVal value As String)
            lbTransl.Text = value
        End Set
    End Property
End Class
