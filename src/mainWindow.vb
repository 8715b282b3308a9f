''' <summary>
''' The main window: an MDI container whose menus open worksheets and the other screens.
''' </summary>
Public Class mainWindow

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Each opened file gets its own displayWorksheet child inside this MDI window, with its path
    ''' set before Show.
    ''' </summary>
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' Cancelling the dialog opens nothing.
        If OpenFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        Dim worksheet As New displayWorksheet
        worksheet.file = OpenFileDialog1.FileName
        worksheet.MdiParent = Me
        worksheet.Show()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Area codes, registration and About run modally, so the main window waits until each one
    ''' closes.
    ''' </summary>
    Private Sub mnuAddRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddRemove.Click
        Dim areaCodes As New addremoveAreaCodes
        areaCodes.ShowDialog()
    End Sub

    Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
        Dim reg As New RegForm
        reg.ShowDialog()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim aboutBox As New about
        aboutBox.ShowDialog()
    End Sub
End Class
