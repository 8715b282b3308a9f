Imports System.Reflection

''' <summary>
''' The start's registration check, About and RegForm. Each test begins with no saved
''' registration, and the one this machine had is put back after.
''' </summary>
Public Class StartTests
    Implements IDisposable

    ' The program's own product name, under which it saves its registration.
    Private ReadOnly Product As String = GetType(RegForm).Assembly.GetCustomAttribute(Of AssemblyProductAttribute)().Product
    ''' <summary>
    ''' These are the registration settings present before the test, or Nothing when there are none;
    ''' field initialisers run before New deletes them.
    ''' </summary>
    Private ReadOnly kept As String(,) = GetAllSettings(Product, "Reg")

    Public Sub New()
        ' DeleteSetting with only the product removes all of its saved settings, so every test
        ' starts unregistered.
        If kept IsNot Nothing Then DeleteSetting(Product)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If GetAllSettings(Product, "Reg") IsNot Nothing Then DeleteSetting(Product)
        ' When nothing was kept, the loop runs from 0 to -1 and so restores nothing.
        For i As Integer = 0 To If(kept Is Nothing, -1, kept.GetUpperBound(0))
            SaveSetting(Product, "Reg", kept(i, 0), kept(i, 1))
        Next
    End Sub

    Private Sub SaveNames()
        SaveSetting(Product, "Reg", "User Fname", "Jane")
        SaveSetting(Product, "Reg", "User Lname", "Doe")
        SaveSetting(Product, "Reg", "Company Name", "Acme")
    End Sub

    <Fact>
    Public Sub RegistrationStaysOffWithoutAValidSavedCode()
        checkRegistration()
        Assert.False(registered)

        SaveNames()
        ' A twelve-digit code that fails the check for these names still leaves registered False.
        SaveSetting(Product, "Reg", "Code", "123456789012")
        checkRegistration()
        Assert.False(registered)
    End Sub

    <Fact>
    Public Sub AboutShowsTheSavedNames()
        SaveNames()
        Using box As New about
            box.Show()
            Assert.StartsWith("Registered To:" & vbCrLf & "Jane Doe" & vbCrLf & "Acme" & vbCrLf, box.abouttext.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RegFormRefusesAnEmptyFirstNameAndAWrongSerial()
        Using reg As New RegForm
            reg.Show()
            reg.TextBox2.Text = "Doe"
            reg.SN1.Text = "1234"
            ' With the first name empty, only the "Invalid Entry" box appears.
            Assert.Equal({"Invalid Entry"}, Dismissing(AddressOf reg.Button1.PerformClick))

            reg.TextBox1.Text = "Jane"
            ' With the names filled in but a wrong serial, the form shows "Invalid Registration
            ' Code" and stays open.
            Assert.Equal({"Invalid Registration Code"}, Dismissing(AddressOf reg.Button1.PerformClick))
            Assert.True(reg.Visible)
        End Using
        ' Neither refusal saves any setting or sets registered.
        Assert.Null(GetAllSettings(Product, "Reg"))
        Assert.False(registered)
    End Sub
End Class
