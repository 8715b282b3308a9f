''' <summary>
''' Wizard step where the user picks the spreadsheet column numbers for the phone number and area
''' code. Load disables the area code box when multiccol is False. Next checks that the chosen
''' columns lie in 1 to 256, stores them in phonecell and accell, and opens Blanknumbers. Back
''' returns to DNCoptionsAreaCodeCell.
''' </summary>
Public Class CellLocation

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim back As New DNCoptionsAreaCodeCell
        back.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' In single-column mode only phonenumber is range-checked, but accell is still copied from
        ' the disabled areacode box.
        If multiccol = False Then 'if excel spreadsheet has one column for the phone number and area code
            ' A value of 0 or 257 shows the message and keeps this form open with nothing stored.
            If phonenumber.Value < 1 Or phonenumber.Value > 256 Then
                MessageBox.Show("You must select a valid column!", "Invalid Columns Selected", MessageBoxButtons.OK)
                Exit Sub
            End If
            accell = areacode.Value
            phonecell = phonenumber.Value
            Me.Hide()
            Dim nextStep As New Blanknumbers
            nextStep.Show()
            Me.Close()
        Else
            'if separate area code and phone number columns
            If phonenumber.Value < 1 Or phonenumber.Value > 256 Or areacode.Value < 1 Or areacode.Value > 256 Then
                ' Both columns must lie in 1 to 256, so one bad value blocks the step.
                MessageBox.Show("You must select a valid column!", "Invalid Columns Selected", MessageBoxButtons.OK)
                Exit Sub
            End If
            accell = areacode.Value
            phonecell = phonenumber.Value
            Me.Hide()
            Dim nextStep As New Blanknumbers
            nextStep.Show()
            Me.Close()

        End If

    End Sub

    Private Sub CellLocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If multiccol = False Then
            areacode.Enabled = False
        End If
    End Sub

    Private Sub phonenumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonenumber.ValueChanged

    End Sub

    Private Sub areacode_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles areacode.ValueChanged

    End Sub

    Private Sub areacode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles areacode.Click
        ' Selecting the whole text on click lets a typed number replace the old value instead of
        ' being appended to it.
        areacode.Select(0, areacode.Text.Length)
    End Sub

    Private Sub phonenumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles phonenumber.Click
        phonenumber.Select(0, phonenumber.Text.Length)
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
