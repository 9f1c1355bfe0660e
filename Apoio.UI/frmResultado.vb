''' <summary>
''' Read-only window with the rows of each query on a tab under its caption; the headers are the
''' queries' column names.
''' </summary>
Public Class frmResultado
    ''' <summary>
    ''' Each query gets its own tab, captioned by the entry of titulos at the same index, so titulos
    ''' must have at least as many entries as consultas.
    ''' </summary>
    Public Sub New(ByVal titulo As String, ByVal titulos As String(), ByVal consultas As String(), ByVal largura As Integer, ByVal altura As Integer, ByVal estado As FormWindowState)
        InitializeComponent()
        Me.Text = titulo
        Me.Size = New Size(largura, altura)
        Me.WindowState = estado
        For i As Integer = 0 To consultas.Length - 1
            Dim grade As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .RowHeadersVisible = False,
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells}
            grade.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Dim pagina As New TabPage(titulos(i))
            pagina.Controls.Add(grade)
            ' The tab is added before the query runs, so a query that fails still leaves its tab,
            ' empty and without columns.
            tabConsultas.TabPages.Add(pagina)
            Dim rs As New ADODB.Recordset
            ' On failure Consultar has already shown the server's error, and the loop goes on with
            ' the next query.
            If Not classMySQL.Consultar(consultas(i), rs, True, True) Then Continue For
            For c As Integer = 0 To rs.Fields.Count - 1
                ' Columns are named c0, c1 and so on by position, with the field names as headers.
                grade.Columns.Add("c" & c, rs.Fields(c).Name)
            Next
            Do While Not rs.EOF
                Dim valores(rs.Fields.Count - 1) As Object
                For c As Integer = 0 To rs.Fields.Count - 1
                    valores(c) = rs.Fields(c).Value
                Next
                grade.Rows.Add(valores)
                rs.MoveNext()
            Loop
            rs.Close()
        Next
    End Sub

    Private Sub frmResultado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then e.SuppressKeyPress = True : Me.Close()
    End Sub
End Class
