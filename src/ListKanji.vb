''' <summary>
''' Shows the kanji of a trainer's round with their scores. The caller sets oDict, ml, dw and the
''' title before ShowDialog.
''' </summary>
Public Class ListKanji
    Public oDict As DictKanji
    Public ml As MLClass
    Public dw As DataView

    Private Sub ListKanji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ml.setLangGrid(Me.Name, dg)
        dg.DefaultCellStyle.Font = New Font(oDict.fontname, 12.0!)
        dg.DataSource = dw
    End Sub
End Class
