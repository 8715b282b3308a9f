''' <summary>
''' The area code rules, loading a list file, the Add/Remove Area Codes screen and loading at
''' start.
''' </summary>
Public Class AreaCodeTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance starts with an empty pool and autoload.cfg, no area codes loaded and its
    ''' own list folder, and Dispose deletes them again.
    ''' </summary>
    Private ReadOnly folder As String = FreshAreaCodes()

    Public Sub Dispose() Implements IDisposable.Dispose
        CleanUp(folder)
    End Sub

    <Fact>
    Public Sub NumberRules()
        Dim ops As New NumberOperations
        ' A second add of an existing code is refused and keeps the first date, and a two-digit
        ' code is refused.
        Assert.Equal(1S, ops.addAreaCode(212, New Date(2026, 5, 7)))
        Assert.Equal(0S, ops.addAreaCode(212, New Date(2026, 6, 1)))
        Assert.Equal(0S, ops.addAreaCode(21, New Date(2026, 5, 7)))
        ' A six-digit number is refused, and numbers added out of order, such as 5550050 after
        ' 5550200, are still found.
        Assert.Equal(0S, ops.addPhoneNumber(212, 555010))
        Assert.Equal(1S, ops.addPhoneNumber(212, 5550100))
        Assert.Equal(1S, ops.addPhoneNumber(212, 5550200))
        Assert.Equal(1S, ops.addPhoneNumber(212, 5550050))

        Assert.Equal(1S, ops.checkNumber(212, 5550100))
        Assert.Equal(1S, ops.checkNumber(212, 5550050))
        ' checkNumber gives 1 for a listed number, 0 for an unlisted one under a loaded code, and
        ' 2 for an unknown code or a malformed number.
        Assert.Equal(0S, ops.checkNumber(212, 5550199))
        Assert.Equal(2S, ops.checkNumber(310, 5550100))
        Assert.Equal(2S, ops.checkNumber(212, 555010))
        ' The first date stays, as the second add was refused.
        Assert.Equal(25L, CLng(ops.checkExpiration(New Date(2026, 6, 1), 212)))

        Assert.Equal(1S, ops.removePhoneNumber(212, 5550100))
        Assert.Equal(0S, ops.checkNumber(212, 5550100))
        Assert.Equal(1S, ops.checkNumber(212, 5550200))
        ' Once the code is removed its numbers are unknown (2), and removing it again returns 0.
        Assert.Equal(1S, ops.removeAreaCode(212))
        Assert.Equal(2S, ops.checkNumber(212, 5550200))
        Assert.Equal(0S, ops.removeAreaCode(212))
    End Sub

    <Fact>
    Public Sub LoadTakesCodeAndDateFromTheNameAndSortsTheNumbers()
        ' The name 212_07_05_2026 gives code 212 and the date 7 May 2026, as day, month and year;
        ' the numbers are written out of order.
        Dim numbers As New loadNumbers With {.FileName = WriteList(folder, "212_07_05_2026.txt", "5550300", "5550100", "5550200")}
        Assert.Equal(1S, numbers.load())
        For Each number As Long In {5550100, 5550200, 5550300}
            Assert.Equal(1S, numbers.checkNumber(212, number))
        Next
        ' On the list's own date the expiration count is 0.
        Assert.Equal(0L, CLng(numbers.checkExpiration(New Date(2026, 5, 7), 212)))

        ' A name that does not split into four parts on underscores is refused, and so is a
        ' missing file, which leaves its code unknown.
        numbers.FileName = WriteList(folder, "213-list.txt", "5550100")
        Assert.Equal(0S, numbers.load())
        numbers.FileName = Path.Combine(folder, "214_07_05_2026.txt")
        Assert.Equal(0S, numbers.load())
        Assert.Equal(2S, numbers.checkNumber(214, 5550100))
    End Sub

    <Fact>
    Public Sub ScreenLoadsUnloadsAndRemovesPoolCodes()
        ' A pool line is the code, the date and the path, joined by spaces; the folder's name has
        ' a space, so the path has to stay whole as the last field.
        Dim poolLine As String = "212 05\07\2026 " & WriteList(folder, "212_07_05_2026.txt", "5550100")
        IO.File.WriteAllLines(PoolFile, {poolLine})

        Using screen As New addremoveAreaCodes
            screen.Show()
            screen.lstavailableareacodes.SelectedIndex = 0
            screen.btnAdd.PerformClick()
            screen.btnOK.PerformClick()
        End Using
        Assert.Equal(1S, phonenumbers.checkNumber(212, 5550100))
        ' OK both loads the chosen code and writes its pool line to autoload.cfg.
        Assert.Equal({poolLine}, IO.File.ReadAllLines(AutoloadFile))

        Using screen As New addremoveAreaCodes
            screen.Show()
            screen.lstLoadedNumbers.SelectedIndex = 0
            screen.btnRemove.PerformClick()
            screen.btnOK.PerformClick()
        End Using
        Assert.Equal(2S, phonenumbers.checkNumber(212, 5550100))
        Assert.Equal(0, numberOfLoadedAC)

        Using screen As New addremoveAreaCodes
            screen.Show()
            screen.lstavailableareacodes.SelectedIndex = 0
            screen.btnRemoveAreaCode.PerformClick()
        End Using
        ' btnRemoveAreaCode takes the code out of the pool file without OK.
        Assert.Empty(IO.File.ReadAllLines(PoolFile))
    End Sub

    <Fact>
    Public Sub OkKeepsOnlyTheCodesItLoadedAndTheirCount()
        ' The files for 212 and 213 are never written, so only 214 loads and is counted.
        IO.File.WriteAllLines(PoolFile, {"212 x " & Path.Combine(folder, "212_07_05_2026.txt"), "213 x " & Path.Combine(folder, "213_07_05_2026.txt"),
                                         "214 x " & WriteList(folder, "214_07_05_2026.txt", "5550100")})
        Using screen As New addremoveAreaCodes
            screen.Show()
            screen.btnAddAll.PerformClick()
            screen.btnOK.PerformClick()
        End Using
        Assert.Equal(1, numberOfLoadedAC)
        Assert.Equal("214", loadedAC(0))

        ' 212 goes to the loaded list and back before OK, so the count stays.
        Using screen As New addremoveAreaCodes
            screen.Show()
            screen.lstavailableareacodes.SelectedIndex = 0
            screen.btnAdd.PerformClick()
            screen.lstLoadedNumbers.SelectedIndex = 0
            screen.btnRemove.PerformClick()
            screen.btnOK.PerformClick()
        End Using
        Assert.Equal(1, numberOfLoadedAC)
    End Sub

    <Fact>
    Public Sub AddingToThePoolRefusesBadNamesAndReplacesACode()
        Using screen As New addremoveAreaCodes
            screen.Show()
            Dim add = Function(name As String)
                          screen.OpenFileDialog1.FileName = WriteList(folder, name, "5550100")
                          Return Dismissing(AddressOf screen.addToPool.PerformClick)
                      End Function
            ' Well-formed names open only the file dialog; a name whose day is not a number ends
            ' in an Error box.
            Assert.Equal({"Open"}, add("214_07_05_2026.txt"))
            Assert.Equal({"Open"}, add("212_07_05_2026.txt"))
            Assert.Equal({"Open", "Error"}, add("212_xx_05_2026.txt"))
            ' A new file for a code already in the pool asks for confirmation, and the 212 entry
            ' then shows the newer file.
            Assert.Equal({"Open", "Confirmation"}, add("212_08_06_2026.txt"))
            Assert.Equal({"212     006\008\2026.txt", "214     005\007\2026.txt"}, screen.lstavailableareacodes.Items.Cast(Of String)())

            ' A loaded entry that is replaced is unloaded and leaves the loaded list.
            screen.lstavailableareacodes.SelectedIndex = 0
            screen.btnAdd.PerformClick()
            Assert.Equal({"Open", "Confirmation"}, add("212_09_06_2026.txt"))
            Assert.Empty(screen.lstLoadedNumbers.Items)
            Assert.Equal({"212     006\009\2026.txt", "214     005\007\2026.txt"}, screen.lstavailableareacodes.Items.Cast(Of String)())
        End Using
        ' The pool file keeps one line per code, in the order 212 then 214.
        Assert.Equal({"212", "214"}, IO.File.ReadAllLines(PoolFile).Select(Function(line) line.Substring(0, 3)))
    End Sub

    <Fact>
    Public Sub StartLoadsWhatAutoloadLists()
        Dim list As String = WriteList(folder, "212_07_05_2026.txt", "5550100")
        IO.File.WriteAllLines(AutoloadFile, {"212 05\07\2026 " & list, "213 05\07\2026 " & Path.Combine(folder, "213_07_05_2026.txt")})

        autoloadAreaCodes()

        ' The 213 line points at a missing file, so it is skipped and not counted.
        Assert.Equal(1, numberOfLoadedAC)
        Assert.Equal("212", loadedAC(0))
        Assert.Equal(1S, phonenumbers.checkNumber(212, 5550100))
    End Sub
End Class
