''' <summary>
''' Asks for a group name. OK hands it to the owning frmSect, which adds or renames the group.
''' </summary>
Public Class EditSection
    Public ml As MLClass
    ''' <summary>
    ''' "New" adds a group, "Edit" renames the group named SectName.
    ''' </summary>
    Public Mode As String
    Public SectName As String

    Private Sub EditSection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = ml.getElement(Me.Name, Mode, "0").text
        ml.setLangContrl(Me.Name, Me)
        TextBox1.Text = SectName
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim f As frmSect = CType(Owner, frmSect)
        If TextBox1.Text.Trim = "" Then Exit Sub
        If Mode = "New" Then
            f.Add_Sect(TextBox1.Text.Trim)
        Else
            f.Edit_Sect(TextBox1.Text.Trim)
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
