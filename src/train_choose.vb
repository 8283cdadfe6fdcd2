''' <summary>
''' Runs a five-choice quiz over a small, shuffled set of dictionary rows whose est5 score is empty
''' or at most thr_est. Init copies up to cnt_init such rows into its own table, getWord hands them
''' out in the dw order, and setArrWord builds the options from a second shuffle, dw2. Check scores
''' the answer against the word getWord last returned, so it must come after getWord and setArrWord.
''' When getWord runs out, SaveDictEst writes the scores back to oDict and to FileName, then the
''' same set is reshuffled or, if a score passed thr_est, a new set is selected.
''' </summary>
Public Class train_choose


    Public ml As MLClass
    Public arrWord(4) As stWord
    Public ds As DataSet
    Public dt As DataTable
    Public dw As New DataView
    Public dw2 As New DataView

    Public last_word As Integer = 0
    Public Answer As Integer = -1

    ''' <summary>
    ''' Points added for a right answer, points taken away for a wrong one, and the est5 score above
    ''' which a word counts as learned.
    ''' </summary>
    Public cnt_init As Integer = 5
    Public right_answ As Integer = 5
    Public wrong_answ As Integer = 6
    Public thr_est As Integer = 10

    Public alltime As Integer
    Public cnt As Integer
    Public thr_alarm As Boolean
    Public oDict As DictKanji
    Public Container As Object

    Public cur_word As Integer = 0
    Public cur_word2 As Integer = 0
    Public curWord As stWord
    Public curWord2 As stWord
    Public AllStress As Boolean = False
    Public FileName As String

    Private rnd As New Random
    Private rn(1) As Byte


    Public Structure stWord
        Dim kanji As String
        Dim onread As String
        Dim kunread As String
        Dim transl As String
    End Structure

    Public flagSave As Boolean = False

    Public Function Init()
        Dim dtClone As DataTable
        Dim i As Integer

        Dim pk(1) As DataColumn

        oDict.SetFilter()

        ds = New DataSet
        dtClone = oDict.ds.Tables(0).Clone
        ds.Tables.Add(dtClone)
        ' The rnd and rnd2 columns hold the random sort keys for the two views, so the question
        ' order and the option order are shuffled separately.
        ds.Tables(0).Columns.Add("rnd", GetType(Decimal))
        ds.Tables(0).Columns.Add("rnd2", GetType(Decimal))


        pk(0) = ds.Tables(0).Columns.Item("code")
        ds.Tables(0).PrimaryKey = pk


        Dim dr() As DataRow = oDict.filtDt.Select("est5 is null or est5<=" + thr_est.ToString)
        If dr.GetUpperBound(0) < 0 Then
            cnt = 0
            Return False
        End If
        ' This takes the smaller of cnt_init and the number of matches, in Select order: with 3
        ' matches (upper bound 2), 5 > 2 gives cnt = 3; with 9 matches, cnt = 5.
        If cnt_init > dr.GetUpperBound(0) Then
            cnt = dr.GetUpperBound(0) + 1
        Else
            cnt = cnt_init
        End If
        For i = 0 To cnt - 1
            ds.Tables(0).ImportRow(dr(i))
        Next
        Call RandSort()

        thr_alarm = False

        Return True
    End Function

    Public Sub RandSort()
        Dim i As Integer

        For i = 0 To ds.Tables(0).Rows.Count - 1
            ds.Tables(0).Rows(i).Item("rnd") = rnd.Next()
        Next

        dw.Table = ds.Tables(0)
        dw.Sort = "rnd"
        cur_word = 0
    End Sub

    Public Sub RandSort2()
        Dim i As Integer

        For i = 0 To ds.Tables(0).Rows.Count - 1
            ds.Tables(0).Rows(i).Item("rnd2") = rnd.Next()
        Next

        dw2.Table = ds.Tables(0)
        dw2.Sort = "rnd2"
        cur_word2 = 0
    End Sub


    ''' <summary>
    ''' When the set runs out, this saves and either reshuffles or rebuilds it, then calls itself
    ''' again; if Init finds no rows, it returns dashes instead.
    ''' </summary>
    Public Function getWord() As stWord
        If cnt <= 0 Then
            curWord.kanji = "-"
            curWord.onread = "-"
            curWord.kunread = "-"
            curWord.transl = "-"
            Return curWord
        End If

        If cur_word <= cnt - 1 Then

            curWord.kanji = dw(cur_word).Row.Item("kanji")
            curWord.onread = dw(cur_word).Row.Item("onread")
            curWord.kunread = dw(cur_word).Row.Item("kunread")
            curWord.transl = dw(cur_word).Row.Item("translation")

            ' The index is advanced after the read, so dw(cur_word - 1) in Check is the word just
            ' returned.
            cur_word = cur_word + 1

            Return curWord
        Else
            Call SaveDictEst()
            If thr_alarm Then
                If Init() = False Then
                    curWord.kanji = "-"
                    curWord.onread = "-"
                    curWord.kunread = "-"
                    curWord.transl = "-"
                    Return curWord
                End If
            Else
                Call RandSort()
            End If
            Return getWord()
        End If

    End Function

    ''' <summary>
    ''' Unlike getWord, this never wraps around: past the end of dw2 it returns dashes.
    ''' </summary>
    Public Function getWord2() As stWord
        If cnt <= 0 Then
            curWord2.kanji = "-"
            curWord2.onread = "-"
            curWord2.kunread = "-"
            curWord2.transl = "-"

        ElseIf cur_word2 <= cnt - 1 Then

            curWord2.kanji = dw2(cur_word2).Row.Item("kanji")
            curWord2.onread = dw2(cur_word2).Row.Item("onread")
            curWord2.kunread = dw2(cur_word2).Row.Item("kunread")
            curWord2.transl = dw2(cur_word2).Row.Item("translation")
            cur_word2 = cur_word2 + 1

        Else
            curWord2.kanji = "-"
            curWord2.onread = "-"
            curWord2.kunread = "-"
            curWord2.transl = "-"

        End If

        Return curWord2

    End Function

    Public Sub SaveDictEst()
        Dim dr As DataRow
        Dim i As Integer
        Dim code As Integer

        ' Each row is matched by code in both oDict tables, and only est5 is copied back.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            code = ds.Tables(0).Rows(i).Item("code")
            dr = oDict.ds.Tables(0).Rows.Find(code)
            dr.Item("est5") = ds.Tables(0).Rows(i).Item("est5")
            dr = oDict.filtDt.Rows.Find(code)
            dr.Item("est5") = ds.Tables(0).Rows(i).Item("est5")
        Next
        oDict.TableToXml(FileName)
        flagSave = True
    End Sub


    Public Sub setArrWord()
        Dim i As Integer
        Dim num As Integer
        Dim st As stWord

        Call RandSort2()

        Dim iR As New Random
        ' Answer records the slot that holds the correct word; the other slots get rows from the
        ' new dw2 order.
        num = iR.Next(0, 5)
        Answer = num

        For i = 0 To 4
            If i = num Then
                arrWord(i).onread = curWord.onread
                arrWord(i).kunread = curWord.kunread
                arrWord(i).kanji = curWord.kanji
                arrWord(i).transl = curWord.transl
            Else
                st = getWord2()
                ' The current word appears only once in dw2, so at most one draw is skipped; four
                ' distractors therefore need at most five draws. If cnt is below 5, the extra
                ' slots get dashes.
                If st.onread = curWord.onread And st.kunread = curWord.kunread And st.kanji = curWord.kanji And st.transl = curWord.transl Then
                    st = getWord2()
                End If

                arrWord(i).onread = st.onread
                arrWord(i).kunread = st.kunread
                arrWord(i).kanji = st.kanji
                arrWord(i).transl = st.transl

            End If
        Next


    End Sub

    Public Function Check(ByVal num As Integer) As Boolean

        Dim dr As DataRow
        Dim code As Integer
        Dim answer As Boolean = False

        dr = dw(cur_word - 1).Row
        code = dr.Item("code")
        Dim oRow As DataRow
        oRow = ds.Tables(0).Rows.Find(code)


        ' The choice is right when all four fields match curWord, so another row with identical
        ' fields would also count as right.
        If arrWord(num).onread = curWord.onread And arrWord(num).kunread = curWord.kunread And arrWord(num).kanji = curWord.kanji And arrWord(num).transl = curWord.transl Then
            oRow.Item("est5") = NullToZero(oRow.Item("est5")) + right_answ
            answer = True
        Else
            oRow.Item("est5") = NullToZero(oRow.Item("est5")) - wrong_answ

        End If

        ' Example: est5 starts empty, and three right answers give 5, 10 and then 15. 15 is above
        ' 10, so the next wrap of getWord runs Init again, and Init leaves this word out.
        If oRow.Item("est5") > thr_est Then
            thr_alarm = True
        End If

        Return answer
    End Function
    Public Function NullToZero(ByVal strIn As Object) As Integer

        ' An empty database value counts as a score of 0; any other value is converted to Integer
        ' on return.
        If strIn Is DBNull.Value Then
            Return 0
        Else
            Return strIn
        End If

    End Function
End Class
