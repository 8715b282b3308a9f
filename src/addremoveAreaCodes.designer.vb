Imports System.ComponentModel

Partial Class addremoveAreaCodes
    Inherits System.Windows.Forms.Form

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
    'Windows Form Designer generated code 
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(addremoveAreaCodes))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.startupload = New System.Windows.Forms.CheckBox
        Me.lstLoadedNumbers = New System.Windows.Forms.ListBox
        Me.lstAvailableNumbers = New System.Windows.Forms.GroupBox
        Me.btnRemoveAreaCode = New System.Windows.Forms.Button
        Me.addToPool = New System.Windows.Forms.Button
        Me.lstavailableareacodes = New System.Windows.Forms.ListBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.btnAddAll = New System.Windows.Forms.Button
        Me.btnRemoveAll = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.lstAvailableNumbers.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.startupload)
        Me.GroupBox1.Controls.Add(Me.lstLoadedNumbers)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 216)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Loaded Area Codes"
        '
        'startupload
        '
        Me.startupload.Checked = True
        Me.startupload.CheckState = System.Windows.Forms.CheckState.Checked
        Me.startupload.Location = New System.Drawing.Point(16, 168)
        Me.startupload.Name = "startupload"
        Me.startupload.Size = New System.Drawing.Size(208, 24)
        Me.startupload.TabIndex = 1
        Me.startupload.Text = "Load these numbers at startup"
        '
        'lstLoadedNumbers
        '
        Me.lstLoadedNumbers.Location = New System.Drawing.Point(16, 24)
        Me.lstLoadedNumbers.Name = "lstLoadedNumbers"
        Me.lstLoadedNumbers.Size = New System.Drawing.Size(208, 134)
        Me.lstLoadedNumbers.Sorted = True
        Me.lstLoadedNumbers.TabIndex = 0
        '
        'lstAvailableNumbers
        '
        Me.lstAvailableNumbers.Controls.Add(Me.btnRemoveAreaCode)
        Me.lstAvailableNumbers.Controls.Add(Me.addToPool)
        Me.lstAvailableNumbers.Controls.Add(Me.lstavailableareacodes)
        Me.lstAvailableNumbers.Location = New System.Drawing.Point(328, 8)
        Me.lstAvailableNumbers.Name = "lstAvailableNumbers"
        Me.lstAvailableNumbers.Size = New System.Drawing.Size(256, 216)
        Me.lstAvailableNumbers.TabIndex = 1
        Me.lstAvailableNumbers.TabStop = False
        Me.lstAvailableNumbers.Text = "Available Area Codes"
        '
        'btnRemoveAreaCode
        '
        Me.btnRemoveAreaCode.Location = New System.Drawing.Point(136, 160)
        Me.btnRemoveAreaCode.Name = "btnRemoveAreaCode"
        Me.btnRemoveAreaCode.Size = New System.Drawing.Size(104, 48)
        Me.btnRemoveAreaCode.TabIndex = 3
        Me.btnRemoveAreaCode.Text = "Remove Area Code From Available Pool"
        '
        'addToPool
        '
        Me.addToPool.Location = New System.Drawing.Point(16, 160)
        Me.addToPool.Name = "addToPool"
        Me.addToPool.Size = New System.Drawing.Size(104, 48)
        Me.addToPool.TabIndex = 2
        Me.addToPool.Text = "Add Area Code To Available Pool"
        '
        'lstavailableareacodes
        '
        Me.lstavailableareacodes.Location = New System.Drawing.Point(16, 24)
        Me.lstavailableareacodes.Name = "lstavailableareacodes"
        Me.lstavailableareacodes.Size = New System.Drawing.Size(224, 134)
        Me.lstavailableareacodes.Sorted = True
        Me.lstavailableareacodes.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(248, 16)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 40)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        '
        'btnRemove
        '
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRemove.Location = New System.Drawing.Point(248, 96)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(80, 40)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "Remove"
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(32, 224)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(144, 224)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(24, 264)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(544, 23)
        Me.ProgressBar1.TabIndex = 6
        '
        'btnAddAll
        '
        Me.btnAddAll.Image = CType(resources.GetObject("btnAddAll.Image"), System.Drawing.Image)
        Me.btnAddAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddAll.Location = New System.Drawing.Point(248, 56)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(80, 40)
        Me.btnAddAll.TabIndex = 7
        Me.btnAddAll.Text = "Add All"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Image = CType(resources.GetObject("btnRemoveAll.Image"), System.Drawing.Image)
        Me.btnRemoveAll.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRemoveAll.Location = New System.Drawing.Point(248, 136)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(80, 40)
        Me.btnRemoveAll.TabIndex = 8
        Me.btnRemoveAll.Text = "Remove All"
        Me.btnRemoveAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'addremoveAreaCodes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 294)
        Me.Controls.Add(Me.btnRemoveAll)
        Me.Controls.Add(Me.btnAddAll)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lstAvailableNumbers)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 100)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 328)
        Me.Name = "addremoveAreaCodes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Add/Remove Area Codes"
        Me.GroupBox1.ResumeLayout(False)
        Me.lstAvailableNumbers.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#Region "Windows Form Designer generated code"
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lstAvailableNumbers As System.Windows.Forms.GroupBox
    Friend WithEvents lstLoadedNumbers As System.Windows.Forms.ListBox
    Friend WithEvents addToPool As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAreaCode As System.Windows.Forms.Button
    Friend WithEvents lstavailableareacodes As System.Windows.Forms.ListBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnAddAll As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents startupload As System.Windows.Forms.CheckBox

#End Region

End Class
