' Stand-in for the outside kana-input text box (kana_type.TextKana): while kana and pRomaji
' are True, romaji typed into it turns into hiragana (katakana where sw_katakana) at the caret.
Public Class TextKana
    Inherits TextBox

    Public Property autoswitch As Boolean
    Public Property Engl_key As String = "00000409"
    Public Property kana As Boolean
    Public Property Nat_key As String = "00000419"
    Public Property pRomaji As Boolean = True
    Public Property sw_double As Boolean
    Public Property sw_hiragana As Boolean
    Public Property sw_katakana As Boolean

    Private Shared ReadOnly tbl As New Dictionary(Of String, String)
    Private lastN As Boolean

    Shared Sub New()
        Dim v = "aiueo"
        For Each r In {"=あいうえお", "k=かきくけこ", "s=さしすせそ", "t=たちつてと", "n=なにぬねの", "h=はひふへほ",
                       "m=まみむめも", "y=や ゆ よ", "r=らりるれろ", "w=わ   を", "g=がぎぐげご", "z=ざじずぜぞ",
                       "d=だぢづでど", "b=ばびぶべぼ", "p=ぱぴぷぺぽ",
                       "ky=き", "sy=し", "sh=し", "ty=ち", "cy=ち", "ch=ち", "ny=に", "hy=ひ", "my=み", "ry=り",
                       "gy=ぎ", "zy=じ", "jy=じ", "j=じ", "dy=ぢ", "by=び", "py=ぴ", "f=ふ"}
            Dim p = r.Split("="c)
            For i = 0 To 4
                If p(1).Length = 5 Then
                    If p(1)(i) <> " "c Then tbl(p(0) & v(i)) = p(1)(i)
                Else
                    tbl(p(0) & v(i)) = p(1) & If(p(0) = "f", "ぁぃぅぇぉ", "ゃぃゅぇょ")(i)
                End If
            Next
        Next
        For Each r In {"shi=し", "chi=ち", "ji=じ", "tsu=つ", "fu=ふ"}
            tbl(r.Split("="c)(0)) = r.Split("="c)(1)
        Next
    End Sub

    ' Hiragana, or katakana in a katakana box
    Private Function K(s As String) As String
        If Not sw_katakana Then Return s
        Dim r = ""
        For Each c In s
            r &= If(c >= "ぁ"c AndAlso c <= "ゖ"c, ChrW(AscW(c) + &H60), c)
        Next
        Return r
    End Function

    ' b is the text before the caret, ending with the key just typed
    Private Function Conv(b As String) As String
        Dim c = Char.ToLower(b(b.Length - 1))
        Dim p = If(b.Length > 1, Char.ToLower(b(b.Length - 2)), " "c)
        If p = "n"c AndAlso "aiueoy".IndexOf(c) < 0 Then
            If c = "n"c OrElse c = "'"c Then Return b.Substring(0, b.Length - 2) & K("ん")
            b = b.Substring(0, b.Length - 2) & K("ん") & b(b.Length - 1)
        ElseIf p = c AndAlso "bcdfghjklmpqrstvwxz".IndexOf(c) >= 0 Then
            b = b.Substring(0, b.Length - 2) & K("っ") & b(b.Length - 1)
        End If
        If c = "-"c AndAlso sw_katakana Then Return b.Substring(0, b.Length - 1) & "ー"
        For n = 3 To 1 Step -1
            If b.Length >= n AndAlso tbl.ContainsKey(b.Substring(b.Length - n).ToLower) Then
                Return b.Substring(0, b.Length - n) & K(tbl(b.Substring(b.Length - n).ToLower))
            End If
        Next
        Return b
    End Function

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        MyBase.OnKeyPress(e)
        If e.Handled OrElse Not kana OrElse Not pRomaji OrElse Me.ReadOnly OrElse Char.IsControl(e.KeyChar) Then Return
        e.Handled = True
        Dim s = SelectionStart
        Dim t = Text.Remove(s, SelectionLength)
        Dim b = Conv(t.Substring(0, s) & e.KeyChar)
        Text = b & t.Substring(s)
        SelectionStart = b.Length
        lastN = Char.ToLower(b(b.Length - 1)) = "n"c
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        lastN = False
        MyBase.OnTextChanged(e)
    End Sub

    ' A final "n" left pending becomes ん when the box is left
    Protected Overrides Sub OnLeave(e As EventArgs)
        Dim s = SelectionStart
        If lastN AndAlso kana AndAlso pRomaji AndAlso s > 0 AndAlso Char.ToLower(Text(s - 1)) = "n"c Then
            Text = Text.Remove(s - 1, 1).Insert(s - 1, K("ん"))
            SelectionStart = s
        End If
        MyBase.OnLeave(e)
    End Sub
End Class
