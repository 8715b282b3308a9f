' Manages a pool of area-code files listed in Phone Numbers\areacodepool.txt under the application
' folder, lets the user choose which codes are loaded, and can save that choice for start-up. Each
' pool line holds an area code, a month\day\year date and the source file's full path, separated
' by spaces. List entries show the code and the date, and their first three characters are read
' back as the code. The form shares loadedAC, numberOfLoadedAC, areaCodesTracker and phonenumbers
' with the rest of the program. Load marks codes already in loadedAC as loaded, the single and all
' removes update loadedAC and phonenumbers at once, and OK copies the loaded list into loadedAC
' and loads the files. Each pool edit writes a temp file, deletes the pool and renames the temp
' file in its place.
Imports System.IO

Public Class addremoveAreaCodes
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Fills the available list and areaCodesTracker from the pool file, then moves the entries
    ''' whose codes are in loadedAC to the loaded list.
    ''' </summary>
    Private Sub addremoveAreaCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim areacodepool As String = "areacodepool.txt"
        Dim APath As String = Application.StartupPath & "\Phone Numbers\"
        Dim num As Integer
        Dim acDate As String
        Dim outputline As String

        Try
            ' If the file cannot be opened, the Catch below creates an empty pool file, so later
            ' pool rewrites have a file to read.
            Dim Sr As New StreamReader(APath & areacodepool)
            Dim poolLine As String
            Dim areacode As String
            Dim fields() As String

readline:
            poolLine = Sr.ReadLine
            ' VB compares Nothing with a string as an empty string, so a blank line ends the read
            ' just as the end of the file does.
            If poolLine = Nothing Then
                GoTo finished
            Else
                fields = Split(poolLine, " ")
                ' Lines with fewer than two space-separated fields are skipped, so they reach
                ' neither the list nor the tracker.
                If UBound(fields) >= 1 Then
                    areacode = fields(0)
                    acDate = fields(1)
                    lstavailableareacodes.Items.Add(areacode + "     " + acDate)
                    areaCodesTracker.Add(areacode)
                End If
            End If

            ' areacode keeps the last area code read; if the first line has fewer than two fields,
            ' it is Nothing and reading stops.
            If areacode <> Nothing Then
                GoTo readline
            End If
