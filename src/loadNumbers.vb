''' <summary>
''' NumberOperations filled from one registry list file, named AreaCode_Day_Month_Year
''' (212_07_05_2026.txt), each line holding the area code, a comma and the seven-digit number.
''' </summary>
Public Class loadNumbers
    Inherits NumberOperations

    Public FileName As String

    ''' <summary>
    ''' Returns 1 when the list is loaded; 0 when the file is missing, its name does not fit or
    ''' the area code is refused.
    ''' </summary>
    Public Function load() As Short
        Dim nameParts() As String = Split(IO.Path.GetFileNameWithoutExtension(FileName), "_")
        Dim ac As Integer
        Dim listDate As Date
        Dim numbers As New ArrayList
        Dim fields() As String

        If UBound(nameParts) <> 3 Or Not IO.File.Exists(FileName) Then Return 0
        Try
            ac = CInt(nameParts(0))
            listDate = New Date(CInt(nameParts(3)), CInt(nameParts(2)), CInt(nameParts(1)))
        Catch ex As Exception
            Return 0
        End Try
        If addAreaCode(ac, listDate) = 0 Then Return 0

        For Each line As String In IO.File.ReadAllLines(FileName)
            fields = Split(line, ",")
            If UBound(fields) >= 1 Then numbers.Add(CLng(fields(1)))
        Next
        ' addPhoneNumber keeps each code's numbers in order; sorted first, each one goes in at the end.
        numbers.Sort()
        For Each number As Long In numbers
            addPhoneNumber(ac, number)
        Next
        Return 1
    End Function
End Class
