' The program keeps its area codes, wizard choices and registration in modules, so no two tests run at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the program's data folders under Application.StartupPath, fresh area
''' codes, and a way past the program's message boxes.
''' </summary>
Module TestHelpers
    Public ReadOnly PoolFile As String = Path.Combine(Application.StartupPath, "Phone Numbers", "areacodepool.txt")
    Public ReadOnly AutoloadFile As String = Path.Combine(Application.StartupPath, "Settings", "autoload.cfg")

    ''' <summary>
    ''' Empties the pool and autoload.cfg, unloads every area code and gives back a new folder
    ''' for list files.
    ''' </summary>
    Public Function FreshAreaCodes() As String
        For Each file As String In {PoolFile, AutoloadFile}
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            IO.File.WriteAllText(file, "")
        Next
        phonenumbers = New loadNumbers
        areaCodesTracker.Clear()
        Array.Clear(loadedAC, 0, loadedAC.Length)
        numberOfLoadedAC = 0
        ' A space in the folder's name, as pool lines split on spaces.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "lists " & Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Removes the list folder and the data folders that FreshAreaCodes made.
    ''' </summary>
    Public Sub CleanUp(ByVal folder As String)
        For Each dataFolder As String In {folder, Path.GetDirectoryName(PoolFile), Path.GetDirectoryName(AutoloadFile)}
            Directory.Delete(dataFolder, True)
        Next
    End Sub

    ''' <summary>
    ''' Writes a registry list file, a line "ac,number" each.
    ''' </summary>
    Public Function WriteList(ByVal folder As String, ByVal name As String, ByVal ParamArray numbers() As String) As String
        Dim file As String = Path.Combine(folder, name)
        IO.File.WriteAllLines(file, numbers.Select(Function(n) name.Substring(0, 3) & "," & n).ToArray())
        Return file
    End Function

    ''' <summary>
    ''' Runs action, answering each message box and file dialog it opens with its default button
    ''' (OK, Yes or Open); returns their captions.
    ''' </summary>
    Public Function Dismissing(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" OrElse f.GetType().Name = "DialogForm").ToList()
                                       captions.Add(box.Text)
                                       box.AcceptButton.PerformClick()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return captions
    End Function

    ''' <summary>
    ''' The newest open form of type T, as one screen opens the next.
    ''' </summary>
    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function
End Module
