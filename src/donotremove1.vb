''' <summary>
''' Last wizard step: removes from WShandle's sheet the rows whose phone numbers are listed, and
''' the rows with a blank phone cell when remove_blanks is set.
''' </summary>
Public Class donotremove1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim back As New Blanknumbers
        Me.Hide()
        back.Show()
        Me.Close()
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        Dim sheet As DataTable = WShandle.DataGrid1.DataSource
        Dim cell As Object
        Dim phone As String
        Dim ac As String
        Dim r As Integer

        For r = sheet.Rows.Count - 1 To 0 Step -1
            cell = sheet.Rows(r)(phonecell - 1)
            If IsDBNull(cell) OrElse Trim(cell) = "" Then
                If remove_blanks Then sheet.Rows.RemoveAt(r)
            Else
                phone = digits(cell)
                ' In one cell, the area code is the first three digits and the number the last seven.
                If multiccol Then ac = digits(sheet.Rows(r)(accell - 1)) Else ac = Strings.Left(phone, 3)
                If phonenumbers.checkNumber(CInt(Val(ac)), CLng(Val(Strings.Right(phone, 7)))) = 1 Then sheet.Rows.RemoveAt(r)
            End If
        Next
        Me.Close()
    End Sub

    Private Function digits(ByVal cell As Object) As String
        Dim c As Char
        digits = ""
        If IsDBNull(cell) Then Exit Function
        For Each c In CStr(cell)
            If Char.IsDigit(c) Then digits = digits & c
        Next
    End Function
End Class
