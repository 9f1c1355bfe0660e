' Opens a search window that merges two tables, consumers and complainants, into one list, by
' filling a new frmPesquisaUnion with fixed column settings plus the caller's tables, criteria and
' optional parameter.
Imports Apoio.UI
Imports System.Windows.Forms

Public Module modPesquisaUnion


#Region "Pesquisar Consumidores/Reclamantes"

    ''' <summary>
    ''' Header and one-letter code for each of the 13 result columns, in the same order as the lists
    ''' below.
    ''' </summary>
    Private p6_consumidor_colunas(,) As String = {{"Código", "D"}, {"Nome", "E"}, {"CPF/CNPJ", "E"}, {"RG", "E"}, {"Matrícula", "D"}, {"Endereço", "E"}, _
                        {"Número", "D"}, {"CEP", "E"}, {"Bairro", "E"}, {"Distrito", "E"}, {"Município", "E"}, {"UF", "E"}, {"Tipo", "C"}}
    ''' <summary>
    ''' Differs from the second list only in its last entry, tagging each row 'C' or 'R' by source
    ''' table.
    ''' </summary>
    Private p7_consumidor_colunasLista1() As String = {"`id` AS `id`", "`nome`", "`cpf_cnpj`", "`rg`", "`matricula`", "`endereco`", "`numero`", "`cep`", "`bairro`", "`distrito`", "`municipio`", "`uf`", "'C' AS `tipo`"}
    Private p7_consumidor_colunasLista2() As String = {"`id` AS `id`", "`nome`", "`cpf_cnpj`", "`rg`", "`matricula`", "`endereco`", "`numero`", "`cep`", "`bairro`", "`distrito`", "`municipio`", "`uf`", "'R' AS `tipo`"}
    ''' <summary>
    ''' Filter lists keep the same 13 positions, ending in a literal label instead of the tag.
    ''' </summary>
    Private p8_consumidor_colunasFiltro1() As String = {"`id`", "`nome`", "`cpf_cnpj`", "`rg`", "`matricula`", "`endereco`", "`numero`", "`cep`", "`bairro`", "`distrito`", "`municipio`", "`uf`", "'Consumidor'"}
    Private p8_consumidor_colunasFiltro2() As String = {"`id`", "`nome`", "`cpf_cnpj`", "`rg`", "`matricula`", "`endereco`", "`numero`", "`cep`", "`bairro`", "`distrito`", "`municipio`", "`uf`", "'Reclamante'"}
    Public Sub PesquisarConsumidorReclamante(ByVal pFormOrigem As Form, ByVal pMetodoOrigem As String, ByVal pTabela1 As String, ByVal pTabela2 As String, Optional ByVal pCriterioOpcional1 As String = "", Optional ByVal pCriterioOpcional2 As String = "", Optional ByVal pParametroOpcional As Object = Nothing)
        Dim wform As New frmPesquisaUnion
        wform.p0TituloJanelaPesquisa = "Pesquisar Consumidores e Reclamantes"
        wform.p1FormOrigem = pFormOrigem
        wform.p2MetodoOrigem = pMetodoOrigem
        wform.p3Tabela1 = pTabela1
        wform.p3Tabela2 = pTabela2
        wform.p4CriterioOpcional1 = pCriterioOpcional1
        wform.p4CriterioOpcional2 = pCriterioOpcional2
        wform.p5OrdemListagem = "`nome`, `id`"
        wform.p6Colunas = p6_consumidor_colunas
        wform.p7ColunasLista1 = p7_consumidor_colunasLista1
        wform.p7ColunasLista2 = p7_consumidor_colunasLista2
        wform.p8ColunasFiltro1 = p8_consumidor_colunasFiltro1
        wform.p8ColunasFiltro2 = p8_consumidor_colunasFiltro2
        wform.p9RetornarResultado = True
        ' Matches the 13 entries of every column array; a new column means changing all five
        ' arrays and this count.
        wform.p11QtdeColunasRetorno = 13
        wform.p12ParamOpcional = pParametroOpcional
        ' Not modal: the Sub returns at once, before any result is chosen.
        wform.Show(pFormOrigem)
    End Sub


#End Region


End Module
