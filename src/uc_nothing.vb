''' <summary>
''' Placeholder that main puts on an exercise page when nothing is left to train.
''' </summary>
Public Class uc_nothing
    Public Property txt1() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal Value As String)
            Label1.Text = Value
        End Set
    End Property
    Public Property txt2() As String
        Get
            Return Label2.Text
        End Get
        Set(ByVal Value As String)
            Label2.Text = Value
        End Set
    End Property
End Class
