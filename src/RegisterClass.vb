''' <summary>
''' Holds the registrant's details and serial, and check() rebuilds the expected serial from the
''' uppercased names and compares the two.
''' </summary>
Public Class RegisterClass
    Private fname As String
    Private lname As String
    Private comp As String
    Private ver As String
    Private SNumber As String
    Private cryptcode As Integer = 7

    Public Sub New(ByVal fn As String, ByVal ln As String, ByVal c As String, ByVal v As String, ByVal SN As String)
        fname = fn
        lname = ln
        comp = c
        ver = v
        SNumber = SN

    End Sub

    Public Function check() As Boolean
        Dim tempSTR As String = fname & lname & comp
        Dim chk As String
        Dim eachint As Integer
        Dim position As Integer = 0

        If tempSTR.Length < 6 Then
            ' Names under six characters are padded from ver, so "Al"+"Bo" becomes "AlBo71".
            tempSTR = tempSTR & ver.Substring(0, 6 - tempSTR.Length)
        End If

        tempSTR = tempSTR.ToUpper

        Do
            ' Each of the six characters becomes its code plus 7, less 100 if that reaches 100, so
            ' 'A' gives "72" and 'a' gives "04".
            eachint = Asc(tempSTR.Chars(position)) + cryptcode
            If eachint >= 100 Then
                eachint = eachint - 100
            End If
            chk = chk & eachint.ToString
            position = position + 1
        Loop While position <= 5

        ' On a mismatch check stays at its default, False.
        If chk = SNumber Then
            check = True
        End If


    End Function
End Class
