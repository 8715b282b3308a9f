''' <summary>
''' Collects a first name, last name, company and a three-part serial, and rejects empty or numeric
''' names. It then asks RegisterClass whether the joined serial matches one derived from those
''' names. On a match it shows the license agreement, stores the code and names with SaveSetting
''' under the product name, sets the registered flag and closes. Focus moves through the serial
''' boxes as each one fills to four characters.
''' </summary>
Public Class RegForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strLname As String
        Dim strFname As String

        Dim strComp As String
        Dim cryptKey As Integer = 7
        Dim strVersion As String = "7180"

        If TextBox1.Text.Length < 1 Then
            MessageBox.Show("You must supply your first name", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox1.Focus()
            Exit Sub
        End If

        ' IsNumeric rejects a purely numeric name such as "123", but a name that mixes letters and
        ' digits passes.
        If IsNumeric(TextBox1.Text) = True Then
            MessageBox.Show("First name cannot be a number", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox1.Focus()
            Exit Sub
        End If

        If TextBox2.Text.Length < 1 Then
            MessageBox.Show("You must supply your last name", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox2.Focus()
            Exit Sub
        End If

        If IsNumeric(TextBox2.Text) = True Then
            MessageBox.Show("Last name cannot be a number", "Invalid Entry", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBox2.Focus()
            Exit Sub
        End If

        strFname = TextBox1.Text
        strLname = TextBox2.Text
        strComp = TextBox3.Text
        strVersion = "7180"

        ' The three serial boxes are joined without separators, so "1234", "5678" and "90" are
        ' compared as "1234567890".
        Dim reg As New RegisterClass(strFname, strLname, strComp, strVersion, SN1.Text & SN2.Text & SN3.Text)

        If reg.check = False Then
            MessageBox.Show("Invalid Registration Code", "Invalid Registration Code", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim lic As New LicAgreement
        ' ShowDialog blocks here, so nothing is saved until the agreement window closes.
        lic.ShowDialog()

        ' All four values go under the "Reg" section, keyed by the product name.
        SaveSetting(Application.ProductName, "Reg", "Code", SN1.Text & SN2.Text & SN3.Text)
        SaveSetting(Application.ProductName, "Reg", "User Fname", TextBox1.Text)
        SaveSetting(Application.ProductName, "Reg", "User Lname", TextBox2.Text)
        SaveSetting(Application.ProductName, "Reg", "Company Name", TextBox3.Text)

        MessageBox.Show("Thank you for registering!", "Thank You!", MessageBoxButtons.OK, MessageBoxIcon.Information)

        registered = True
        Me.Close()

    End Sub

    Private Sub SN1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SN1.TextChanged
        ' At exactly four characters focus jumps to the next box, so the serial can be typed in
        ' one go; SN3 has no such handler and is the last box.
        If SN1.Text.Length = 4 Then
            SN2.Focus()
        End If
    End Sub

    Private Sub SN2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SN2.TextChanged
        If SN2.Text.Length = 4 Then
            SN3.Focus()
        End If
    End Sub

    Private Sub RegForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim themeColor As Color = Color.FromArgb(255, 242, 227)

        Me.BackColor = themeColor
    End Sub
End Class
