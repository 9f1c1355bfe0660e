''' <summary>
''' The search dialog of every screen. The caller fills the numbered properties and shows it owned
''' by its form; the dialog lists SELECT p7 FROM p3 in a grid and, when the user picks a row (Enter
''' or double-click), calls the owner's method named p2 by name with the row's first column (and
''' p12 as a second argument when set), then closes.
''' </summary>
Public Class frmPesquisaSimples
    Public p0TituloJanelaPesquisa As String = ""
    Public p1FormOrigem As Form
    Public p2MetodoOrigem As String = ""
    ''' <summary>FROM expression, used as given (may hold joins).</summary>
    Public p3Tabela As String = ""
    ''' <summary>WHERE condition without the word WHERE; "" for none.</summary>
    Public p4CriterioOpcional As String = ""
    ''' <summary>ORDER BY list without the words ORDER BY; "" for none.</summary>
    Public p5OrdemListagem As String = ""
    ''' <summary>One row per column: {header, D right / E left / C centre / H hidden}.</summary>
    Public p6Colunas As String(,)
    ''' <summary>SELECT expressions, in the order of p6.</summary>
    Public p7ColunasLista As String()
    ''' <summary>Expressions the user's filter searches (no aliases).</summary>
    Public p8ColunasFiltro As String()
    ''' <summary>True: the chosen row goes back to the owner.</summary>
    Public p9RetornarResultado As Boolean = True
    Public p10GroupBy As String = ""
    Public p11QtdeColunasRetorno As Integer = 0
    ''' <summary>When set, the callback's second argument.</summary>
    Public p12ParamOpcional As Object = Nothing
    ''' <summary>True: the grid is filled as the dialog opens, before any filter is typed.</summary>
    Public p13ParamConsultaPreenchida As Boolean = False
    Public modRelatorio As Object
    Public os_antecipicao As Boolean = False
    Public column_Image_Visualizar_Protocolo As New DataGridViewImageColumn

    Private Sub frmPesquisaSimples_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If p0TituloJanelaPesquisa <> "" Then Me.Text = p0TituloJanelaPesquisa
        For i As Integer = 0 To p6Colunas.GetLength(0) - 1
            Dim coluna As New DataGridViewTextBoxColumn With {.HeaderText = p6Colunas(i, 0)}
            Select Case p6Colunas(i, 1)
                Case "D" : coluna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case "C" : coluna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case "H" : coluna.Visible = False
                Case Else : coluna.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
            dgvResultado.Columns.Add(coluna)
        Next
        If os_antecipicao Then dgvResultado.Columns.Add(column_Image_Visualizar_Protocolo)
        If p13ParamConsultaPreenchida Then Pesquisar()
    End Sub

    Private Sub TratamentoTeclasDeAtalho(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                e.SuppressKeyPress = True
                If Me.ActiveControl Is dgvResultado Then Selecionar() Else Pesquisar()
            Case Keys.Escape : e.SuppressKeyPress = True : Me.Close()
        End Select
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        Pesquisar()
    End Sub

    Private Sub dgvResultado_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvResultado.CellDoubleClick
        If e.RowIndex >= 0 Then Selecionar()
    End Sub

    ''' <summary>Lists the rows that match the typed filter, by column position.</summary>
    Private Sub Pesquisar()
        Dim rs As New ADODB.Recordset
        Dim parametros As New List(Of Object)
        Dim strSql As String = MontarSql(txtFiltro.Text.Trim, parametros)
        dgvResultado.Rows.Clear()
        If Not classMySQL.ConsultarComando(strSql, rs, parametros.ToArray()) Then Exit Sub
        Dim qtde As Integer = Math.Min(p6Colunas.GetLength(0), rs.Fields.Count)
        Do While Not rs.EOF
            Dim valores(qtde - 1) As Object
            For i As Integer = 0 To qtde - 1
                valores(i) = rs.Fields(i).Value
            Next
            dgvResultado.Rows.Add(valores)
            rs.MoveNext()
        Loop
        rs.Close()
        If dgvResultado.Rows.Count > 0 Then dgvResultado.Focus()
    End Sub

    ''' <summary>The SELECT with a ? per filter column; parametros gets the filter's pattern for each.</summary>
    Protected Overridable Function MontarSql(ByVal pFiltro As String, ByVal parametros As List(Of Object)) As String
        Dim strSql As String = MontarSelect(p7ColunasLista, p3Tabela, p4CriterioOpcional, p8ColunasFiltro, pFiltro, parametros)
        If p10GroupBy <> "" Then strSql &= " GROUP BY " & p10GroupBy
        If p5OrdemListagem <> "" Then strSql &= " ORDER BY " & p5OrdemListagem
        Return strSql
    End Function

    ''' <summary>SELECT colunas FROM tabela [WHERE (criterio) AND (any filter column LIKE ?)], adding %filtro% to parametros per filter column.</summary>
    Protected Function MontarSelect(ByVal colunas As String(), ByVal tabela As String, ByVal criterio As String, ByVal colunasFiltro As String(), ByVal filtro As String, ByVal parametros As List(Of Object)) As String
        Dim condicoes As New List(Of String)
        If criterio <> "" Then condicoes.Add("(" & criterio & ")")
        If filtro <> "" Then
            Dim filtros As New List(Of String)
            For Each coluna In colunasFiltro
                filtros.Add(coluna & " LIKE ?")
                parametros.Add("%" & filtro & "%")
            Next
            condicoes.Add("(" & String.Join(" OR ", filtros) & ")")
        End If
        Dim strSql As String = "SELECT " & String.Join(", ", colunas) & " FROM " & tabela
        If condicoes.Count > 0 Then strSql &= " WHERE " & String.Join(" AND ", condicoes)
        Return strSql
    End Function

    ''' <summary>Hands the chosen row's first column back to the owner and closes.</summary>
    Private Sub Selecionar()
        If dgvResultado.CurrentRow Is Nothing Then Exit Sub
        Dim valor As Object = dgvResultado.CurrentRow.Cells(0).Value
        If p9RetornarResultado Then
            If p12ParamOpcional IsNot Nothing Then
                CallByName(p1FormOrigem, p2MetodoOrigem, CallType.Method, valor, p12ParamOpcional)
            Else
                CallByName(p1FormOrigem, p2MetodoOrigem, CallType.Method, valor)
            End If
        End If
        Me.Close()
    End Sub
End Class
