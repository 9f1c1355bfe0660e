''' <summary>
''' frmPesquisaSimples over the UNION of two tables, each with its own criterion, list and filter
''' columns; p5 orders the union's rows.
''' </summary>
Public Class frmPesquisaUnion
    Public p3Tabela1 As String = ""
    Public p3Tabela2 As String = ""
    Public p4CriterioOpcional1 As String = ""
    Public p4CriterioOpcional2 As String = ""
    Public p7ColunasLista1 As String()
    Public p7ColunasLista2 As String()
    Public p8ColunasFiltro1 As String()
    Public p8ColunasFiltro2 As String()

    Protected Overrides Function MontarSql(ByVal pFiltro As String, ByVal parametros As List(Of Object)) As String
        Dim strSql As String = "(" & MontarSelect(p7ColunasLista1, p3Tabela1, p4CriterioOpcional1, p8ColunasFiltro1, pFiltro, parametros) & ") UNION (" &
                               MontarSelect(p7ColunasLista2, p3Tabela2, p4CriterioOpcional2, p8ColunasFiltro2, pFiltro, parametros) & ")"
        If p5OrdemListagem <> "" Then strSql &= " ORDER BY " & p5OrdemListagem
        Return strSql
    End Function
End Class
