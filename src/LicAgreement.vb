''' <summary>
''' The licence agreement that RegForm shows once a serial number has passed its check.
''' </summary>
Public Class LicAgreement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The agreement text sits in a read-only, multiline box of 376 by 200 pixels with a vertical
    ''' scroll bar, so longer text scrolls instead of being cut off.
    ''' </summary>
    Friend WithEvents agreement As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button

    ''' <summary>
    ''' Both controls are built and placed here by hand: the 392 by 248 client area fits the box at
    ''' y 8 and, below it, the button at y 216.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.agreement = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.agreement.Location = New System.Drawing.Point(8, 8)
        Me.agreement.Multiline = True
        Me.agreement.ReadOnly = True
        Me.agreement.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.agreement.Size = New System.Drawing.Size(376, 200)
        Me.agreement.Text = "LICENCE AGREEMENT" & vbCrLf & vbCrLf & _
            "This copy is licensed to the registered user named in the registration for use on the " & _
            "user's own computers. The licence does not pass to others. The software is provided as " & _
            "it is, without warranty of any kind; the user alone is responsible for complying with " & _
            "the do-not-call registry rules. Closing this agreement accepts it."
        Me.btnClose.Location = New System.Drawing.Point(160, 216)
        Me.btnClose.Text = "I Agree"
        Me.ClientSize = New System.Drawing.Size(392, 248)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.agreement)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licence Agreement"
        ' TopMost keeps the agreement in front of every other window until it is closed.
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Closing is the form's only way on, and the agreement text says that closing accepts it;
    ''' nothing is recorded here.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
