''' <summary>
''' Lists the dictionary's sections in a grid and lets the user add, rename and delete them, writing
''' the whole dataset back to its XML file after each change. Add and Edit open a modal EditSection
''' dialog, tagged with a mode and, for Edit, the selected name. Add_Sect and Edit_Sect take the
''' chosen name. oDict and ml must be set before the form loads, because Load binds the grid and
''' interface texts through them.
''' </summary>
Public Class frmSect
    Public oDict As DictKanji
    Public ml As MLClass

    Dim EditSect As EditSection

    Sub SetLang()
        Dim Nm As String

        Nm = Me.Name
        Me.Text = ml.getElement(Nm, "0", "0").text
        ml.setLangGrid(Nm, dg)
        ml.setLangMenuButton(Nm, ts)

    End Sub

    Private Sub frmSect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetLang()
        dg.DataSource = oDict.ds.Tables("section")

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdd.Click
        EditSect = New EditSection
        EditSect.ml = ml
        EditSect.Mode = "New"
        EditSect.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        EditSect.Dispose()
    End Sub

    ''' <summary>
    ''' Linear scan by name that returns the first match's code, or 0 when no row matches, so
    ''' callers read 0 as "name not in use".
    ''' </summary>
    Function GetCodeSect(ByVal nm As String) As Integer
        Dim i As Integer
        Dim t As Integer

        t = 0
        For i = 0 To oDict.ds.Tables("section").Rows.Count - 1
            If oDict.ds.Tables("section").Rows(i).Item("name") = nm Then
                t = oDict.ds.Tables("section").Rows(i).Item("code")
                Exit For
            End If
        Next
        GetCodeSect = t
    End Function

    Sub Add_Sect(ByVal nm As String)
        Dim nr As DataRow
        ' Duplicate names are refused with the ml.text07 message.
        If GetCodeSect(nm) = 0 Then
            nr = oDict.ds.Tables("section").NewRow
            If oDict.ds.Tables("section").Rows.Count = 0 Then
                nr(0) = 1
            Else
                ' The new code is the last row's code plus one, so rows ordered 1, 2, 5 give 6.
                nr(0) = oDict.ds.Tables("section").Rows(oDict.ds.Tables("section").Rows.Count - 1).Item("code") + 1
            End If
            nr(1) = nm
            nr(2) = 0
            oDict.ds.Tables("section").Rows.Add(nr)

            oDict.TableToXml(oDict.filename)

        Else
            MsgBox(ml.text07)
        End If
    End Sub

    Sub Edit_Sect(ByVal nm As String)
        Dim i As Integer
        ' Renames the first row whose name equals the grid's current row, so the selection must
        ' still be the edited section.
        If GetCodeSect(nm) = 0 Then
            For i = 0 To oDict.ds.Tables("section").Rows.Count - 1
                If oDict.ds.Tables("section").Rows(i).Item("name") = dg.CurrentRow.Cells("name1").Value.ToString Then
                    oDict.ds.Tables("section").Rows(i).Item("name") = nm
                    Exit For
                End If
            Next
            oDict.TableToXml(oDict.filename)
        Else
            MsgBox(ml.text07)
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdit.Click
        If dg.CurrentRow Is Nothing Then Exit Sub
        EditSect = New EditSection
        EditSect.ml = ml
        EditSect.Mode = "Edit"
        EditSect.SectName = dg.CurrentRow.Cells("name1").Value.ToString
        EditSect.ShowDialog(Me)
        EditSect.Dispose()

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDel.Click
        If Not dg.CurrentRow Is Nothing Then
            Dim s As DataRow()
            Dim d As DataRow
            Dim i As Integer
            ' The section's word links in word_sect are deleted before the section row itself.
            s = oDict.ds.Tables("word_sect").Select("code_sect=" & dg.CurrentRow.Cells("code").Value.ToString)
            For i = s.Length - 1 To 0 Step -1
                s(i).Delete()
            Next
            d = oDict.ds.Tables("section").Rows.Find(dg.CurrentRow.Cells("code").Value)
            d.Delete()
            oDict.TableToXml(oDict.filename)
        Else
            MsgBox(ml.text08, MsgBoxStyle.OkOnly, "Сообщение")
        End If

    End Sub
End Class
