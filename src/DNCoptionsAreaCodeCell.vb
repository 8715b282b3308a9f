Option Strict Off
Option Explicit On 
Public Class DNCoptionsAreaCodeCell

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The DNCspecs values stay set, so CellLocation continues with them.
        Dim nextStep As New CellLocation
        nextStep.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' These are cleared so a later run starts empty; the worksheet sets WShandle again before
        ' it reopens this form.
        DNCspecs.accell = Nothing
        DNCspecs.phonecell = Nothing
        DNCspecs.WShandle = Nothing
        Me.Close()
    End Sub
    Private Sub DNCoptionsAreaCodeCell_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Checking a button here fires its CheckedChanged handler, which writes the same value
        ' back to multiccol.
        If DNCspecs.multiccol = False Then
            Me.Same.Checked = True
        Else : Me.Diff.Checked = True
        End If
    End Sub

    Private Sub Same_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Same.CheckedChanged
        DNCspecs.multiccol = False
    End Sub

    Private Sub Diff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Diff.CheckedChanged
        DNCspecs.multiccol = True
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub
End Class
