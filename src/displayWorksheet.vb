Option Strict Off
Option Explicit On 
''' <summary>
''' Form that shows a comma-separated sheet in a grid, starts the do-not-call wizard and saves the
''' grid back to a file.
''' </summary>
Public Class displayWorksheet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public WSinterface As New worksheetinterface
    Private m_file As String

    ''' <summary>
    ''' Must be set before the form loads, because Load opens this path.
    ''' </summary>
    Public Property file() As Object
        Set(ByVal value As Object)
            m_file = value
        End Set
        Get
            Return m_file
        End Get
    End Property
    Private Sub displayWorksheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reader As System.IO.StreamReader
        Dim line As String
        Dim words() As String
        Dim nwords() As String
        Dim col As Integer
        Dim firstChar As String
        Dim lastChar As String
        Dim i As Integer

        Try
            reader = New System.IO.StreamReader(m_file)
            Me.Text = m_file + " - " + Application.ProductName


            'add columns:
            For i = 1 To 256
                WSinterface.add_column(i)
            Next i
            Do
                line = reader.ReadLine
                ' Only the end of file stops reading; a blank line is a row with one empty field.
                If line Is Nothing Then Exit Do
                words = Split(line, ",", -1)
                col = 0
                ' Each row starts with no fields, so a short row shows no values of the row before.
                ReDim nwords(255)

                For i = 0 To UBound(words)

                    If words(i).Length <> 0 Then
                        firstChar = words(i).Substring(0, 1)
                        lastChar = words(i).Substring(words(i).Length - 1, 1)
                    Else
                        firstChar = Nothing
                        lastChar = Nothing
                    End If
                    ' A quoted field that held commas was split into pieces, so this piece is
                    ' joined onto the next and checked again. col does not advance while joining.
                    ' A lone quote opens a field; the line's last piece has nothing to join.
                    If firstChar = Chr(34) And (lastChar <> Chr(34) Or words(i).Length = 1) And i < UBound(words) Then
                        words(i + 1) = words(i) + "," + words(i + 1)
                    Else
                        If firstChar = Chr(34) And lastChar = Chr(34) And words(i).Length > 1 Then
                            ' Strips the outer quotes. For example, "a and b" become "a,b" and
                            ' then a,b.
                            nwords(col) = words(i).Substring(1, words(i).Length - 2)
                        Else
                            nwords(col) = words(i)
                        End If
                        ' A doubled quote inside a field becomes a single quote.
                        nwords(col) = nwords(col).Replace(Chr(34) & Chr(34), Chr(34))
                        col = col + 1
                        If col = 256 Then Exit For
                    End If
                Next

                WSinterface.add_row(nwords)

            Loop Until line Is Nothing

            'Load datagrid:
            reader.Close()
            WSinterface.link(DataGrid1, 255)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Sub

    Private Sub displayWorksheet_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim options As New DNCoptionsAreaCodeCell
        ' The wizard forms reach this grid through WShandle, so it is set before the first step
        ' opens.
        DNCspecs.WShandle = Me
        options.Show()

    End Sub

    Public Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save.Click
        If main.registered = False Then
            MessageBox.Show("Sorry, only registered users can save changes.  Please register!", "Please Register!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim writer As System.IO.StreamWriter
        Dim count As Integer
        Dim sheet As DataTable
        Dim row As DataRow
        Dim value As String
        Dim fileName As String
        Dim r As Integer
        Dim blanks As String

        SaveFileDialog1.Filter = "Comma Seperated Values (*.csv)|*.csv"
        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then Exit Sub
        fileName = SaveFileDialog1.FileName


        Try
            writer = New System.IO.StreamWriter(fileName)
            sheet = Me.DataGrid1.DataSource
            For r = 0 To sheet.Rows.Count - 1
                row = sheet.Rows(r)
                blanks = ""
                For count = 0 To sheet.Columns.Count - 1
                    ' A DBNull cell's separator is written only before a later value, so values
                    ' keep their columns and a row ends at its last value. Other cells are
                    ' written quoted, inner quotes doubled, each followed by a comma, so a, b
                    ' gives "a","b",
                    If IsDBNull(row(count)) Then
                        blanks = blanks + ","
                    Else
                        value = CStr(row(count)).Replace(Chr(34), Chr(34) & Chr(34))
                        writer.Write(blanks + Chr(34) + value + Chr(34) + ",")
                        blanks = ""
                    End If
                Next
                writer.Write(vbCrLf)
            Next
            writer.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If writer IsNot Nothing Then writer.Close()
        End Try
    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DataGrid1.Navigate

    End Sub
End Class
