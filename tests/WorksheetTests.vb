''' <summary>
''' Opening a sheet, the removal wizard and Save, on a worksheet opened as the main window opens
''' one.
''' </summary>
Public Class WorksheetTests
    Implements IDisposable

    ''' <summary>
    ''' Area codes are reset for each test, and the worksheet is created unshown so that Open can
    ''' set its file before Show.
    ''' </summary>
    Private ReadOnly folder As String = FreshAreaCodes()
    Private ReadOnly worksheet As New displayWorksheet

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because closing a form changes OpenForms; this also closes any
        ' wizard steps left open.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        worksheet.Dispose()
        CleanUp(folder)
    End Sub

    Private Function Open(ByVal ParamArray lines() As String) As DataTable
        worksheet.file = Path.Combine(folder, "sheet.csv")
        IO.File.WriteAllLines(worksheet.file, lines)
        worksheet.Show()
        Return worksheet.DataGrid1.DataSource
    End Function

    ''' <summary>
    ''' Numbers are 1-based, like the wizard's cell numbers.
    ''' </summary>
    Private Function Column(ByVal sheet As DataTable, ByVal number As Integer) As String()
        Return sheet.Rows.Cast(Of DataRow)().Select(Function(row) row(number - 1).ToString()).ToArray()
    End Function

    <Fact>
    Public Sub OpeningUnquotesFieldsIntoNumberedColumns()
        ' The first line has a quoted field with a comma and one with doubled quotes.
        Dim sheet As DataTable = Open("""Smith, John"",""Say """"hi"""""",x", "Doe,plain,y", "", "Lee")

        ' A blank line is an empty row, and a short row keeps nothing of the rows before.
        Assert.Equal("1", sheet.Columns(0).ColumnName)
        Assert.Equal({"Smith, John", "Doe", "", "Lee"}, Column(sheet, 1))
        Assert.Equal({"Say ""hi""", "plain", "", ""}, Column(sheet, 2))
        Assert.Equal({"x", "y", "", ""}, Column(sheet, 3))
        Assert.True(IsDBNull(sheet.Rows(0)(3)))
    End Sub

    <Fact>
    Public Sub WizardRemovesListedAndBlankNumbers()
        phonenumbers.FileName = WriteList(folder, "212_07_05_2026.txt", "5550100")
        phonenumbers.load()
        ' Ann's number is listed, Bob's is not listed, Cy's is blank, and Di's code 310 is not
        ' loaded.
        Dim sheet As DataTable = Open("Name,Phone", "Ann,(212) 555-0100", "Bob,212-555-0199", "Cy,", "Di,3105550100")

        ' The wizard is walked as a user would, with the area code in the phone cell, phone column
        ' 2 and the blanks step left as it is.
        worksheet.btnRemove.PerformClick()
        Dim options As DNCoptionsAreaCodeCell = OpenForm(Of DNCoptionsAreaCodeCell)()
        options.Same.Checked = True
        options.btnNext.PerformClick()
        Dim cells As CellLocation = OpenForm(Of CellLocation)()
        cells.phonenumber.Value = 2
        cells.btnNext.PerformClick()
        OpenForm(Of Blanknumbers)().btnNext.PerformClick()
        OpenForm(Of donotremove1)().btnFinish.PerformClick()

        ' Ann and blank Cy go; the header "Phone" has no digits, so it checks as 0 and 0 and
        ' stays.
        Assert.Equal({"Name", "Bob", "Di"}, Column(sheet, 1))
        Assert.Empty(Application.OpenForms.OfType(Of donotremove1)())
    End Sub

    <Fact>
    Public Sub FinishChecksTheAreaCodeColumnAndKeepsBlanksWhenAsked()
        phonenumbers.FileName = WriteList(folder, "212_07_05_2026.txt", "5550100")
        phonenumbers.load()
        Dim sheet As DataTable = Open("Ann,212,555-0100", "Bob,212,5550199", "Cy,212,", "Di,310,5550100", "Ed,,5550100")
        ' The module fields are set directly here, skipping the earlier wizard steps.
        WShandle = worksheet
        multiccol = True
        accell = 2
        phonecell = 3
        remove_blanks = False

        Using finish As New donotremove1
            finish.Show()
            finish.btnFinish.PerformClick()
        End Using

        ' Only Ann goes: Cy's blank is kept because remove_blanks is False, Di's 310 is not
        ' loaded, and Ed's empty code cell checks as 0.
        Assert.Equal({"Bob", "Cy", "Di", "Ed"}, Column(sheet, 1))
    End Sub

    <Fact>
    Public Sub SaveRefusesUnregisteredUsers()
        Open("a,b")
        registered = False

        ' Save shows only the registration prompt while registered is False.
        Assert.Equal({"Please Register!"}, Dismissing(AddressOf worksheet.Save.PerformClick))
    End Sub
End Class
