''' <summary>
''' Wizard step that asks whether blank phone numbers should be removed. It stores the answer in
''' remove_blanks, then moves forward to donotremove1 or back to CellLocation.
''' </summary>
Public Class Blanknumbers

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Blanknumbers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub


    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Dim back As New CellLocation
        Me.Hide()
        back.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Only the yes option counts as removal, so any other selection, including none, leaves
        ' remove_blanks False.
        If yes.Checked = True Then
            remove_blanks = True
        Else
            remove_blanks = False
        End If
        Me.Hide()
        Dim nextStep As New donotremove1
        nextStep.Show()
        Me.Close()
    End Sub
End Class
