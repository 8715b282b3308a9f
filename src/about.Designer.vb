Partial Class about
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents abouttext As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(about))
        Me.abouttext = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'abouttext
        '
        Me.abouttext.BackColor = System.Drawing.Color.Beige
        Me.abouttext.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.abouttext.Location = New System.Drawing.Point(0, 0)
        Me.abouttext.Multiline = True
        Me.abouttext.Name = "abouttext"
        Me.abouttext.ReadOnly = True
        Me.abouttext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.abouttext.Size = New System.Drawing.Size(200, 248)
        Me.abouttext.TabIndex = 0
        Me.abouttext.Text = ""
        '
        'about
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(632, 246)
        Me.Controls.Add(Me.abouttext)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "about"
        Me.Text = "About"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
