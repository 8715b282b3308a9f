''' <summary>
''' Fills the about box text when the form loads, line by line: a registration block of first name,
''' last name and company read from the product's stored "Reg" settings, each blank if never saved,
''' then the company and product name, the version, and the operating system string. The caret is
''' then moved past the last character.
''' </summary>
Public Class about

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        abouttext.Text = "Registered To:" & vbCrLf
        abouttext.Text = abouttext.Text & GetSetting(Application.ProductName, "Reg", "User Fname", "") & " "
        abouttext.Text = abouttext.Text & GetSetting(Application.ProductName, "Reg", "User Lname", "") & vbCrLf
        abouttext.Text = abouttext.Text & GetSetting(Application.ProductName, "Reg", "Company Name", "") & vbCrLf
        abouttext.Text = abouttext.Text & vbCrLf

        abouttext.Text = abouttext.Text & Application.CompanyName & " " _
        & Application.ProductName & vbCrLf

        abouttext.Text = abouttext.Text & "Version " & Application.ProductVersion
        abouttext.Text = abouttext.Text & vbCrLf & vbCrLf
        abouttext.Text = abouttext.Text & "Operating System:" & vbCrLf
        abouttext.Text = abouttext.Text & Environment.OSVersion.ToString & vbCrLf
        abouttext.SelectionStart = abouttext.Text.Length
    End Sub
End Class
