' Stand-in for the WebBrowser control that shows the exercises' result pages: Mono here has no
' HTML engine behind WebBrowser, so this box shows the page's text, one line per line or
' paragraph break.
Imports System.Text.RegularExpressions

Public Class HtmlBox
    Inherits TextBox

    Private html As String = ""

    Public Sub New()
        Multiline = True
        [ReadOnly] = True
        ScrollBars = ScrollBars.Vertical
    End Sub

    Public Property DocumentText As String
        Get
            Return html
        End Get
        Set(value As String)
            html = value
            Dim s As String = Regex.Replace(value, "<br\s*/?>|</p>|</h\d>|</tr>|</li>|</div>", vbCrLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]*>", "")
            Text = Net.WebUtility.HtmlDecode(s).Trim()
        End Set
    End Property
End Class
