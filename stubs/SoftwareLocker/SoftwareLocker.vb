' Stand-in for the outside trial/registration library SoftwareLocker: its key check
' refuses every registration key.
Namespace Encryption
    Public Module KeyCheck
        Public Function IsValid(key As String) As Boolean
            Return False
        End Function
    End Module
End Namespace

Public Class RegisterForm
    Inherits Form

    Private txtKey As New TextBox With {.Location = New Point(12, 32), .Width = 300}
    Private mRegistered As Boolean

    Public ReadOnly Property Registered As Boolean
        Get
            Return mRegistered
        End Get
    End Property

    Public Sub New()
        Text = "Register"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(324, 96)
        Dim lbl As New Label With {.Text = "Registration key:", .Location = New Point(12, 12), .AutoSize = True}
        Dim ok As New Button With {.Text = "OK", .Location = New Point(156, 62)}
        Dim cancel As New Button With {.Text = "Cancel", .Location = New Point(237, 62), .DialogResult = DialogResult.Cancel}
        AddHandler ok.Click, AddressOf ok_Click
        Controls.AddRange({lbl, txtKey, ok, cancel})
        AcceptButton = ok
        CancelButton = cancel
    End Sub

    Private Sub ok_Click(sender As Object, e As EventArgs)
        mRegistered = Encryption.IsValid(txtKey.Text)
        If mRegistered Then
            DialogResult = DialogResult.OK
        Else
            MessageBox.Show(Me, "The registration key is refused.", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Class
