''' <summary>
''' Builds a code from name and company, padded from version, then turns each of its first six
''' uppercase characters into ASCII value plus cryptcode and joins the results as digits.
''' </summary>
Public Class Coder

    Dim firstname As String
    Dim lastname, company, code, version As String
    Dim ASCcode
    Dim cryptcode As Integer = 7
    Public Sub New(ByVal fname As String, ByVal lname As String, ByVal comp As String, ByVal ver As String, ByVal ccode As Integer)
        firstname = fname
        lastname = lname
        company = comp
        version = ver
        cryptcode = ccode
    End Sub


    Public Function codeF() As String

        code = firstname + lastname + company

        ' Pads a short code with the start of version so the loop has six characters to read.
        If code.Length < 6 Then
            code = code + version.Substring(0, 6 - (code.Length))
        End If

        code = code.ToUpper

        Dim count As Integer = 0

        Dim num As Integer
        Do

            num = (Asc(code.Chars(count))) + cryptcode

            ' Keeps each value below 100; for example 'Z' is 90, plus a cryptcode of 20 gives 110,
            ' which becomes 10.
            If num >= 100 Then
                num = num - 100
            End If

            ASCcode = ASCcode + num.ToString
            count = count + 1

        Loop Until count = 6


        Return ASCcode

    End Function

End Class
