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
    ''' The main window as the program starts it, with the dictionary file opened for training.
    ''' </summary>
    Public Function NewMain(ByVal dict As String) As main
        FixBaseDirectory()
        Dim f As New main
        f.Show()
        If dict <> "" Then f.InitTrain(dict)
        Return f
    End Function
End Module