finished:
            Sr.Close()
        Catch ex As Exception

            MessageBox.Show("areacodepool.txt was not found.  Creating new file", "Creating New File", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Try
                Dim objWriter As New StreamWriter(APath & areacodepool)
                objWriter.Close()
            Catch exr As Exception
                MessageBox.Show(exr.Message, exr.Source)
            End Try
        End Try

        ' For each loaded code, moves the first available entry that starts with it. Exit For is
        ' needed because RemoveAt shortens the list while the inner loop's bound stays fixed.
        For num = 0 To numberOfLoadedAC - 1
            For compare = 0 To lstavailableareacodes.Items.Count - 1
                outputline = lstavailableareacodes.Items.Item(compare)
                If outputline.Substring(0, 3) = loadedAC(num) Then 'compares the first 3 numbers of outputline(atype String)with the loadedAC array
                    lstavailableareacodes.Items.RemoveAt(compare)
                    lstLoadedNumbers.Items.Add(outputline)
                    Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Registers a file chosen by the user. The code and date come from its name, the pool is
    ''' appended and re-sorted, and an existing entry for the same code can be replaced.
    ''' </summary>
    Private Sub addToPool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addToPool.Click
        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim filename As String = OpenFileDialog1.FileName
        ' Rebuilding the folder from every part except the last leaves shortname as the text after
        ' the last separator. For example, C:\Data\212_5_3_2004 gives 212_5_3_2004.
        Dim pathParts() As String = Split(filename, Path.DirectorySeparatorChar)
        Dim folderPath As String
        Dim shortname As String
        Dim j As Integer

        ' A name with no separator gives a single part and is refused.
        If UBound(pathParts) >= 1 Then
            For j = 0 To UBound(pathParts) - 1
                folderPath = folderPath & pathParts(j) & "\"
            Next
            shortname = filename.Substring(folderPath.Length)
        Else
            MessageBox.Show("Error adding file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim AC, acMonth, acDay, acYear As String
        Dim nameParts() As String
        nameParts = Split(shortname, "_")
        ' The name needs at least four underscore parts, and the day and month parts must be
        ' numeric. For example, 212_5_3_2004 gives code 212, day 5, month 3 and year 2004. The
        ' year is taken as it stands, with no padding.
        If UBound(nameParts) >= 3 AndAlso IsNumeric(nameParts(1)) AndAlso IsNumeric(nameParts(2)) Then
            AC = nameParts(0)
            acMonth = nameParts(2)
            acDay = nameParts(1)
            acYear = nameParts(3)
        Else
            MessageBox.Show("The selected file does not conform the Federal Government naming schema of Area Code_Day_Month_Year.  Please view help file.", _
                            "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'if numbers aren't double digits, add a zero before
        If acMonth < 10 Then
            ' The month and day comparisons convert the strings to numbers: "5" becomes "05", "12"
            ' is unchanged; a name whose day or month is not a number was refused above.
            acMonth = "0" + acMonth
        End If
        If acDay < 10 Then
            acDay = "0" + acDay
        End If

        'check to see if AC already in array
        Dim trackerIndex As Integer = areaCodesTracker.IndexOf(AC)

        ' A code already in the tracker is replaced only if the user answers Yes. Otherwise
        ' nothing is changed.
        If trackerIndex >= 0 Then
            If MessageBox.Show(AC + " is already on the list.  Replace with new entry?", "Confirmation", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
            'delete/rewrite the AC info with the new one
            Try
                ' Copies every pool line whose first field is not AC into temp, then deletes the
                ' pool and renames temp to the pool name.
                Dim Sr As New StreamReader(Application.StartupPath & "\Phone Numbers\areacodepool.txt")
                Dim Sw As New StreamWriter(Application.StartupPath & "\Phone Numbers\temp")
                Dim poolLine As String
readfile:
                poolLine = Sr.ReadLine
                If poolLine = Nothing Then
                    GoTo finishedreading
                Else
                    nameParts = Split(poolLine, " ")
                    If Not nameParts(0) = AC Then
                        Sw.WriteLine(poolLine)
                    End If
                End If
finishedreading:
                If poolLine <> Nothing Then
                    GoTo readfile
                End If

                Sr.Close()
                Sw.Close()
                Kill(Application.StartupPath & "\Phone Numbers\areacodepool.txt")
                Rename(Application.StartupPath & "\Phone Numbers\temp", Application.StartupPath & "\Phone Numbers\areacodepool.txt")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            'the replaced entry leaves the lists and the tracker, and is unloaded first if it was loaded
            Dim oldEntry As Integer = lstLoadedNumbers.FindString(AC)
            If oldEntry >= 0 Then
                lstLoadedNumbers.SelectedIndex = oldEntry
                ' With the old entry selected, btnRemove_Click takes the code out of loadedAC and
                ' hands it to phonenumbers.removeAreaCode, then moves the entry back to the
                ' available list. The available list is therefore searched only after this call,
                ' so the moved entry is found and removed as well.
                btnRemove_Click(sender, e)
            End If
            oldEntry = lstavailableareacodes.FindString(AC)
            If oldEntry >= 0 Then lstavailableareacodes.Items.RemoveAt(oldEntry)
            areaCodesTracker.RemoveAt(trackerIndex)
        End If

        'write the new info to the file, save to list tracker, and update list box
        lstavailableareacodes.Items.Add(AC + "     " + acMonth + "\" + acDay + "\" + acYear)
        Try
            Dim poolPath As String = Application.StartupPath & "\Phone Numbers\areacodepool.txt"
            ' Opens the pool in append mode. The new line is "AC MM\DD\YYYY path", which the sort
            ' below moves into place.
            Dim Sw As StreamWriter = New StreamWriter(poolPath, True)
            Sw.WriteLine(AC + " " + acMonth + "\" + acDay + "\" + acYear + " " + filename)
            areaCodesTracker.Add(AC)
            Sw.Close()

            'sort the areacodepool
            Dim Sr2 As New StreamReader(poolPath)
            Dim sortList As New ArrayList
            Dim i As Integer = 0
            ' This temp file is in the application folder itself, not in Phone Numbers.
            Dim newSw As New StreamWriter(Application.StartupPath & "\temp")

            Dim poolLine As String
readerfile:
            poolLine = Sr2.ReadLine
            If poolLine = Nothing Then
                GoTo finishedrf
            Else
                sortList.Add(poolLine)
                i = i + 1
            End If

finishedrf:
            If poolLine <> Nothing Then GoTo readerfile

            ' i counts the lines read. The rewrite runs only when at least one line was read,
            ' which the append above normally guarantees.
            If i > 0 Then
                ' ArrayList.Sort compares whole lines as strings, and each line starts with its
                ' code, so the pool ends up ordered by code. For example, "415 ..." comes before
                ' "510 ...".
                sortList.Sort()
                For j = 0 To i - 1
                    newSw.WriteLine(sortList.Item(j))
                Next
                newSw.Close()
                Sr2.Close()

                Kill(poolPath)
                Rename(Application.StartupPath & "\temp", poolPath)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, ex.Source, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected available entry from the list, from the pool file and from
    ''' areaCodesTracker. Loaded entries are not touched.
    ''' </summary>
    Private Sub btnRemoveAreaCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAreaCode.Click
        If lstavailableareacodes.SelectedIndex < 0 Then
            Exit Sub
        Else
            Try
                Dim Sr As New StreamReader(Application.StartupPath & "\Phone Numbers\areacodepool.txt")
                Dim Sw As New StreamWriter(Application.StartupPath & "\Phone Numbers\temp")
                Dim poolLine As String
                Dim areacode As String = lstavailableareacodes.Items.Item(lstavailableareacodes.SelectedIndex)
                ' Entries are stored as the code followed by spaces and the date, so the first
                ' three characters are the code.
                areacode = areacode.Substring(0, 3)
                lstavailableareacodes.Items.RemoveAt(lstavailableareacodes.SelectedIndex)

readfile:
                poolLine = Sr.ReadLine
                If poolLine = Nothing Then
                    GoTo finishedreading
                Else
                    Dim fields() As String = Split(poolLine, " ")
                    If fields(0) <> areacode Then
                        Sw.WriteLine(poolLine)
                    End If
                End If
finishedreading:
                If poolLine <> Nothing Then
                    GoTo readfile
                End If

                Sr.Close()
                Sw.Close()
                Kill(Application.StartupPath & "\Phone Numbers\areacodepool.txt")
                Rename(Application.StartupPath & "\Phone Numbers\temp", Application.StartupPath & "\Phone Numbers\areacodepool.txt")
                areaCodesTracker.Remove(areacode)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Moves only the list entry. loadedAC is updated when OK is pressed.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If lstavailableareacodes.SelectedIndex >= 0 Then
            lstLoadedNumbers.Items.Add(lstavailableareacodes.Items.Item(lstavailableareacodes.SelectedIndex))
            lstavailableareacodes.Items.RemoveAt(lstavailableareacodes.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Unloads the selected entry: its code leaves loadedAC, phonenumbers.removeAreaCode receives
    ''' it, and the entry returns to the available list.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstLoadedNumbers.SelectedIndex >= 0 Then
            Dim ac As String = lstLoadedNumbers.Items.Item(lstLoadedNumbers.SelectedIndex)
            ' For example, "212     03\05\2004" gives 212.
            Dim acNumber As Integer = CInt(ac.Substring(0, 3))
            Dim j As Integer = 0
            ' Linear search over loadedAC(0) to loadedAC(999); if the code is absent, j ends at
            ' 1000, the shift below runs zero times and the count stays.
            Do
                If loadedAC(j) = acNumber Then
                    Exit Do
                End If
                j = j + 1
            Loop Until j > 999

            ' Shifting every later slot down one place closes the gap at j, so the loaded codes
            ' stay packed from slot 0.
            For i = j To 998
                loadedAC(i) = loadedAC(i + 1)
            Next
            ' The count drops only when the code was found among the counted slots.
            If j < numberOfLoadedAC Then
                numberOfLoadedAC = numberOfLoadedAC - 1
            End If

            phonenumbers.removeAreaCode(acNumber)
            lstavailableareacodes.Items.Add(lstLoadedNumbers.Items.Item(lstLoadedNumbers.SelectedIndex))
            lstLoadedNumbers.Items.RemoveAt(lstLoadedNumbers.SelectedIndex)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Commits the loaded list. New codes are appended to loadedAC, codes that phonenumbers does
    ''' not yet hold are loaded from their pool files, failures are dropped, and autoload.cfg is
    ''' written if start-up loading is checked.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'update loadedAC()
        Dim installedAlready As Boolean
        Dim entry(1) As String
        For compare = 0 To lstLoadedNumbers.Items.Count - 1
            entry(0) = lstLoadedNumbers.Items.Item(compare)
            If entry(0) <> Nothing Then
                ' Split replaces the two-slot array, so entry(0) becomes the code text before the
                ' first space.
                entry = Split(entry(0), " ")
                For i = 0 To numberOfLoadedAC
                    If loadedAC(i) = entry(0) Then
                        installedAlready = True
                    End If
                Next

                ' A code is appended only when no slot matched it, so pressing OK twice adds no
                ' duplicates.
                If Not installedAlready Then
                    loadedAC(numberOfLoadedAC) = entry(0)
                    numberOfLoadedAC = numberOfLoadedAC + 1
                End If
            End If
            ' The flag is reset for each entry because it is declared outside the loop.
            installedAlready = False
        Next

        'delete unloaded numbers
        Try
            Dim filelocation As String = Application.StartupPath + "\Phone Numbers\" + "areacodepool.txt"
            Dim areacode As String
            Dim Sr As New StreamReader(filelocation)
            Dim loadedACArray(999) As Boolean
            Dim failedIndexes(999) As Integer
            Dim loadFailed As Boolean
            Dim k As Integer
            Dim poolLine As String
            Dim fields() As String

            ' loadedACArray is indexed by code number and filled by
            ' phonenumbers.getloadedAreaCodes. Only codes marked False are loaded below.
            phonenumbers.getloadedAreaCodes(loadedACArray)

            For i = 0 To numberOfLoadedAC - 1
                ' The reader only moves forward, so a code is found only if its pool line comes
                ' after the line matched for the previous code. The sorted pool and the code order
                ' in loadedAC keep these in step.
                If Not loadedACArray(loadedAC(i)) Then
                    Do
                        poolLine = Sr.ReadLine
                        If poolLine = Nothing Then
                            GoTo finished
                        Else
                            fields = Split(poolLine, " ")
                            areacode = fields(0)
                        End If
finished:
                    Loop Until areacode = loadedAC(i) Or poolLine = Nothing

                    ' The path may contain spaces, so the third and later fields are joined again.
                    ' For example, "212 03\05\2004 C:\My Files\x" gives fields(2) = "C:\My
                    ' Files\x".
                    If UBound(fields) > 2 Then 'combine into folder:filename string
                        For fieldIndex = 3 To UBound(fields)
                            fields(2) = fields(2) & " " & fields(fieldIndex)
                        Next
                    End If

                    phonenumbers.FileName = fields(2)

                    ' A return of 0 from phonenumbers.load counts as a failure, and the slot index
                    ' is recorded so the code can be dropped afterwards.
                    If phonenumbers.load() = 0 Then
                        loadFailed = True
                        failedIndexes(k) = i : k = k + 1
                    End If
                End If
                ' Progress is i out of the count. For example, i = 1 of 4 shows 25. DoEvents lets
                ' the form repaint during long loads.
                ProgressBar1.Value = CInt((i / numberOfLoadedAC) * 100)
                Application.DoEvents()
            Next
            Sr.Close()
            If loadFailed Then
                ' For example, failed indexes 1 and 3 are removed at slots 1 and then 2.
                For i = 0 To k - 1
                    ' Each earlier removal moved the later codes down one place.
                    For j = failedIndexes(i) - i To numberOfLoadedAC - 1
                        loadedAC(j) = loadedAC(j + 1)
                    Next
                    numberOfLoadedAC = numberOfLoadedAC - 1
                Next
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName)
        End Try

        'Start Up loading
        If startupload.Checked Then
            Dim f As FileInfo
            Dim autoloadLines As ArrayList
            Dim Sr As StreamReader
            Dim loadedCode As String
            Dim poolLine As String
            Dim fileSw As StreamWriter

            Try
                ' autoload.cfg is deleted and created again, so it ends up holding only the lines
                ' for the codes loaded now.
                f = New FileInfo(Application.StartupPath & "\Settings\autoload.cfg")
                autoloadLines = New ArrayList
                Sr = New StreamReader(Application.StartupPath & "\Phone Numbers\areacodepool.txt")

                If f.Exists Then
                    f.Delete()
                End If
                fileSw = f.CreateText
                For index = 0 To lstLoadedNumbers.Items.Count - 1
                    loadedCode = lstLoadedNumbers.Items.Item(index)
                    loadedCode = loadedCode.Substring(0, 3)
                    ' For each loaded entry, reads forward through the pool to its line. The
                    ' reader is not rewound, so the pool order matters here too.
                    Do
                        poolLine = Sr.ReadLine
                        If poolLine.Substring(0, 3) = loadedCode Then
                            autoloadLines.Add(poolLine)
                            Exit Do
                        End If
                    Loop Until poolLine = Nothing

                Next
                Sr.Close()
                ' Sorting puts the saved lines in code order, as in the pool.
                autoloadLines.Sort()
                For index = 0 To autoloadLines.Count - 1
                    fileSw.WriteLine(autoloadLines.Item(index))
                Next
                fileSw.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, Application.ProductName)
            Finally
                If Sr IsNot Nothing Then Sr.Close()
                If fileSw IsNot Nothing Then fileSw.Close()
            End Try
        End If


        Me.Close()
    End Sub

    ''' <summary>
    ''' The For bound is taken once, so the loop runs once per original entry and always moves the
    ''' current first item.
    ''' </summary>
    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click
        For i = 0 To lstavailableareacodes.Items.Count - 1
            lstLoadedNumbers.Items.Add(lstavailableareacodes.Items.Item(0))
            lstavailableareacodes.Items.RemoveAt(0)
        Next
    End Sub

    ''' <summary>
    ''' Unloads every loaded entry in turn, in the same way as btnRemove_Click, always taking item 0
    ''' while the list shrinks.
    ''' </summary>
    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        Dim ac As String
        Dim acNumber As Integer

        For i = 0 To lstLoadedNumbers.Items.Count - 1
            ac = lstLoadedNumbers.Items.Item(0)
            acNumber = CInt(ac.Substring(0, 3))

            Dim j As Integer = 0
            Do
                If loadedAC(j) = acNumber Then
                    Exit Do
                End If
                j = j + 1
            Loop Until j > 999

            For k = j To 998
                loadedAC(k) = loadedAC(k + 1)
            Next
            If j < numberOfLoadedAC Then
                numberOfLoadedAC = numberOfLoadedAC - 1
            End If

            phonenumbers.removeAreaCode(acNumber) 'remove from pool
            lstavailableareacodes.Items.Add(lstLoadedNumbers.Items.Item(0))
            lstLoadedNumbers.Items.RemoveAt(0)
        Next

    End Sub
End Class
