''' <summary>
''' Holds one puzzle column: a FlowLayoutPanel of uc_pzl_item entries, the selected position
''' (answer) and oth_answer, which is the position of another item whose caption matched. Selection
''' comes from an item click through setActiveItem, which forwards to the parent uc_pzl_cont's
''' Check, and Check then calls ShowAnswer and HideItem here. Positions are panel indexes, which
''' AddItem makes equal to each item's Index. Items are only hidden, never removed, until clear.
''' </summary>
Public Class uc_pzl_list
    Private selIndex As Integer = -1
    Public fontname As String
    Public fontsize As Integer = 12
    ''' <summary>
    ''' Holds -1 when unset. FindText sets it, and it is reset whenever an item is activated.
    ''' </summary>
    Public oth_answer As Integer = -1
    Public Property Caption() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal Value As String)
            Label1.Text = Value
        End Set
    End Property
    Public Property answer() As Integer
        Get
            Return selIndex
        End Get
        Set(ByVal value As Integer)
            Dim itm As uc_pzl_item
            ' Any earlier selection returns to the default colour first, so assigning -1 clears
            ' the highlight.
            If selIndex <> -1 Then
                itm = Me.FlowLayoutPanel1.Controls.Item(selIndex)
                itm.DoInactive()
            End If
            selIndex = value
        End Set
    End Property
    Public Sub ShowAnswer(ByVal par As Integer)
        Dim itm As uc_pzl_item
        Dim cont As uc_pzl_cont
        Dim str As String
        ' The list must sit directly on a uc_pzl_cont for this cast to work.
        cont = Me.Parent
        itm = Me.FlowLayoutPanel1.Controls.Item(answer)
        str = itm.Caption
        If par = itm.Code Then
            itm.BackColor = Color.LightGreen
        Else
            ' A different item still counts as correct when its caption equals that of the item
            ' holding the right code, for example two kanji that share one reading. FindText also
            ' records that item in oth_answer.
            If FindText(par) = str Then
                itm.BackColor = Color.LightGreen
            Else
                itm.BackColor = Color.LightSalmon
                cont.flagOk = False
            End If
        End If
    End Sub
    Public Function FindText(ByVal code As Integer) As String
        Dim itm As uc_pzl_item
        Dim res As String
        res = ""
        For i As Integer = 0 To Me.FlowLayoutPanel1.Controls.Count - 1
            itm = Me.FlowLayoutPanel1.Controls.Item(i)
            If code = itm.Code Then
                res = itm.Caption
                ' Only the first item with this code is recorded.
                oth_answer = i
                Exit For
            End If
        Next
        Return res
    End Function
    Public Sub Hint(ByVal par As Integer)
        Dim itm As uc_pzl_item
        For i As Integer = 0 To Me.FlowLayoutPanel1.Controls.Count - 1
            itm = Me.FlowLayoutPanel1.Controls.Item(i)
            If par = itm.Code Then
                Me.setActiveItemHint(i)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Works like setActiveItem but does not call Check, so a hint is never judged as an answer.
    ''' </summary>
    Public Sub setActiveItemHint(ByVal index As Integer)
        Dim itm As uc_pzl_item

        If oth_answer >= 0 Then
            itm = Me.FlowLayoutPanel1.Controls.Item(oth_answer)
            itm.DoInactive()
        End If
        If answer >= 0 Then
            itm = Me.FlowLayoutPanel1.Controls.Item(answer)
            itm.DoInactive()
        End If

        itm = Me.FlowLayoutPanel1.Controls.Item(index)
        itm.DoActive()
        answer = index
        oth_answer = -1

    End Sub

    Public Sub setActiveItem(ByVal index As Integer)
        Dim itm As uc_pzl_item
        Dim cont As uc_pzl_cont
        If oth_answer >= 0 Then
            itm = Me.FlowLayoutPanel1.Controls.Item(oth_answer)
            itm.DoInactive()
        End If
        If answer >= 0 Then
            itm = Me.FlowLayoutPanel1.Controls.Item(answer)
            itm.DoInactive()
        End If

        itm = Me.FlowLayoutPanel1.Controls.Item(index)
        itm.DoActive()
        answer = index
        oth_answer = -1
        cont = Me.Parent
        cont.Check()

    End Sub
    Public Sub HideItem()
        Dim itm As uc_pzl_item
        ' After a match by caption, the item holding the right code is hidden instead of the
        ' selected one, so each code's own item disappears exactly once.
        If oth_answer >= 0 Then
            itm = Me.FlowLayoutPanel1.Controls.Item(oth_answer)
        Else
            itm = Me.FlowLayoutPanel1.Controls.Item(answer)
        End If
        itm.Visible = False
    End Sub
    Public Sub AddItem(ByVal text As String, ByVal code As Integer)
        Dim itm As uc_pzl_item
        itm = New uc_pzl_item
        itm.Caption = text
        itm.Code = code
        ' Index is the position the item gets in the panel, and click handling uses it as a
        ' Controls index.
        itm.Index = Me.FlowLayoutPanel1.Controls.Count
        itm.SetFont(Me.fontname, Me.fontsize)
        Me.FlowLayoutPanel1.Controls.Add(itm)
    End Sub
    Public Sub clear()
        ' The items are removed without DoInactive, and both indexes reset because no item
        ' remains.
        FlowLayoutPanel1.Controls.Clear()
        selIndex = -1
        oth_answer = -1
    End Sub

    Private Sub FlowLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles FlowLayoutPanel1.Paint

    End Sub
End Class
