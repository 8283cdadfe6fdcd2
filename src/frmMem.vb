''' <summary>
''' Shows a borderless, draggable flashcard window that cycles kanji cards on a timer. Load reads
''' app.ini into the trn_kanji trainer and into the form, then Init asks the trainer to start and
''' shows the first card. Each Timer1 tick or "next" click calls getNextCard, which pulls a word
''' from the trainer and rebuilds the labels in Panel1. The picture boxes close, play, stop,
''' advance, and change the interval tm, which getNextCard copies into Timer1.Interval. ml and oDict
''' must be assigned before the form loads, because Load reads both.
''' </summary>
Public Class frmMem

    Private Const WM_NCHITTEST As Int32 = &H84
    Private Const HTCAPTION As Int32 = &H2

    ''' <summary>
    ''' Every hit test is answered with HTCAPTION, so Windows treats the whole form surface as its
    ''' title bar and lets it be dragged without a border; child controls get their own hit tests
    ''' and are dragged by the mouse handlers below.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Select Case m.Msg
            Case WM_NCHITTEST
                m.Result = New IntPtr(HTCAPTION)
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub


    ''' <summary>
    ''' Screen position of the cursor at the last MouseDown or drag step; each move adds only the
    ''' distance from this point.
    ''' </summary>
    Private lastPoint As Point


    Private Sub Form_MouseDown( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseDown
        ' MousePosition is in screen coordinates, so the reference point is the same whichever
        ' control raised the event.
        lastPoint = MousePosition
    End Sub


    Private Sub Form_MouseMove( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            ' With lastPoint at (100,200) and the cursor at (110,195), the form moves 10 right and
            ' 5 up; lastPoint is then reset so the next move adds only the new distance.
            Me.Left += MousePosition.X - lastPoint.X
            Me.Top += MousePosition.Y - lastPoint.Y
            lastPoint = MousePosition
        End If
    End Sub

    Private Sub frmMem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only direct children present at load are hooked, so the card labels later created inside
        ' Panel1 do not drag the form.
        For Each ctrl As Control In Me.Controls
            AddHandler ctrl.MouseDown, AddressOf Form_MouseDown
            AddHandler ctrl.MouseMove, AddressOf Form_MouseMove
        Next
        ' The settings file is looked up next to the executable.
        Dim ini As New IniFile(System.AppDomain.CurrentDomain.BaseDirectory & "app.ini")


        Dim bgImage As String = ini.GetString("FlashCard", "backimage", "")


        ' An empty setting keeps the designer background, while a path that does not exist falls
        ' back to default\back_02.png under the base directory.
        If bgImage <> "" Then
            If System.IO.File.Exists(bgImage) Then
                Me.BackgroundImage = Drawing.Image.FromFile(bgImage)
            Else
                Me.BackgroundImage = Drawing.Image.FromFile(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "default", "back_02.png"))
            End If
        End If


        ' The trainer shares the dictionary and language objects and must be filled in before
        ' Init, which calls trn.Init.
        trn.oDict = oDict
        trn.ml = ml
        trn.Est_column = "est1"
        trn.FileName = oDict.filename


        trn.cnt_init = ini.GetString("TestKanji", "kanji_count", "6")
        trn.err_thr = ini.GetString("TestKanji", "error_thr", "25")
        trn.e_plus = ini.GetString("TestKanji", "est_right", "5")
        trn.e_minus = ini.GetString("TestKanji", "est_wrong", "6")
        trn.thr_est = ini.GetString("TestKanji", "study_thr", "20")
        ' tm is an Integer, so the interval string is converted implicitly and a non-numeric value
        ' fails at load.
        tm = ini.GetString("FlashCard", "interval", "5")


        ' cSec is the unit suffix shown after the interval, so tm 5 displays as "5" followed by
        ' cSec.
        cSec = ml.getElement("frmMem", "txt01", "0").text
        Label2.Text = tm.ToString + cSec
        ' The setting is a percentage: "80" gives an opacity of 0.8.
        Opacity = ini.GetString("FlashCard", "opacity", "80") / 100

        ' If trn.Init returns False, no card is shown and the timer is not started.
        Init()
        ToolTip1.SetToolTip(PictureBox1, ml.getElement("frmMem", "ttip1", "0").text)
        ToolTip1.SetToolTip(PictureBox2, ml.getElement("frmMem", "ttip2", "0").text)
        ToolTip1.SetToolTip(PictureBox3, ml.getElement("frmMem", "ttip3", "0").text)
        ToolTip1.SetToolTip(PictureBox4, ml.getElement("frmMem", "ttip4", "0").text)
        ToolTip1.SetToolTip(PictureBox5, ml.getElement("frmMem", "ttip5", "0").text)
        ToolTip1.SetToolTip(PictureBox6, ml.getElement("frmMem", "ttip6", "0").text)
    End Sub

    ''' <summary>
    ''' Breaks text into lines of at most LineLength characters, cutting at the last comma, space,
    ''' colon or semicolon in each window and dropping that character; e.g. "abc, defgh" with length
    ''' 6 cuts at index 4, giving "abc," and then "defgh".
    ''' </summary>
    Private Function GetWrappedText( _
    ByVal text As String, ByVal LineLength As Integer) As String


        ' VB strings have no escapes, so this removes the literal four characters
        ' backslash-r-backslash-n, not real line breaks.
        text = text.Replace("\r\n", "")


        Dim TextLength As Integer = text.Length
        Dim CurrentPosition As Integer = 0
        Dim SpaceCharacters() As Char = {","c, " "c, ":"c, ";"c}
        Dim sbRetVal As New Text.StringBuilder
        Dim iLastSpace As Integer

        ' Runs while at least LineLength characters remain; a window with no break character is
        ' cut hard at LineLength.
        While ((TextLength - CurrentPosition) / LineLength) >= 1
            iLastSpace = text.Substring(CurrentPosition, _
            LineLength).LastIndexOfAny(SpaceCharacters)
            If iLastSpace < 0 Then
                sbRetVal.AppendLine(text.Substring(CurrentPosition, LineLength))
                CurrentPosition += LineLength
            Else
                sbRetVal.AppendLine(text.Substring(CurrentPosition, iLastSpace))
                CurrentPosition += (iLastSpace + 1)
            End If
        End While

        ' The remainder, shorter than LineLength, is appended without a trailing line break.
        sbRetVal.Append(text.Substring(CurrentPosition))
        Return sbRetVal.ToString
    End Function

    Private Sub frmMem_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.SetStyle(ControlStyles.Opaque, True)
    End Sub


    ''' <summary>
    ''' The timer is stopped first so no tick rebuilds the card while the form closes.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Timer1.Stop()
        Me.Close()
    End Sub

    Public Sub Init()
        If trn.Init Then
            getNextCard()
            Timer1.Start()

        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        getNextCard()
    End Sub

    Public Sub getNextCard()
        ' Removes the previous card's labels, disposing them and their fonts, before building new
        ' ones.
        For i As Integer = Panel1.Controls.Count - 1 To 0 Step -1
            ' Iterating from the last index keeps the remaining indices valid as each disposed
            ' label leaves the collection; its font is taken before disposal.
            Dim oldFont As Drawing.Font = Panel1.Controls(i).Font
            Panel1.Controls(i).Dispose()
            oldFont.Dispose()
        Next
        Panel1.Controls.Clear()
        Dim KunRead_L As Label
        Dim OnRead_L As Label
        Dim Translation_L As Label
        Dim Kun_L As Label
        Dim On_L As Label
        Dim Transl_L As Label


        Dim tOffset As Integer = 5

        ' getWord updates cur_kanji, which every label below reads.
        trn.getWord()

        Me.Label1.Text = trn.cur_kanji.kanji
        ' The previous kanji font is disposed after replacement so each card does not leave a font
        ' behind.
        Dim lastFont As Drawing.Font = Label1.Font
        Label1.Font = New Drawing.Font(oDict.fontname, 48.0!, _
                                       Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, _
                                       CType(204, Byte))
        lastFont.Dispose()


        ' Labels are stacked top to bottom, each Top being the previous label's Top plus Height
        ' plus 5, so their creation order sets the layout.
        On_L = New Label
        On_L.Font = New Drawing.Font("Microsoft Sans Serif", 9.0!, _
                                     Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, _
                                     CType(204, Byte))

        On_L.Text = ml.tOn
        On_L.AutoSize = True
        On_L.Top = 1
        On_L.Left = tOffset

        Panel1.Controls.Add(On_L)

        OnRead_L = New Label
        OnRead_L.Font = New Drawing.Font(oDict.fontname, 13.0!, _
                                         Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, _
                                         CType(204, Byte))

        ' Readings wrap at 15 characters and the translation at 30.
        OnRead_L.Text = GetWrappedText(trn.cur_kanji.onread, 15)
        OnRead_L.AutoSize = True
        OnRead_L.Top = On_L.Top + On_L.Height + 5
        OnRead_L.Left = tOffset
        Panel1.Controls.Add(OnRead_L)

        Kun_L = New Label
        Kun_L.Font = New Drawing.Font("Microsoft Sans Serif", 9.0!, _
                                      Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, _
                                      CType(204, Byte))

        Kun_L.Text = ml.tKun
        Kun_L.AutoSize = True
        Kun_L.Top = OnRead_L.Top + OnRead_L.Height + 5
        Kun_L.Left = tOffset
        Panel1.Controls.Add(Kun_L)


        KunRead_L = New Label
        KunRead_L.Font = New Drawing.Font(oDict.fontname, 13.0!, _
                                          Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, _
                                          CType(204, Byte))

        KunRead_L.Text = GetWrappedText(trn.cur_kanji.kunread, 15)
        KunRead_L.AutoSize = True
        KunRead_L.Top = Kun_L.Top + Kun_L.Height + 5
        KunRead_L.Left = tOffset
        Panel1.Controls.Add(KunRead_L)


        Transl_L = New Label
        Transl_L.Font = New Drawing.Font("Microsoft Sans Serif", 9.0!, _
                                         Drawing.FontStyle.Bold, Drawing.GraphicsUnit.Point, _
                                         CType(204, Byte))

        Transl_L.Text = ml.tTransl
        Transl_L.AutoSize = True
        Transl_L.Top = KunRead_L.Top + KunRead_L.Height + 5
        Transl_L.Left = tOffset
        Panel1.Controls.Add(Transl_L)

        Translation_L = New Label
        Translation_L.Font = New Drawing.Font("Microsoft Sans Serif", 14.0!, _
                                              Drawing.FontStyle.Regular, Drawing.GraphicsUnit.Point, _
                                              CType(204, Byte))

        Translation_L.Text = GetWrappedText(trn.cur_kanji.translation, 30)
        Translation_L.AutoSize = True
        Translation_L.Top = Transl_L.Top + Transl_L.Height + 5
        Translation_L.Left = tOffset
        Panel1.Controls.Add(Translation_L)

        ' The interval is in seconds, so tm 5 gives 5000 ms; changes from PictureBox5 and
        ' PictureBox6 take effect only when the next card is built.
        Timer1.Interval = tm * 1000
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' play
        If trn.Init Then
            getNextCard()
            Timer1.Start()
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        'stop
        Timer1.Stop()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' next
        getNextCard()
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Keeps tm at 1 or more: at tm 1 the test 0 > 0 fails and the value stays.
        If tm - 1 > 0 Then
            tm = tm - 1
            Label2.Text = tm.ToString + cSec
        End If
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        ' No upper limit is applied.
        tm = tm + 1
        Label2.Text = tm.ToString + cSec
    End Sub

    ''' <summary>
    ''' Both must be set by the caller before the form loads.
    ''' </summary>
    Public ml As MLClass
    Public oDict As DictKanji
    ''' <summary>
    ''' tm is the number of seconds between cards; 5 is replaced by the ini value at load.
    ''' </summary>
    Dim trn As New trn_kanji, tm As Integer = 5, cSec As String = ""

End Class
