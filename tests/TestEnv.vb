<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared setup. The test AppDomain's base directory lacks the trailing separator that an exe's
''' has and that the program's "BaseDirectory + file" paths expect, so it is added here (Mono).
''' </summary>
Public Module TestEnv
    Public Sub FixBaseDirectory()
        Dim p = GetType(AppDomain).GetProperty("SetupInformationNoCopy", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim st As AppDomainSetup = p.GetValue(AppDomain.CurrentDomain)
        If Not st.ApplicationBase.EndsWith("/") Then st.ApplicationBase &= "/"
    End Sub

    ''' <summary>
    ''' A temporary copy of a file of tests/data.
    ''' </summary>
    Public Function TempCopy(ByVal name As String) As String
        Dim f As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & Path.GetExtension(name))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name), f)
        Return f
    End Function

    ''' <summary>
    ''' A temporary copy of the sample dictionary with another codedb, so the program refuses it.
    ''' </summary>
    Public Function NotADictionary() As String
        Dim f As String = TempCopy("sample.mkt")
        File.WriteAllText(f, File.ReadAllText(f).Replace("MLKanjiTrainer.dict", "other"))
        Return f
    End Function

    ''' <summary>
    ''' The main window as the program starts it, with the dictionary file opened for training.
    ''' </summary>
    Public Function NewMain(ByVal dict As String) As main
        FixBaseDirectory()
        ' Each test starts as a first start does, without reopening an earlier test's dictionary.
        Dim ini As New IniFile(AppDomain.CurrentDomain.BaseDirectory & "app.ini")
        ini.WriteString("Common", "lastdict", "")
        Dim f As New main
        f.Show()
        If dict <> "" Then f.InitTrain(dict)
        Return f
    End Function

    ''' <summary>
    ''' Runs act on the first open form of type T as soon as it shows, so a test can answer a modal
    ''' dialog that the program opens with ShowDialog.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        OnForm(Function(frm) TypeOf frm Is T, Sub(frm) act(CType(frm, T)))
    End Sub

    ''' <summary>
    ''' The same for the first open form that match takes, such as Mono's own dialog forms, whose
    ''' types a test cannot name.
    ''' </summary>
    Public Sub OnForm(ByVal match As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each frm As Form In Application.OpenForms
                                    If match(frm) AndAlso frm.Visible Then
                                        tm.Stop()
                                        act(frm)
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>
    ''' Answers the next file dialog with a path, as a user types it and presses Open.
    ''' </summary>
    Public Sub OnFileDialog(ByVal file As String)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        OnForm(Function(frm) frm.GetType().Name = "DialogForm",
               Sub(frm)
                   Dim dlg As FileDialog = frm.GetType().GetField("owner", flags).GetValue(frm)
                   CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox).Text = file
                   CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' A click on a control that has no PerformClick, such as a PictureBox.
    ''' </summary>
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub
End Module
