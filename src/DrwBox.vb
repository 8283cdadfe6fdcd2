''' <summary>
''' Drawing pad. Strokes live in arrStroke(1..cntStroke), and slot 0 is unused. The bitmap is always
''' rebuilt from the strokes, so undo only needs to lower cntStroke.
''' </summary>
Public Class DrwBox

    Private msUp = True
    Private img As Bitmap
    Private grph As Graphics
    Private xx As Integer
    Private yy As Integer

    Private cntStroke As Integer
    Private cntPnt As Integer

    Private arrStroke() As Object
    Private arrPnt() As Point
    Private modeDrw As Byte = 1 '1--- strokes are drawn and recorded, 0--- view only

    Private bigPage As Byte = 0 '0---128x128, 1-- 256x128
    Public pfile As String

    Public Sub New()
        InitializeComponent()
        ' Blank placeholders at the indexes read below: Imgs 0 and 1, Imgs2 0.
        For i As Integer = 0 To 2
            Imgs.Images.Add(Blank(128, 128))
            Imgs2.Images.Add(Blank(256, 128))
        Next
        AddHandler Pict.MouseMove, AddressOf Pict_MouseMove
    End Sub

    ''' <summary>
    ''' Paints the frame image behind Pict, stretched over the whole control.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim img As Bitmap

        img = New Bitmap(Imgs.Images.Item(1))

        e.Graphics.DrawImage(img, Me.ClientRectangle, New Rectangle(0, 0, img.Width, img.Height), GraphicsUnit.Pixel)
        img.Dispose()

    End Sub

    Public Property big_page() As Byte
        Get
            Return bigPage
        End Get
        Set(ByVal Value As Byte)
            bigPage = Value
        End Set
    End Property

    Public Property DrawMode() As Byte
        Get
            Return modeDrw
        End Get
        Set(ByVal Value As Byte)
            modeDrw = Value
        End Set
    End Property

    Public ReadOnly Property Picture() As Object()
        Get
            Return arrStroke
        End Get
    End Property


    ''' <summary>
    ''' kof doubles the designer sizes. A small page gives a 144-pixel control around a 128-pixel
    ''' pad, and a big page gives 272 around 256. This also empties the stroke list.
    ''' </summary>
    Public Sub NewPict()
        Dim kof As Integer = 2
        Dim oldImg As Bitmap = img

        If bigPage = 0 Then
            img = New Bitmap(Imgs.Images.Item(0))
            Me.Width = 72 * kof
            Pict.Width = 64 * kof
        Else
            img = New Bitmap(Imgs2.Images.Item(0))
            Me.Width = 136 * kof
            Pict.Width = 128 * kof
        End If
        Me.Height = 72 * kof
        Pict.Height = 64 * kof

        If grph IsNot Nothing Then grph.Dispose()
        grph = Graphics.FromImage(img)
        If imgBack IsNot Nothing Then grph.DrawImage(imgBack, 0, 0, img.Width, img.Height)
        Pict.Image = img
        If oldImg IsNot Nothing Then oldImg.Dispose()


        cntStroke = 0
    End Sub

    ''' <summary>
    ''' File format, all single bytes: the stroke count, then for each stroke its last point index
    ''' followed by X,Y pairs. A ten-point stroke is written as 9 and then twenty bytes. A count,
    ''' index or coordinate outside 0..255 makes the Byte conversion throw; the file is closed
    ''' either way.
    ''' </summary>
    Public Sub Save(ByVal sfile As String)
        If sfile = "" Then
            MsgBox("Невозможно сохранить файл", MsgBoxStyle.OkOnly)

            Exit Sub
        End If
        Dim oFile As System.IO.BinaryWriter
        Dim i As Integer
        Dim j As Integer
        Dim mb As Byte
        Dim arrP() As Point


        oFile = New System.IO.BinaryWriter(System.IO.File.Open(sfile, IO.FileMode.Create))
        Try
            mb = cntStroke
            oFile.Write(mb)
            For i = 1 To cntStroke
                arrP = arrStroke(i)
                mb = UBound(arrP)
                oFile.Write(mb)
                For j = 0 To UBound(arrP)
                    mb = arrP(j).X
                    oFile.Write(mb)
                    mb = arrP(j).Y
                    oFile.Write(mb)
                Next
            Next
            oFile.Flush()
        Finally
            oFile.Close()
        End Try
        oFile = Nothing
    End Sub


    Public Sub Load1(ByVal sfile As String)
        Dim oFile As System.IO.BinaryReader
        Dim i As Integer
        Dim j As Integer
        Dim ic As Integer
        Dim arrP() As Point


        ' Clears the pad first, so a missing file leaves an empty picture with pfile still set.
        Call NewPict()

        pfile = sfile

        If Not System.IO.File.Exists(sfile) Then
            Exit Sub
        End If


        oFile = New System.IO.BinaryReader(System.IO.File.Open(sfile, IO.FileMode.Open))
        Try
            cntStroke = oFile.ReadByte
            ReDim Preserve arrStroke(cntStroke)
            For i = 1 To cntStroke
                ic = oFile.ReadByte
                ' ReDim Preserve allocates a new array, so each stroke stored below keeps its own
                ' points.
                ReDim Preserve arrP(ic)

                For j = 0 To ic
                    arrP(j).X = oFile.ReadByte
                    arrP(j).Y = oFile.ReadByte
                Next
                arrStroke(i) = arrP
            Next
        Finally
            oFile.Close()
        End Try
        oFile = Nothing

    End Sub



    ''' <summary>
    ''' The dropped stroke stays in arrStroke until the next finished stroke resizes the array over
    ''' it.
    ''' </summary>
    Public Sub UndoStroke()
        If cntStroke > 0 Then
            cntStroke = cntStroke - 1
            Call RefreshPict(0)
        End If

    End Sub

    Private Sub ReDrawPict()
        If modeDrw = 1 Then
            Call RefreshPict(1)
        Else
            Call RefreshPict(0)
        End If
    End Sub

    ''' <summary>
    ''' Mode 0 redraws at once. Any other mode replays the strokes, pausing strokePause ms before
    ''' each stroke and dotPause ms per segment on the UI thread, so Refresh shows each step.
    ''' </summary>
    Public Sub RefreshPict(ByVal mode As Byte)
        Dim i As Integer
        Dim j As Integer
        Dim arrP() As Point

        Dim kof As Integer = 2
        Dim oldImg As Bitmap = img

        If bigPage = 0 Then
            img = New Bitmap(Imgs.Images.Item(0))
            Me.Width = 72 * kof
            Pict.Width = 64 * kof
        Else
            img = New Bitmap(Imgs2.Images.Item(0))
            Me.Width = 136 * kof
            Pict.Width = 128 * kof
        End If
        Me.Height = 72 * kof
        Pict.Height = 64 * kof

        If grph IsNot Nothing Then grph.Dispose()
        grph = Graphics.FromImage(img)
        If imgBack IsNot Nothing Then grph.DrawImage(imgBack, 0, 0, img.Width, img.Height)
        Pict.Image = img
        If oldImg IsNot Nothing Then oldImg.Dispose()
        If mode <> 0 Then Pict.Refresh()

        For i = 1 To cntStroke
            arrP = arrStroke(i)
            If mode <> 0 Then Threading.Thread.Sleep(strokePause)
            ' Segments join consecutive points, so a one-point stroke draws nothing.
            For j = 1 To UBound(arrP)
                grph.DrawLine(New Pen(PenColor(j, UBound(arrP)), 4), arrP(j - 1).X, arrP(j - 1).Y, arrP(j).X, arrP(j).Y)
                If mode <> 0 Then
                    Pict.Image = img
                    Threading.Thread.Sleep(dotPause)
                    Pict.Refresh()
                End If
            Next
        Next
        Pict.Image = img

    End Sub
    Private Sub Pict_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pict.MouseDown
        ' Only drawing mode 1 records strokes.
        If modeDrw <> 1 Then Exit Sub
        msUp = False
        xx = e.X
        yy = e.Y
        cntPnt = 0
        arrPnt = New Point() {e.Location}
    End Sub

    Private Sub Pict_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pict.MouseUp
        If modeDrw <> 1 Then Exit Sub

        msUp = True
        xx = 0
        yy = 0

        ' Smooths in place before the stroke is stored, so saved files hold the smoothed points.
        Call filterStroke(arrPnt)

        cntStroke = cntStroke + 1
        ReDim Preserve arrStroke(cntStroke)
        arrStroke(cntStroke) = arrPnt

        Call RefreshPict(0)

    End Sub


    ''' <summary>
    ''' Three-point moving average done in place, so each point averages with its already smoothed
    ''' predecessor, and the endpoints stay. X values 0,30,0,30 become 0,10,13,30, since 13.33
    ''' rounds to 13. Strokes under three points are unchanged.
    ''' </summary>
    Private Sub filterStroke(ByRef pt() As Point)
        Dim i As Integer


        For i = 1 To UBound(pt) - 1
            pt(i).X = (pt(i - 1).X + pt(i).X + pt(i + 1).X) / 3
            pt(i).Y = (pt(i - 1).Y + pt(i).Y + pt(i + 1).Y) / 3
        Next

    End Sub

    Private imgBack As Image
    Private fileBack As String = ""

    ''' <summary>
    ''' A picture file drawn under the strokes; empty keeps the blank placeholder.
    ''' </summary>
    Public Property BackImage() As String
        Get
            Return fileBack
        End Get
        Set(ByVal Value As String)
            fileBack = Value
            If Value = "" Then imgBack = Nothing Else imgBack = Image.FromFile(Value)
        End Set
    End Property

    Public Property ColorBrush As Color = Color.Red
    Public Property Gradient As Boolean = False
    Public Property dotPause As Integer = 50
    Public Property strokePause As Integer = 300

    ''' <summary>
    ''' Takes the Drawing settings of [Common] in app.ini, for the editor's pad and the paint test's.
    ''' The ini strings are converted to numbers and booleans on assignment, so a non-numeric
    ''' value fails here. The colour is stored as a signed ARGB integer: the default -65536 is
    ''' FFFF0000 in hex, opaque red.
    ''' </summary>
    Public Sub LoadSettings(ByVal ini As IniFile)
        BackImage = ini.GetString("Common", "backimage", "")
        dotPause = ini.GetString("Common", "dot_pause", "30")
        strokePause = ini.GetString("Common", "stroke_pause", "300")
        ColorBrush = Color.FromArgb(ini.GetString("Common", "color", "-65536"))
        Gradient = ini.GetString("Common", "gradient", "true")
    End Sub

    ''' <summary>
    ''' With Gradient the stroke fades from ColorBrush towards white, up to 60% at its last segment.
    ''' </summary>
    Private Function PenColor(ByVal j As Integer, ByVal n As Integer) As Color
        If Not Gradient Then Return ColorBrush
        Dim k As Double = 0.6 * j / n
        Return Color.FromArgb(ColorBrush.R + (255 - ColorBrush.R) * k, ColorBrush.G + (255 - ColorBrush.G) * k, ColorBrush.B + (255 - ColorBrush.B) * k)
    End Function

    Private Function Blank(ByVal w As Integer, ByVal h As Integer) As Bitmap
        Dim b As New Bitmap(w, h)
        Graphics.FromImage(b).Clear(Color.White)
        Return b
    End Function

    ''' <summary>
    ''' Replays the strokes one by one.
    ''' </summary>
    Public Sub draw()
        Call RefreshPict(1)
    End Sub

    ''' <summary>
    ''' The strokes in Save's byte layout as Base64; no strokes give "".
    ''' </summary>
    Public Function EncodeKanji() As String
        Dim b As New List(Of Byte)
        Dim arrP() As Point

        If cntStroke = 0 Then Return ""
        b.Add(cntStroke)
        For i As Integer = 1 To cntStroke
            arrP = arrStroke(i)
            b.Add(UBound(arrP))
            For Each p As Point In arrP
                b.Add(p.X)
                b.Add(p.Y)
            Next
        Next
        Return Convert.ToBase64String(b.ToArray)
    End Function

    ''' <summary>
    ''' Reads EncodeKanji's text into the stroke list; RefreshPict shows it.
    ''' </summary>
    Public Sub DecodeKanji(ByVal s As String)
        Dim b() As Byte = Convert.FromBase64String(s)
        Dim k As Integer = 1

        cntStroke = b(0)
        ReDim arrStroke(cntStroke)
        For i As Integer = 1 To cntStroke
            Dim arrP(b(k)) As Point
            k = k + 1
            For j As Integer = 0 To UBound(arrP)
                arrP(j) = New Point(b(k), b(k + 1))
                k = k + 2
            Next
            arrStroke(i) = arrP
        Next
    End Sub

    ''' <summary>
    ''' While the button is down in mode 1, adds the point (kept inside the pad, so it fits a byte)
    ''' and draws the segment from the last one. A stroke ends at point index 255, the largest
    ''' that its byte holds.
    ''' </summary>
    Private Sub Pict_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If msUp Or modeDrw <> 1 Or cntPnt = 255 Then Exit Sub
        Dim p As New Point(Math.Min(Math.Max(e.X, 0), Pict.Width - 1), Math.Min(Math.Max(e.Y, 0), Pict.Height - 1))

        cntPnt = cntPnt + 1
        ReDim Preserve arrPnt(cntPnt)
        arrPnt(cntPnt) = p
        grph.DrawLine(New Pen(ColorBrush, 4), xx, yy, p.X, p.Y)
        xx = p.X
        yy = p.Y
        Pict.Refresh()
    End Sub

End Class
