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
    Private modeDrw As Byte = 1 '1--- ∂Àﬂ œ≈–≈–»—Œ¬Œ» , 0--- ‘œ

    Private bigPage As Byte = 0 '0---128x128, 1-- 256x128
    Public pfile As String

    Public Sub New()
        InitializeComponent()
        AddHandler Pict.MouseMove, AddressOf Pict_MouseMove
    End Sub

    ''' <summary>
    ''' Paints the frame image behind Pict, stretched over the whole control.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim img As Bitmap

        img = New Bitmap(Imgs.Images.Item(1))

        e.Graphics.DrawImage(img, Me.ClientRectangle, New Rectangle(0, 0, img.Width, img.Height), GraphicsUnit.Pixel)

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

        If bigPage = 0 Then
            img = New Bitmap(Imgs.Images.Item(0))
            Me.Width = 72 * kof
            Pict.Width = 64 * kof
        Else
            img = New Bitmap(Imgs2.Images.Item(0))
            Me.Width = 136 * kof
            Pict.Width = 128 * kof
        End If

        grph = Graphics.FromImage(img)
        Pict.Image = img


        cntStroke = 0
    End Sub

    ''' <summary>
    ''' File format, all single bytes: the stroke count, then for each stroke its last point index
    ''' followed by X,Y pairs. A ten-point stroke is written as 9 and then twenty bytes. A count,
    ''' index or coordinate outside 0..255 makes the Byte conversion throw.
    ''' </summary>
    Public Sub Save(ByVal sfile As String)
        If sfile = "" Then
            MsgBox("Невозможно сохранить файл", MsgBoxStyle.OkOnly, )

            Exit Sub
        End If
        Dim oFile As System.IO.BinaryWriter
        Dim i As Integer
        Dim j As Integer
        Dim mb As Byte
        Dim arrP() As Point


        oFile = New System.IO.BinaryWriter(System.IO.File.Open(sfile, IO.FileMode.Create))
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
        oFile.Close()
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
        oFile.Close()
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
    ''' Mode 0 redraws at once. Any other mode replays the strokes, pausing 300 ms before each
    ''' stroke and 50 ms per segment on the UI thread, so Refresh is needed to show each step.
    ''' </summary>
    Public Sub RefreshPict(ByVal mode As Byte)
        Dim i As Integer
        Dim j As Integer
        Dim arrP() As Point

        Dim kof As Integer = 2

        If bigPage = 0 Then
            img = New Bitmap(Imgs.Images.Item(0))
            Me.Width = 72 * kof
            Pict.Width = 64 * kof
        Else
            img = New Bitmap(Imgs2.Images.Item(2))
            Me.Width = 136 * kof
            Pict.Width = 128 * kof
        End If

        grph = Graphics.FromImage(img)
        Pict.Image = img
        If mode <> 0 Then Pict.Refresh()

        For i = 1 To cntStroke
            arrP = arrStroke(i)
            If mode <> 0 Then Threading.Thread.Sleep(300)
            ' Segments join consecutive points, so a one-point stroke draws nothing.
            For j = 1 To UBound(arrP)
                grph.DrawLine(New Pen(Color.Red, 4), arrP(j - 1).X, arrP(j - 1).Y, arrP(j).X, arrP(j).Y)
                If mode <> 0 Then
                    Pict.Image = img
                    Threading.Thread.Sleep(50)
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

    ' TODO skeleton
    Public Property BackImage As String
    Public Property ColorBrush As Color
    Public Property Gradient As Boolean
    Public Property dotPause As Integer
    Public Property strokePause As Integer
    Public Sub draw()
    End Sub
    Public Function EncodeKanji() As String
        Return ""
    End Function
    Public Sub DecodeKanji(ByVal s As String)
    End Sub
    Private Sub Pict_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub

End Class
