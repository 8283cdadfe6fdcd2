''' <summary>
''' Wraps four text boxes of a user control as string properties, so callers read and write a word's
''' kanji, kana and two translations by name, and can change the font face of the first two boxes.
''' </summary>
Public Class uc_word_list
    ''' <summary>
    ''' Each property reads and writes its box's Text directly, so no separate copy of the value
    ''' needs to be kept in sync.
    ''' </summary>
    Public Property Kanji() As String
        Get
            Return Me.TextBox1.Text
        End Get
        Set(ByVal value As String)
            Me.TextBox1.Text = value
        End Set
    End Property
    Public Property Kana() As String
        Get
            Return Me.TextBox2.Text
        End Get
        Set(ByVal value As String)
            Me.TextBox2.Text = value
        End Set
    End Property
    Public Property Translation() As String
        Get
            Return Me.TextBox3.Text
        End Get
        Set(ByVal value As String)
            Me.TextBox3.Text = value
        End Set
    End Property
    Public Property Translation_rus() As String
        Get
            Return Me.TextBox4.Text
        End Get
        Set(ByVal value As String)
            Me.TextBox4.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps each box's current size but gives it a new regular-style font of the named family;
    ''' TextBox3 and TextBox4 keep their fonts.
    ''' </summary>
    Public Sub SetFont(ByVal fontname As String)
        Me.TextBox1.Font = New Font(fontname, Me.TextBox1.Font.Size)
        Me.TextBox2.Font = New Font(fontname, Me.TextBox2.Font.Size)

    End Sub

    Private Sub uc_word_list_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
