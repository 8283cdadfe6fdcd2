''' <summary>
''' Dialog for choosing dictionary sections. In "Use" mode it sets the default sections and the
''' filter. In "Add" or "Delete" mode it links or unlinks the words selected in the owner's grid.
''' </summary>
Public Class frmChsSect

    Public oDict As DictKanji '--Словарь приложения
    Private md As String '--Режим открытия формы (добавление/удаление)
    Public ml As MLClass '--Объект с номерами сообщений на разных языках


    ''' <summary>
    ''' ml must be assigned before this setter runs, because the caption is read from it. Any value
    ''' other than "Add" or "Delete" is treated as filter mode and shows chUseAllWord.
    ''' </summary>
    Public Property mode() As String '--Получение/задание режима в котором находится форма
        Get
            Return md
        End Get
        Set(ByVal value As String)
            Dim fn As String '--Имя фомы
            fn = Me.Name
            md = value
            Select Case md '--В зависимости от режим устанавливиаем языковым заголовки
                Case "Add"
                    Me.Text = ml.getElement(fn, "mes1", "0").text
                Case "Delete"
                    Me.Text = ml.getElement(fn, "mes2", "0").text
                Case Else
                    Me.Text = ml.getElement(fn, "mes3", "0").text
                    chUseAllWord.Visible = True
            End Select
        End Set
    End Property
    Public Sub LoadSect() '--Подгрузка списка разделов
        Dim i As Integer
        Dim dr As DataRow
        CheckedListBox1.Items.Clear() '--Очистка списка при необходимости
        ' List index i matches section row i, so SetItemChecked(i) marks that row's item. This
        ' holds only because the list is cleared and filled in table order.
        For i = 0 To oDict.ds.Tables("section").Rows.Count - 1 '--Чтение раделов
            '--Добавляем в список разделов
            CheckedListBox1.Items.Add(oDict.ds.Tables("section").Rows(i).Item("name"))
            ' Default sections are pre-checked only in "Use" mode, so md must be set before the
            ' form loads.
            If md = "Use" And oDict.ds.Tables("section").Rows(i).Item("default") = "1" Then '--Если форма открыта в режиме фильтра то устанавливаем правильные значения
                CheckedListBox1.SetItemChecked(i, True) '--Отмечаем активные разделы
            End If
        Next i
        ' The param table must hold a "filter" row found by primary key. "0" means the filter is
        ' off.
        dr = oDict.ds.Tables("param").Rows.Find("filter")
        If dr("val") = "0" Then
            chUseAllWord.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Returns the code of the first section whose name matches, or 0 when no name matches.
    ''' </summary>
    Public Function GetCodeSect(ByVal nm As String) As Integer
        Dim code As Integer
        code = 0
        For i = 0 To oDict.ds.Tables("section").Rows.Count - 1
            If oDict.ds.Tables("section").Rows(i).Item("name") = nm Then
                code = oDict.ds.Tables("section").Rows(i).Item("code")
                Exit For
            End If
        Next
        Return code
    End Function
    ''' <summary>
    ''' Codes 3 and 7 become "3,7" and then {"3","7"}. With nothing checked the result is {""},
    ''' never an empty array, so callers test code(0) = "".
    ''' </summary>
    Public Function GetCheckSect() As String()
        Dim res As String = ""
        For i = 0 To CheckedListBox1.CheckedItems.Count - 1
            res = res & GetCodeSect(CheckedListBox1.CheckedItems.Item(i)) & ","
        Next
        If res.Length > 0 Then
            res = res.Remove(res.Length - 1)
        End If
        Return Split(res, ",")
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim code As String() '--Массив с выбранными кодами разделов
        Dim mw As main '--Ссылка на основную форму
        Dim sw As String() '--Смысловой + разделы
        Dim drs As DataRow '--Удаляемая строка из таблицы связки слово-раздел
        Dim dq As DataRow '--Изменяемая строка из таблицы раздела (деффолтное значение)
        Dim dp As DataRow '--Изменяемая строка с параметром "Фильтр"
        Dim i As Integer
        Dim j As Integer
        '--Вариант для открытия формы в режиме "Установка деффолтных разделов"
        mw = CType(Owner, main)
        ' Two-element key of word code and section code, matching the composite primary key of
        ' word_sect.
        sw = New String(1) {}
        code = GetCheckSect() '--Список выбранных разделов
        If md = "Use" Then
            ' With no section chosen, or all words requested, only the filter is switched off and
            ' the default flags are left as they were.
            If code(0) = "" Or chUseAllWord.Checked Then
                dp = oDict.ds.Tables("param").Rows.Find("filter")
                dp("val") = "0" '--Отключаем фильтр для основного словаря (О - выключен, 1 - включен)
                mw.FilterSect() '--Обновляем справочник
            Else
                ' All flags are cleared first, so sections that are now unchecked stop being
                ' defaults. Codes with no matching row are skipped.
                For i = 0 To oDict.ds.Tables("section").Rows.Count - 1
                    oDict.ds.Tables("section").Rows(i).Item("default") = 0  '--Удаляем активные разделы
                Next i
                For i = 0 To UBound(code)
                    dq = oDict.ds.Tables("section").Rows.Find(code(i))
                    If Not dq Is Nothing Then
                        dq.Item("default") = 1 '--Производим установку активных разделов
                    End If
                Next i
                dp = oDict.ds.Tables("param").Rows.Find("filter")
                dp("val") = "1" '--Включаем фильтр для основного словаря
                mw.FilterSect() '--Обновляем справочник
            End If
            ' "Use" mode always saves, even when only the filter flag changed.
            oDict.TableToXml(oDict.filename) '--Сохраняем основной словарь (поскольку установки дефолтных разделов сохраняются только во время закрытия программы)
        Else
            ' With nothing checked, nothing changes and nothing is saved.
            If Not code(0) = "" Then '--Для открытия формы в режиме "Добавления/удаления разделов"
                For i = 0 To mw.dg.SelectedRows.Count - 1 '--Необходимо пройтись по всем выбранным пользователем элементам в основном справочнике
                    For j = 0 To UBound(code)
                        '--Создаем связку слово-раздел
                        sw(0) = mw.dg.SelectedRows(i).Cells("code1").Value
                        sw(1) = code(j)
                        drs = oDict.ds.Tables("word_sect").Rows.Find(sw)
                        ' A link is added only if it is absent and removed only if it exists, so
                        ' repeating an add never creates duplicates.
                        If drs Is Nothing Then
                            If mode = "Add" Then
                                dq = oDict.ds.Tables("word_sect").NewRow()
                                dq(0) = sw(0)
                                dq(1) = sw(1)
                                oDict.ds.Tables("word_sect").Rows.Add(dq)
                            End If
                        Else
                            If mode = "Delete" Then '--В случае если связка слова и раздела уже есть то, причем форма запущена в режиме удаления раздела
                                drs.Delete()
                            End If
                        End If
                    Next j
                Next i
                oDict.TableToXml(oDict.filename)
            End If
        End If
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close() '--Закрываем форму
    End Sub
    Public Sub SetLang()
        Dim i As Integer
        Dim nf As String
        nf = Me.Name
        ' Only top-level controls are translated. The toolbar buttons are not controls, so they
        ' are translated separately below.
        For i = 0 To Me.Controls.Count - 1
            ml.setLangContrl(nf, Me.Controls(i)) '--Устанавливаем сообщения для текстовых элементов формы
        Next
        ml.setLangMenuButton(nf, ts) '--Переводим кнопки панели
    End Sub

    Private Sub frmChsSect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetLang() '--Переводим форму
        LoadSect() '--Подгружаем список разделов

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCheck.Click
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUnCheck.Click
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim i As Integer
        Dim f As Boolean
        For i = 0 To CheckedListBox1.Items.Count - 1
            f = CheckedListBox1.GetItemChecked(i)
            If f Then
                CheckedListBox1.SetItemChecked(i, False)
            Else
                CheckedListBox1.SetItemChecked(i, True)
            End If
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chUseAllWord.CheckedChanged
        ' The section list is irrelevant while all words are used, so it is hidden in that case.
        If md = "Use" And chUseAllWord.Checked Then
            CheckedListBox1.Visible = False
        Else
            CheckedListBox1.Visible = True
        End If
    End Sub
End Class
