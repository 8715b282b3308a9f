''' <summary>
''' The start: reads the saved registration, loads the area codes that Settings\autoload.cfg
''' lists, then runs the main window.
''' </summary>
Module main
    Public registered As Boolean

    Sub Main()
        checkRegistration()
        autoloadAreaCodes()
        Application.Run(New mainWindow)
    End Sub

    ''' <summary>
    ''' Checks the registration RegForm saved; with no saved code, registered stays False.
    ''' </summary>
    Public Sub checkRegistration()
        Dim code As String = GetSetting(Application.ProductName, "Reg", "Code", "")
        registered = code <> "" AndAlso New RegisterClass(GetSetting(Application.ProductName, "Reg", "User Fname", ""), _
            GetSetting(Application.ProductName, "Reg", "User Lname", ""), _
            GetSetting(Application.ProductName, "Reg", "Company Name", ""), "7180", code).check()
    End Sub

    ''' <summary>
    ''' Loads each list that autoload.cfg names, a pool line each: area code, date, full path.
    ''' </summary>
    Public Sub autoloadAreaCodes()
        Dim cfg As String = Application.StartupPath & "\Settings\autoload.cfg"
        Dim fields() As String

        If Not IO.File.Exists(cfg) Then Exit Sub
        For Each line As String In IO.File.ReadAllLines(cfg)
            fields = Split(line, " ", 3)
            If UBound(fields) = 2 Then
                phonenumbers.FileName = fields(2)
                If phonenumbers.load() = 1 Then
                    loadedAC(numberOfLoadedAC) = fields(0)
                    numberOfLoadedAC = numberOfLoadedAC + 1
                End If
            End If
        Next
    End Sub
End Module
