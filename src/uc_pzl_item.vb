''' <summary>
''' Shows one selectable entry of a puzzle column, with the kanji Code it belongs to and its Index,
''' which is its position in the owning list's panel. A click on the item or its label is passed to
''' the uc_pzl_list two parents up through setActiveItem. The button opens the caption in frmFullStr
''' at the stored font size plus 8.
''' </summary>
Public Class uc_pzl_item
    Private pCode As Integer
    Private pIndex As Integer
    Private chk As Boolean

    Private pFontName As String
    Private pFontSize As Integer

    Public Property Caption() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal Value As String)
            Label1.Text = Value
        End Set
    End Property
    Public Property Code() As Integer
        Get
            Return pCode
        End Get
        Set(ByVal Value As Integer)
            pCode = Value
        End Set
    End Property
    Public Property Index() As Integer
        Get
            Return pIndex
        End Get
        Set(ByVal Value As Integer)
            pIndex = Value
        End Set
    End Property
    Public Sub SetFont(ByVal FontName As String, ByVal fontsize As Integer)
        ' The font name and size are kept so that Button1 can show the same text enlarged.
        pFontName = FontName
        pFontSize = fontsize
        Label1.Font = New Font(FontName, fontsize)
    End Sub
    Public Sub DoInactive()
        ' Selection is shown only through BackColor; uc_pzl_list also sets the verdict colours on
        ' BackColor directly.
        Me.BackColor = DefaultBackColor
    End Sub
    Public Sub DoActive()
        Me.BackColor = Color.Silver
    End Sub
    ''' <summary>
    ''' Paints the new colour at once: uc_pzl_cont shows it while the UI thread sleeps, and Mono's
    ''' Refresh of the container does not repaint its items.
    ''' </summary>
    Protected Overrides Sub OnBackColorChanged(ByVal e As System.EventArgs)
        MyBase.OnBackColorChanged(e)
        Update()
        Label1.Update()
    End Sub
    Private Sub uc_pzl_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, Label1.Click
        Dim pzl As uc_pzl_list
        ' The item sits in the list's FlowLayoutPanel, so the list is the parent of its parent.
        pzl = Me.Parent.Parent
        pzl.setActiveItem(pIndex)
    End Sub

    Private Sub uc_pzl_item_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The width is derived from the panel's width so that each item takes nearly a full row of
        ' the flow layout.
        Me.Width = Me.Parent.Width - 6
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fstr As frmFullStr
        fstr = New frmFullStr
        fstr.SetText(Label1.Text, Me.pFontName, Me.pFontSize + 8)
        fstr.ShowDialog()
        fstr.Dispose()
    End Sub
End Class
