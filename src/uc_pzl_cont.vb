''' <summary>
''' Runs a matching puzzle over four uc_pzl_list columns for the kanji, ON, KUN and translation.
''' Each click in a column selects an item and calls Check, which acts only once every column has a
''' selection. Check colours each selection against the kanji's code, reports the result to trn and,
''' on success, hides the matched items; after a full round it saves and asks trn for a new list.
''' InitTrain must run first, with oDict and ml set, and ml must also be set before SetFont, because
''' SetFont loads the captions.
''' </summary>
Public Class uc_pzl_cont
    Public oDict As DictKanji
    Public flagOk As Boolean
    Public trn As trn_puzzle = New trn_puzzle
    ''' <summary>
    ''' Counts correct matches in the current list. Hidden items stay in the panel, so with 20 kanji
    ''' loaded the round ends on the 20th match.
    ''' </summary>
    Private cnt_answ As Integer
    Public fontname As String
    Public mess As String
    Public ml As MLClass
    Private Sub SetLang()
        pzlKanji.Caption = ml.getElement("uc_pzl_cont", "pzlKanji", "0").text
        pzlON.Caption = ml.getElement("uc_pzl_cont", "pzlON", "0").text
        pzlKUN.Caption = ml.getElement("uc_pzl_cont", "pzlKUN", "0").text
        pzlTransl.Caption = ml.getElement("uc_pzl_cont", "pzlTransl", "0").text
        mess = ml.getElement("uc_pzl_cont", "message", "0").text
    End Sub
    Public Sub SetFont(ByVal font As String)
        fontname = font
        pzlKanji.fontname = fontname
        ' Only the kanji column gets size 15; the ON and KUN items keep the list default of 12,
        ' and the translation column keeps its default font.
        pzlKanji.fontsize = 15
        pzlON.fontname = fontname
        pzlKUN.fontname = fontname
        SetLang()


    End Sub
    Public Sub clear()
        ' Setting answer to -1 also returns each previously selected item to the default colour,
        ' which removes the green or salmon verdict.
        pzlKanji.answer = -1
        pzlON.answer = -1
        pzlKUN.answer = -1
        pzlTransl.answer = -1
    End Sub
    Public Sub Check()
        Dim mfrm As main

        If pzlKanji.answer <> -1 And pzlON.answer <> -1 And pzlKUN.answer <> -1 And pzlTransl.answer <> -1 Then
            flagOk = True
            Dim itm As uc_pzl_item
            ' The selected kanji's Code is the reference, and each column's ShowAnswer sets flagOk
            ' to False if its own selection does not fit that code.
            itm = pzlKanji.FlowLayoutPanel1.Controls.Item(pzlKanji.answer)
            Dim code As Integer = itm.Code
            pzlKanji.ShowAnswer(code)
            pzlON.ShowAnswer(code)
            pzlKUN.ShowAnswer(code)
            pzlTransl.ShowAnswer(code)
            Me.Refresh()
            trn.setEstim(code, flagOk)
            If flagOk Then
                cnt_answ = cnt_answ + 1
                Threading.Thread.Sleep(500)
                pzlKanji.HideItem()
                pzlON.HideItem()
                pzlKUN.HideItem()
                pzlTransl.HideItem()
                clear()
                If cnt_answ = pzlKanji.FlowLayoutPanel1.Controls.Count Then
                    mfrm = Me.ParentForm()
                    ' Both branches save the estimates. Only when trn.thr_alarm is set can a false
                    ' trn.Init switch the form to WrdModePuzzle(1) instead of loading a new list.
                    If trn.thr_alarm Then
                        trn.SaveDictEst()
                        If trn.Init Then
                            trn.getList()
                            cnt_answ = 0
                            mfrm.WrdModePuzzle(0)
                        Else
                            mfrm.WrdModePuzzle(1)
                        End If
                    Else
                        trn.SaveDictEst()
                        trn.getList()
                        cnt_answ = 0
                        mfrm.WrdModePuzzle(0)
                    End If
                End If
            Else
                ' A wrong match stays on screen longer, then every selection is dropped and
                ' nothing is hidden.
                Threading.Thread.Sleep(1500)
                clear()
            End If
        End If
    End Sub
    Public Sub Hint()
        Dim itm As uc_pzl_item
        Dim code As Integer

        If pzlKanji.answer <> -1 Then

            itm = pzlKanji.FlowLayoutPanel1.Controls.Item(pzlKanji.answer)
            code = itm.Code
            ' Dropping the selections first leaves the hint highlights as the only active items,
            ' and the clear after the pause removes them again.
            Me.clear()
            pzlKanji.Hint(code)
            pzlON.Hint(code)
            pzlKUN.Hint(code)
            pzlTransl.Hint(code)
            Me.Refresh()
            Threading.Thread.Sleep(2000)

            clear()

        Else
            MsgBox(mess)
        End If

    End Sub
    
    Private Sub uc_pzl_cont_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Public Sub InitTrain()
        Dim mfrm As main
        Dim ini As IniFile
        mfrm = Me.ParentForm()
        ' Reads the Puzzle section of app.ini in the application folder. The third argument is
        ' used when a key is missing, and CInt throws on a non-numeric value.
        ini = New IniFile(System.AppDomain.CurrentDomain.BaseDirectory() & "app.ini")
        trn.oDict = oDict
        trn.cont = Me
        trn.cnt_init = CInt(ini.GetString("Puzzle", "kanji_count", "20"))
        trn.right_answ = CInt(ini.GetString("Puzzle", "est_right", "5"))
        trn.wrong_answ = CInt(ini.GetString("Puzzle", "est_wrong", "7"))
        trn.thr_est = CInt(ini.GetString("Puzzle", "study_thr", "15"))
        trn.ml = ml
        If trn.Init Then
            trn.getList()
            cnt_answ = 0
            mfrm.WrdModePuzzle(0)
        Else
            mfrm.WrdModePuzzle(1)
        End If
    End Sub
End Class
