' Opens a reusable search window, Apoio.UI.frmPesquisaSimples, already set up to list and filter
' one kind of database record. For most record kinds the module keeps three parallel arrays:
' column captions, each paired with a one-letter code; the SQL expressions to select; and the SQL
' expressions to filter on. Each Pesquisar sub creates a new window and fills its numbered
' properties: title, owner form, the owner's method name as a string, a table or FROM fragment, an
' optional criterion, an order, and the three arrays. Show comes last and does not block, so each
' sub returns with nothing while the window is still open.
Imports Modulos

''' <summary>
''' Because this is a Module, each field below exists once for the whole application. Any code can
''' read or change the Public arrays. Changing an element is seen by every later search that is
''' handed that same array object.
''' </summary>
Public Module modPesquisaSimples
    ''' <summary>
    ''' Each row of a caption array holds a caption and a one-letter code that the search form
    ''' reads. In every set in this module, row i of the captions and entry i of the select list
    ''' describe the same column. Adding or moving a column therefore means changing both arrays at
    ''' the same position.
    ''' </summary>
    Private p6_agrupamento_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ''' <summary>
    ''' These entries are MySQL SQL fragments, not data. The backticks are MySQL identifier quoting.
    ''' Each entry must be valid as a select expression by itself.
    ''' </summary>
    Private p7_agrupamento_colunasLista As String() = {"`id`", "`descricao`"}
    ''' <summary>
    ''' Here the filter entries are equal to the select entries. The separate array still lets the
    ''' two differ, as the computed columns further down do.
    ''' </summary>
    Private p8_agrupamento_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Alimentador de Medidor - Modelo de um objeto de pesquisa
    Private p6_medidor_alimentador_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    Private p7_medidor_alimentador_colunasLista As String() = {"`id`", "`descricao`"}
    ''' <summary>
    ''' This field has no As clause, so it is typed Object, which compiles only with Option Strict
    ''' off. Arrays are reference types, so it holds the same array instance as the select list
    ''' above, not a copy. An element changed through either name changes in both.
    ''' </summary>
    Private p8_medidor_alimentador_colunasFiltro = p7_medidor_alimentador_colunasLista

    ' Banco - Modelo de um objeto de pesquisa
    Private p6_banco_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Cód. Febraban", "C"},
                                             {"Convênio", "C"}, {"Tipo", "C"}}
    ''' <summary>
    ''' The last entry turns the stored type code into a label inside the query. 'C' becomes
    ''' 'Crédito' and 'D' becomes 'Débito'. Any other value, NULL included, becomes '-', because a
    ''' comparison with NULL is not true and falls through to the innermost else. The alias keeps
    ''' the result column named `tipo`.
    ''' </summary>
    Private p7_banco_colunasLista As String() = {"`id`", "`descricao`", "`codigo_febraban`", "`convenio`",
                                                 "IF(`tipo` = 'C', 'Crédito', IF(`tipo` = 'D', 'Débito', '-')) AS `tipo`"}
    ''' <summary>
    ''' The computed entry is repeated without its AS alias, because an alias is only valid in a
    ''' select list. A filter built from this entry therefore compares against the label text
    ''' ('Crédito', 'Débito', '-'), not against the stored one-letter code.
    ''' </summary>
    Private p8_banco_colunasFiltro As String() = {"`id`", "`descricao`", "`codigo_febraban`", "convenio",
                                                  "IF(`tipo` = 'C', 'Crédito', IF(`tipo` = 'D', 'Débito', '-'))"}

    ' Carga - Modelo de um objeto de pesquisa
    Private p6_carga_colunas As String(,) = {{"Código", "D"}, {"Código UC", "D"}, {"Data", "C"}, {"Responsável", "E"}}
    Private p7_carga_colunasLista As String() = {"`id`", "`id_uc`", "`data`", "`responsavel`"}
    Private p8_carga_colunasFiltro As String() = {"`id`", "`id_uc`", "`data`", "`responsavel`"}

    ' Carga do Equipamento - Modelo de um objeto de pesquisa
    Private p6_carga_equipamento_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Potência", "D"}}
    Private p7_carga_equipamento_colunasLista As String() = {"`id`", "`descricao`", "`potencia`"}
    Private p8_carga_equipamento_colunasFiltro As String() = {"`id`", "`descricao`", "`potencia`"}

    ' Consumidor - Modelo de um objeto de pesquisa
    Private p6_consumidor_colunas As String(,) = {{"Código", "D"}, {"Nome", "E"}, {"CPF/CNPJ", "E"}, {"Matrícula", "D"},
                                                  {"Endereço", "E"}, {"Número", "D"}, {"CEP", "E"}, {"Bairro", "E"},
                                                  {"Distrito", "E"}, {"Município", "E"}, {"UF", "E"}}
    ''' <summary>
    ''' There are eleven select entries, matched by position to the eleven caption rows.
    ''' PesquisarConsumidor uses these arrays whatever table name it receives, so any table searched
    ''' through it must have every column listed here.
    ''' </summary>
    Private p7_consumidor_colunasLista As String() = {" `id`", "`nome`", "`cpf_cnpj`", "`matricula`", "`endereco`",
                                                      "`numero`", "`cep`", "`bairro`", "`distrito`", "`municipio`", "`uf`"}
    Private p8_consumidor_colunasFiltro As String() = {"`id`", "`nome`", "`cpf_cnpj`", "`matricula`", "`endereco`",
                                                       "`numero`", "`cep`", "`bairro`", "`distrito`", "`municipio`", "`uf`"}

    ' Tarifa Social - Modelo de um objeto de pesquisa
    Private p6_consumidor_nis_colunas As String(,) = {{"Cód UC", "D"}, {"Código", "D"}, {"Cód. Cons", "D"}, {"Nome", "E"},
                                                      {"CPF", "E"}, {"RG", "E"}, {"Status", "E"}}
    ''' <summary>
    ''' `id_uc` comes before `id` to follow the caption order 'Cód UC' then 'Código'. Captions and
    ''' values are paired by position, not by name, so swapping entries in only one array puts
    ''' captions over the wrong values.
    ''' </summary>
    Private p7_consumidor_nis_colunasLista As String() = {"`id_uc`", "`id`", "`id_consumidor`", "`nome`", "`cpf`", "`rg`", "`status`"}
    ''' <summary>
    ''' Like the other fields without a type, this is an Object-typed reference to the select array
    ''' itself. Both names share one array object.
    ''' </summary>
    Private p8_consumidor_nis_colunasFiltro = p7_consumidor_nis_colunasLista

    ' Dia de Vencimento - Modelo de um objeto de pesquisa
    Private p6_dia_vencimento_colunas As String(,) = {{"Código", "D"}, {"Dia Vencimento", "D"}, {"Ativo", "C"}}
    ''' <summary>
    ''' The flag shows 'Não' only when `ativo` is exactly 0. A value of 1, any other number, and
    ''' NULL all show 'Sim': for NULL, the comparison is not true and the else branch is taken.
    ''' CONVERT ... USING utf8 returns the label in the utf8 character set.
    ''' </summary>
    Private p7_dia_vencimento_colunasLista As String() = {"`id`", "`dia_vencimento`",
                                                          "CONVERT(IF(`ativo` = 0, 'Não', 'Sim') USING utf8) AS `ativo`"}
    ''' <summary>
    ''' The same expression without its alias, so it can be used outside a select list. It yields
    ''' the same 'Sim'/'Não' text the grid shows.
    ''' </summary>
    Private p8_dia_vencimento_colunasFiltro As String() = {"`id`", "`dia_vencimento`",
                                                           "CONVERT(IF(`ativo` = 0, 'Não', 'Sim') USING utf8)"}

    ' Colaborador - Modelo de um objeto de pesquisa
    Private p6Colaborador As String(,) = {{"Código", "D"}, {"Nome", "E"}, {"CPF", "E"}, {"RG", "E"}, {"Setor", "E"}, {"Profissão", "E"}}
    ''' <summary>
    ''' Only `id` is backtick-quoted. The other names are bare identifiers, which MySQL accepts only
    ''' while they are not reserved words.
    ''' </summary>
    Private p7Colaborador As String() = {"`id`", "nome", "cpf", "rg", "descricao_setor", "profissao"}
    Private p8Colaborador As String() = {"`id`", "nome", "cpf", "rg", "descricao_setor", "profissao"}

    ' Condutor - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_condutor_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_condutor_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_condutor_colunasFiltro As String() = {"`id`", "`descricao`"}
    ''' <summary>
    ''' Unlike the Private sets above, these arrays are Public. Code outside the module can hand
    ''' them to its own search window, and can also change them.
    ''' </summary>
    Public p6_Corrente_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7_Corrente_colunasLista As String() = {"`id`", "`descricao`"}
    Public p8_Corrente_colunasFiltro As String() = {"`id`", "`descricao`"}

    'Pesquisa de Bairro

    Public p6_logra_bairro_colunas As String(,) = {{"Código", "D"}, {"Bairro", "E"}, {"Distrito", "E"}, {"Município", "E"}, {"UF", "C"}}
    ''' <summary>
    ''' All location levels come as description columns of one source. The table text for this set
    ''' must name a table or view that already has all five columns, since nothing here adds a join.
    ''' </summary>
    Public p7_logra_bairro_colunasLista As String() = {"`id`", "`descricao`", "`descricao_distrito`", "`descricao_municipio`", "`descricao_uf`"}
    Public p8_logra_bairro_colunasFiltro As String() = {"`id`", "`descricao`", "`descricao_distrito`", "`descricao_municipio`", "`descricao_uf`"}

    ' Distrito - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_logra_distrito_colunas As String(,) = {{"Código", "D"}, {"Distrito", "E"}, {"Município", "E"}, {"UF", "C"}}
    ' ## p7------------------------------------------------------------------
    Public p7_logra_distrito_colunasLista As String() = {"`id`", "`descricao`", "`descricao_municipio`",
                                                         "`descricao_uf`"}
    ' ## p8------------------------------------------------------------------
    Public p8_logra_distrito_colunasFiltro As String() = {"`id`", "`descricao`", "`descricao_municipio`",
                                                          "`descricao_uf`"}

    ' Município - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_logra_municipio_colunas As String(,) = {{"Código", "D"}, {"Município", "E"}, {"UF", "C"}}
    ' ## p7------------------------------------------------------------------
    Public p7_logra_municipio_colunasLista As String() = {"`id`", "`descricao`", "`descricao_uf`"}
    ' ## p8------------------------------------------------------------------
    Public p8_logra_municipio_colunasFiltro As String() = {"`id`", "`descricao`", "`descricao_uf`"}

    ' Consumidor - Modelo de um objeto de pesquisa
    Public p6_consumidor_matricula_colunas As String(,) = {{"Código", "D"}, {"Rua", "E"}, {"CEP", "C"},
                                                           {"Bairro", "E"}, {"Distrito", "E"}, {"Município", "E"},
                                                           {"UF", "E"},
                                                           {"Região", "E"}}
    ''' <summary>
    ''' The two region flags become one label. Both true gives 'Urbana e Rural'; only
    ''' `regiao_urbana` gives 'Urbana'; only `regiao_rural` gives 'Rural'; both false gives ''.
    ''' Example: urbana = 1 and rural = 0 fails the first test, passes the second, and yields
    ''' 'Urbana'. With urbana = 1 and rural NULL, the first two tests are NULL, not true, and the
    ''' third is false, so the result is ''.
    ''' </summary>
    Public p7_consumidor_matricula_colunasLista As String() = {"`id`", "`descricao`", "`cep`", "`descricao_bairro`",
                                                               "`descricao_distrito`", "`descricao_municipio`",
                                                               "`descricao_uf`",
                                                               "IF(`regiao_urbana` AND `regiao_rural`, 'Urbana e Rural', IF(`regiao_urbana` AND NOT `regiao_rural`, 'Urbana', IF(NOT `regiao_urbana` AND `regiao_rural`, 'Rural', ''))) AS `regiao`"}
    Public p8_consumidor_matricula_colunasFiltro As String() = {" `nome`, `matricula`, `` "}
    ' ## p6------------------------------------------------------------------
    Public p6_logra_rua_colunas As String(,) = {{"Código", "D"}, {"Rua", "E"}, {"CEP", "C"}, {"Bairro", "E"},
                                                {"Distrito", "E"}, {"Município", "E"}, {"UF", "E"},
                                                {"Região", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_logra_rua_colunasLista As String() = {"`id`", "`descricao`", "`cep`", "`descricao_bairro`",
                                                    "`descricao_distrito`", "`descricao_municipio`",
                                                    "`descricao_uf`",
                                                    "IF(`regiao_urbana` AND `regiao_rural`, 'Urbana e Rural', IF(`regiao_urbana` AND NOT `regiao_rural`, 'Urbana', IF(NOT `regiao_urbana` AND `regiao_rural`, 'Rural', ''))) AS `regiao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_logra_rua_colunasFiltro As String() = {"`id`", "`descricao`", "`cep`", "`descricao_bairro`",
                                                     "`descricao_distrito`", "`descricao_municipio`",
                                                     "`descricao_uf`",
                                                     "IF(`regiao_urbana` AND `regiao_rural`, 'Urbana e Rural', IF(`regiao_urbana` AND NOT `regiao_rural`, 'Urbana', IF(NOT `regiao_urbana` AND `regiao_rural`, 'Rural', '')))"}

    ''' <summary>
    ''' This set uses the table aliases l, b, d, m and u. Those aliases must be defined in the table
    ''' text passed to the search form, so these arrays only work with a FROM fragment that
    ''' introduces exactly those letters. In the select list, b.nome, d.nome and m.nome are renamed
    ''' because all three are called nome. The filter list leaves out the AS names, since an alias
    ''' is only valid in the select list.
    ''' </summary>
    Public p6_logra_rua_fatwin_colunas As String(,) = {{"Código", "D"}, {"Rua", "E"}, {"CEP", "C"}, {"Bairro", "E"},
                                                       {"Distrito", "E"}, {"Município", "E"}, {"UF", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_logra_rua_fatwin_colunasLista As String() = {"l.cod", "l.nome", "l.cep", "b.nome AS bairro",
                                                           "d.nome AS distrito", "m.nome AS municipio", "u.uf"}
    ' ## p8------------------------------------------------------------------
    Public p8_logra_rua_fatwin_colunasFiltro As String() = {"l.cod", "l.nome", "l.cep", "b.nome", "d.nome", "m.nome",
                                                            "u.uf"}

    ' Motivo de Afericao Medidor - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_motivo_afericao_medidor As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Tipo", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_motivo_afericao_medidor As String() = {"`id`", "`descricao`", "`tipo`"}
    ' ## p8------------------------------------------------------------------
    Public p8_motivo_afericao_medidor As String() = {"`id`", "`descricao`", "`tipo`"}

    Public p6_motivoReprovacaoOs_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Ativo", "C"}}
    ''' <summary>
    ''' Here only `ativo` = 1 shows 'Sim'. A value of 0, 2 or NULL shows 'Não'. This is the opposite
    ''' default from the dia_vencimento set, where only 0 shows 'Não'. A row with `ativo` = 2 would
    ''' read 'Sim' there and 'Não' here.
    ''' </summary>
    Public p7_motivoReprovacaoOs_colunasLista As String() = {"`id`", "`descricao`",
                                                             "CONVERT(IF(`ativo` = 1, 'Sim', 'Não') USING utf8) AS `ativo`"}
    ''' <summary>
    ''' The filter form of the same expression, without the alias, so filtering compares against
    ''' 'Sim' or 'Não'.
    ''' </summary>
    Public p8_motivoReprovacaoOs_colunasFiltro As String() = {"`id`", "`descricao`",
                                                              "CONVERT(IF(`ativo` = 1, 'Sim', 'Não') USING utf8)"}

    Public p6_motivoCausas_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Ajuda", "E"}, {"Ativo", "C"}}
    ''' <summary>
    ''' Same 'Sim'/'Não' rule as the motivo_reprovacao set, with an extra `ajuda` text column
    ''' between the description and the flag.
    ''' </summary>
    Public p7_motivoCausas_colunasLista As String() = {"`id`", "`descricao`", "`ajuda`",
                                                             "CONVERT(IF(`ativo` = 1, 'Sim', 'Não') USING utf8) AS `ativo`"}
    Public p8_motivoCausas_colunasFiltro As String() = {"`id`", "`descricao`", "`ajuda`",
                                                              "CONVERT(IF(`ativo` = 1, 'Sim', 'Não') USING utf8)"}

    ' Medidor - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_medidor_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Número", "D"},
                                              {"Data de Fabricação", "C"}, {"Marca", "E"}, {"Tipo", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_medidor_colunasLista As String() = {"`id`", "`descricao`", "`numero`", "`data_fabricacao`",
                                                  "`marca`", "`tipo`"}
    ' ## p8------------------------------------------------------------------
    Public p8_medidor_colunasFiltro As String() = {"`id`", "`descricao`", "`numero`", "`data_fabricacao`",
                                                   "`marca`", "`tipo`"}


    ' Fabricante de Medidor - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Private p6_medidor_fabricante_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Private p7_medidor_fabricante_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Private p8_medidor_fabricante_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Família de Produtos - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Private p6_familia_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Private p7_familia_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Private p8_familia_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Família X Fornecedor - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Private p6_familia_fornecedor_colunas As String(,) = {{"Código", "D"}, {"Família", "E"}, {"Fornecedor", "E"}}
    ' ## p7------------------------------------------------------------------
    Private p7_familia_fornecedor_colunasLista As String() = {"`id`", "`descricao_familia`", "`descricao_fornecedor`"}
    ' ## p8------------------------------------------------------------------
    Private p8_familia_fornecedor_colunasFiltro As String() = {"`id`", "`descricao_familia`", "`descricao_fornecedor`"}

    ' Nacionalidade - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Private p6_nacionalidade_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Private p7_nacionalidade_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Private p8_nacionalidade_colunasFiltro = p7_nacionalidade_colunasLista

    ' OS - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_ordem_servico_colunas As String(,) = {{"Código", "D"}, {"Unidade Consumidora", "E"},
                                                    {"Solicitante", "E"}, {"CPF/CNPJ", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_ordem_servico_colunasLista As String() = {"`id`", "`nome`", "`nome_solicitante`", "`cpf_cnpj`"}
    ' ## p8------------------------------------------------------------------
    Public p8_ordem_servico_colunasFiltro As String() = {"`id`", "`nome`", "`nome_solicitante`", "`cpf_cnpj`"}

    ' Ocorrencia - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_ocorrencia_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Média", "D"}}
    ' ## p7------------------------------------------------------------------
    Public p7_ocorrencia_colunasLista As String() = {"`id`", "`descricao`", "`media`"}
    ' ## p8------------------------------------------------------------------
    Public p8_ocorrencia_colunasFiltro As String() = {"`id`", "`descricao`", "`media`"}

    ' Reclamação - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_reclamacao_colunas As String(,) = {{"Protocolo", "E"}, {"Nome", "E"}, {"Código da UC", "D"}}
    ' ## p7------------------------------------------------------------------
    Public p7_reclamacao_colunasLista As String() = {"`id`", "`nome`", "`id_uc`"}
    ' ## p8------------------------------------------------------------------
    Public p8_reclamacao_colunasFiltro As String() = {"`id`", "`nome`", "`id_uc`"}

    ' Rota - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_rota_colunas As String(,) = {{"Código", "D"}, {"Rota", "D"}}
    ' ## p7------------------------------------------------------------------
    Public p7_rota_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_rota_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Tensão - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_tensao_colunas As String(,) = {{"Código", "D"}, {"Tensão", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_tensao_colunasLista As String() = {"`id`", "`tensao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_tensao_colunasFiltro As String() = {"`id`", "`tensao`"}

    ' Tipo de Fases - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_tipo_fases_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_tipo_fases_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_tipo_fases_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Tipo Grandeza da leitura do medidor 
    ' ## p6------------------------------------------------------------------
    Public p6_GrandezaMedida_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_GrandezaMedida_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_GrandezaMedida_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Tipo de Medicao - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_tipo_medicao_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_tipo_medicao_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_tipo_medicao_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Tipo de Medidor - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_tipo_medidor_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_tipo_medidor_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_tipo_medidor_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Padrao de Medicao - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_PadraoMedicao_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_PadraoMedicao_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_PadraoMedicao_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Tipo de Tensão da Unidade de Medição - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_tipo_tensao_unidade_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_tipo_tensao_unidade_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_tipo_tensao_unidade_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Tipo de Tensão Nominal - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_tipo_tensao_nominal_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_tipo_tensao_nominal_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Public p8_tipo_tensao_nominal_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' UC - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_uc_colunas As String(,) = {{"Código", "D"}, {"Nome", "E"}, {"Sequência", "D"},
                                         {"Rota", "D"}, {"Grupo", "D"}}
    ' ## p7------------------------------------------------------------------
    Public p7_uc_colunasLista As String() = {"`id`", "`nome`", "`sequencia`", "`rota`", "`grupo`"}
    ' ## p8------------------------------------------------------------------
    Public p8_uc_colunasFiltro As String() = {"`id`", "`nome`", "`sequencia`", "`rota`", "`grupo`"}

    ' Transferência de UC - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------------------
    Public p6_uc_transf_colunas As String(,) = {{"Protocolo", "E"}, {"Código da UC", "D"},
                                                {"Nome do Consumidor", "E"}}
    ' ## p7------------------------------------------------------------------
    Public p7_uc_transf_colunasLista As String() = {"`protocolo`", "`id`", "`nome`"}
    ' ## p8------------------------------------------------------------------
    Public p8_uc_transf_colunasFiltro As String() = {"`protocolo`", "`id`", "`nome`"}

    ' Armazém  - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------
    Public p6_codigo_almox_colunas As String(,) = {{"Código do Almox", "D"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------
    Public p7_codigo_almox_colunasLista As String() = {"`id`", "`descricao`"}
    ' ## p8------------------------------------------------------
    Public p8_codigo_almox_colunasFiltro As String() = {"`id`", "`descricao`"}

    ' Fornecedor - Modelo de um objeto de pesquisa
    ' ## p6------------------------------------------------------
    Public p6_fornecedor_colunas As String(,) = {{"Código", "D"}, {"Nome", "E"}}
    ' ## p7------------------------------------------------------
    Public p7_fornecedor_colunasLista As String() = {"`id`", "`nome`"}
    ' ## p8------------------------------------------------------
    Public p8_fornecedor_colunasFiltro As String() = {"`id`", "`nome`"}

    ' Feriados- 
    ' ## p6------------------------------------------------------
    Private p6_feriados_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}, {"Data", "C"}, {"Tipo", "C"}}
    ' ## p7------------------------------------------------------
    Private p7_feriados_colunasLista As String() = {
        "`id`", "`descricao`", "`data`", "IF(`tipo` = 'M', 'MUNICIPAL', IF(`tipo` = 'F', 'FEDERAL', 'ESTADUAL')) AS `tipo`"
    }
    ' ## p8------------------------------------------------------
    Private p8_feriados_colunasFiltro As String() = {
        "`id`", "`descricao`", "`data`", "IF(`tipo` = 'M', 'MUNICIPAL', IF(`tipo` = 'F', 'FEDERAL', 'ESTADUAL'))"
    }

    ''' <summary>
    ''' The code column uses the letter 'C' where most sets use 'D'. The four captions pair with
    ''' `num`, `descri`, `datanova` and `valor`, the columns PesquisarCodigoValorTaxaFaturamento
    ''' reads.
    ''' </summary>
    Public p6_cod_taxa_vlr_fat As String(,) = {{"Código", "C"}, {"Descrição", "E"}, {"Vigência", "C"},
                                           {"Valor", "D"}}

    Public p7_cod_taxa_vlr_fat As String() = {"`num`",
                                          "`descri`", "`datanova`", "`valor`"}
    ''' <summary>
    ''' The filter covers the same four columns as the select list, in the same order.
    ''' </summary>
    Public p8_cod_taxa_vlr_fat As String() = {"`num`", "`descri`", "`datanova`", "`valor`"}

    '----------------------------------------- sub_ordem
    Private p6_sub_ordem_vida As String(,) = {{"Sub-Ordem", "C"}, {"Descrição", "E"}}
    ' ## p7------------------------------------------------------------------
    Private p7_sub_ordem_vida As String() = {"`sub_ordem`", "`descricao`"}
    ' ## p8------------------------------------------------------------------
    Private p8_sub_ordem_vida As String() = {"`sub_ordem`", "`descricao`"}


    '-----------------------------------   Parcelamento OS Repactuação  --------------------------------------
    Public p6_os_antecipacao_parcelamento_colunas As String(,) = {{"Protocolo", "E"}, {"Sub_Protocolo", "E"},
                                                                  {"Nome", "E"}, {"ZLC", "E"},
                                                                  {"Observacao", "H"}}
    ''' <summary>
    ''' Every column is qualified with its table because the search reads a join of
    ''' `atendimento_comercial`, `uc` and `consumidor`. The join conditions show that both `uc` and
    ''' `consumidor` have an `id` column, so unqualified shared names would be ambiguous.
    ''' </summary>
    Public p7_os_antecipacao_parcelamento_colunasLista As String() = {"`atendimento_comercial`.`protocolo`",
                                                                      "`atendimento_comercial`.`sub_protocolo`",
                                                                      "`consumidor`.`nome`", "`uc`.`zlc`",
                                                                      "`atendimento_comercial`.`observacao`"}
    ''' <summary>
    ''' Only three of the five displayed columns are offered for filtering. Sub-protocol and
    ''' observation are shown but left out of this array.
    ''' </summary>
    Public p8_os_antecipacao_parcelamento_colunasFiltro As String() = {"`atendimento_comercial`.`protocolo`",
                                                                       "`consumidor`.`nome`", "`uc`.`zlc`"}

    '-------------------------------------------------------------------------------------------------------------
    '----------------------------------- Plano de Contas -------------------------------------
    Public p6_plano_contas_colunas As String(,) = {{"id", "D"}, {"conta", "D"}, {"descricao", "E"}}

    ''' <summary>
    ''' These names are unquoted and capitalised unlike the captions. MySQL column names are not
    ''' case sensitive, so `Id` reaches the `id` column. The three entries line up with the three
    ''' caption rows.
    ''' </summary>
    Public p7_plano_contas_colunasLista As String() = {"Id",
                                                           "Conta", "Descricao"}
    ''' <summary>
    ''' The filter repeats the select list entry for entry.
    ''' </summary>
    Public p8_plano_contas_colunasFiltro As String() = {"Id", "Conta", "Descricao"}


    ''' <summary>
    ''' The captions here are written as lower-case field names. They pair by position with the two
    ''' entries that follow.
    ''' </summary>
    Public p6_historico_padrao_colunas As String(,) = {{"id", "D"}, {"descricao", "E"}}

    Public p7_historico_padrao_colunasLista As String() = {"Id",
                                                            "Descricao"}
    Public p8_historico_padrao_colunasFiltro As String() = {"Id",
                                                             "Descricao"}


    '---------------------------------------------------------------------------------------
    '-------------------------motivos dec_fec----------------------------- 
    Public p6_origem_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ''' <summary>
    ''' The four dec_fec lookups (origem, Tipo, Causa, Detalhe) share the same two captions. They
    ''' differ only in the name of the text column beside `id`.
    ''' </summary>
    Public p7_origem_colunasLista As String() = {"`id`", "`origem`"}
    Public p8_origem_colunasFiltro As String() = {"`id`", "`origem`"}

    Public p6_Tipo_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    ''' <summary>
    ''' `Tipo` and a lower-case `tipo` reach the same MySQL column, because column names ignore
    ''' case.
    ''' </summary>
    Public p7_Tipo_colunasLista As String() = {"`id`", "`Tipo`"}
    Public p8_Tipo_colunasFiltro As String() = {"`id`", "`Tipo`"}

    Public p6_Causa_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7_Causa_colunasLista As String() = {"`id`", "`Causa`"}
    Public p8_Causa_colunasFiltro As String() = {"`id`", "`Causa`"}

    Public p6_Detalhe_colunas As String(,) = {{"Código", "D"}, {"Descrição", "E"}}
    Public p7_Detalhe_colunasLista As String() = {"`id`", "`Detalhe`"}
    Public p8_Detalhe_colunasFiltro As String() = {"`id`", "`Detalhe`"}

    ''' <summary>
    ''' This set is Private, so it reaches a search window only through PesquisarLimites. The eight
    ''' captions match the eight columns by position.
    ''' </summary>
    Private p6_Limites_colunas As String(,) = {{"Código", "D"}, {"Conjunto", "E"}, {"Nome Conjunto", "E"},
                                               {"Data Inicio", "E"}, {"Data Fim", "E"}, {"Período", "E"},
                                               {"DEC", "E"}, {"FEC", "E"}}
    Private p7_Limites_colunasLista As String() = {"`id`", "`conjunto`", "`nome_conjunto`", "`data_inicio`",
                                                   "`data_fim`", "`periodo`", "`dec`", "`fec`"}
    Private p8_Limites_colunasFiltro As String() = {"`id`", "`conjunto`", "`nome_conjunto`", "`data_inicio`",
                                                    "`data_fim`", "`periodo`", "`dec`", "`fec`"}
    ''' <summary>
    ''' The 'Sigla' column carries the 'D' code, like the numeric-looking columns elsewhere. The
    ''' three captions pair with the three unquoted names below.
    ''' </summary>
    Public p6_Conjunto_colunas As String(,) = {{"id", "D"}, {"Sigla", "D"}, {"descricao", "E"}}
    Public p7_Conjunto_colunasLista As String() = {"Id", "Sigla", "Descricao"}
    Public p8_Conjunto_colunasFiltro As String() = {"Id", "Sigla", "Descricao"}

    '----------------------------------------------

    Public Sub PesquisarSetores(ByRef Form_Owner As Form, ByVal Method_Owner As String, _
                          Optional ByVal Criterion As String = "", _
                          Optional ByVal Parameter As Object = Nothing, _
                          Optional ByVal Order_List As String = "")
        ' Each call builds a fresh window, so settings never carry over from an earlier search.
        ' Several search windows can be open at once.
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Setores"
            .p1FormOrigem = Form_Owner
            .p2MetodoOrigem = Method_Owner
            ' The database name from strBD_LinkCenter is joined unquoted in front of the quoted
            ' table name. The result has the form <database>.`setor_clas_comercial`, so the name
            ' must be a bare identifier needing no quoting.
            .p3Tabela = classPrincipal.strBD_LinkCenter & ".`setor_clas_comercial`"
            ' Criterion is forwarded untouched and is empty by default.
            .p4CriterioOpcional = Criterion
            .p5OrdemListagem = Order_List
            ' Captions and columns are written inline, not taken from module fields. Editing them
            ' affects only this search.
            .p6Colunas = {{"Código", "D"}, {"Descrição", "E"}}
            .p7ColunasLista = {"`id`", "`descricao`"}
            ' This is the same array just assigned as the select list, so both properties hold one
            ' array object.
            .p8ColunasFiltro = .p7ColunasLista
            .p9RetornarResultado = True
            ' These four properties are set explicitly here. Most subs further down leave them at
            ' whatever value a new form starts with. Parameter is forwarded as received, Nothing
            ' by default.
            .p10GroupBy = String.Empty
            .p11QtdeColunasRetorno = 0
            .p12ParamOpcional = Parameter
            .p13ParamConsultaPreenchida = True
            ' Show does not wait for the window to close and makes Form_Owner its owner. It is the
            ' last step, so every property is already assigned when the window appears. The sub
            ' returns while the search is still open.
            .Show(Form_Owner)
        End With
    End Sub

    Public Sub PesquisarPostoAtendimento(ByRef Form_Owner As Form, ByVal Method_Owner As String, _
                          Optional ByVal Criterion As String = "", _
                          Optional ByVal Parameter As Object = Nothing, _
                          Optional ByVal Order_List As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Posto de Atendimento"
            .p1FormOrigem = Form_Owner
            .p2MetodoOrigem = Method_Owner
            .p3Tabela = classPrincipal.strBD_LinkCenter & ".`posto_atendimento`"
            .p4CriterioOpcional = Criterion
            .p5OrdemListagem = Order_List
            ' Adds a city column, `ds_cidade`, to the two used by the sector search. The rest of
            ' the setup mirrors PesquisarSetores, including the four extra properties.
            .p6Colunas = {{"Código", "D"}, {"Descrição", "E"}, {"Cidade", "E"}}
            .p7ColunasLista = {"`id`", "`descricao`", "`ds_cidade`"}
            .p8ColunasFiltro = .p7ColunasLista
            .p9RetornarResultado = True
            .p10GroupBy = String.Empty
            .p11QtdeColunasRetorno = 0
            .p12ParamOpcional = Parameter
            .p13ParamConsultaPreenchida = True
            .Show(Form_Owner)
        End With
    End Sub

    Public Sub PesquisarLograMunicipio(ByRef Form_Owner As Form, ByVal Method_Owner As String,
                          Optional ByVal Criterion As String = "",
                          Optional ByVal Parameter As Object = Nothing,
                          Optional ByVal Order_List As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Município"
            .p1FormOrigem = Form_Owner
            .p2MetodoOrigem = Method_Owner
            .p3Tabela = classPrincipal.strBD_LinkCenter & ".`logra_municipio`"
            .p4CriterioOpcional = Criterion
            .p5OrdemListagem = Order_List
            ' These captions and columns match the p6/p7_logra_municipio fields entry for entry,
            ' but they are separate arrays. Editing one set leaves the other unchanged.
            .p6Colunas = {{"Código", "D"}, {"Município", "E"}, {"UF", "C"}}
            .p7ColunasLista = {"`id`", "`descricao`", "`descricao_uf`"}
            .p8ColunasFiltro = .p7ColunasLista
            .p9RetornarResultado = True
            .p10GroupBy = String.Empty
            .p11QtdeColunasRetorno = 0
            .p12ParamOpcional = Parameter
            .p13ParamConsultaPreenchida = True
            .Show(Form_Owner)
        End With
    End Sub

    Public Sub PesquisarAgrupamento(ByVal pFormOrigem As Form, _
                       ByVal pMetodoOrigem As String, _
                       Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Agrupamentos"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' The table name has no database prefix, so MySQL resolves it in the connection's
            ' current database.
            .p3Tabela = "`agrupamento`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            ' The Private module arrays are handed over as references. Every window opened by this
            ' sub receives the same three array objects.
            .p6Colunas = p6_agrupamento_colunas
            .p7ColunasLista = p7_agrupamento_colunasLista
            .p8ColunasFiltro = p8_agrupamento_colunasFiltro
            .p9RetornarResultado = True
            ' p10 to p13 are never set in this sub, so they keep the values a new form starts
            ' with.
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarLimites(ByVal pFormOrigem As Form,
                      ByVal pMetodoOrigem As String,
                      Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Limites"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' Like the agrupamento search, the table is resolved in the current database because
            ' it has no prefix.
            .p3Tabela = "`dec_fec_limites`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_Limites_colunas
            .p7ColunasLista = p7_Limites_colunasLista
            .p8ColunasFiltro = p8_Limites_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub
    Public Sub PesquisarConjunto(ByVal pFormOrigem As Form,
                       ByVal pMetodoOrigem As String,
                       Optional ByVal pCriterioOpcional As String = "", Optional pBanco As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Conjunto Elétrico"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' If pBanco is left at its empty default, the table text becomes .`conjunto_eletrico`,
            ' starting with a dot. If a caller passes a database name, the text becomes that name
            ' followed by .`conjunto_eletrico`.
            .p3Tabela = pBanco & ".`conjunto_eletrico`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_Conjunto_colunas
            .p7ColunasLista = p7_Conjunto_colunasLista
            .p8ColunasFiltro = p8_Conjunto_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub
    ' OK - Pesquisar Banco
    Public Sub PesquisarBancos(ByVal pFormOrigem As Form,
                           ByVal pMetodoOrigem As String,
                           Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Bancos"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`banco`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            ' Uses the banco set, whose last column is the type label computed in SQL rather than
            ' the raw code.
            .p6Colunas = p6_banco_colunas
            .p7ColunasLista = p7_banco_colunasLista
            .p8ColunasFiltro = p8_banco_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    ' OK - Pesquisar Nacionalidade
    Public Sub PesquisarNacionalidade(ByVal pFormOrigem As Form,
                           ByVal pMetodoOrigem As String,
                           Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Nacionalidade"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`nacionalidade`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_nacionalidade_colunas
            .p7ColunasLista = p7_nacionalidade_colunasLista
            ' This field is Object-typed. Assigning it to the property relies on the conversion at
            ' run time that Option Strict off allows, and the underlying object is the select
            ' array itself.
            .p8ColunasFiltro = p8_nacionalidade_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    ' OK - Pesquisar Carga do Equipamento
    Public Sub PesquisarCargaEquipamento(ByVal pFormOrigem As Form,
                                         ByVal pMetodoOrigem As String,
                                         Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Cargas de Equipamento"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`carga_equipamento`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_carga_equipamento_colunas
            .p7ColunasLista = p7_carga_equipamento_colunasLista
            .p8ColunasFiltro = p8_carga_equipamento_colunasFiltro
            ' Of its neighbours, only this search also sets p13ParamConsultaPreenchida. Its order
            ' relative to p9 does not matter as long as both come before Show.
            .p13ParamConsultaPreenchida = True
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    ' OK - Pesquisar Colaborador
    Public Sub PesquisarColaborador(ByVal pFormOrigem As Form,
                          ByVal pMetodoOrigem As String,
                          Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Colaboradores"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' Here the database name is backtick-quoted too, so it may hold characters a bare
            ' identifier could not.
            .p3Tabela = "`" & classPrincipal.strBD_Veiculos & "`.`colaborador`"
            .p4CriterioOpcional = pCriterioOpcional
            ' Rows are listed in `id` order instead of being left to the form's default.
            .p5OrdemListagem = "`id`"
            .p6Colunas = p6Colaborador
            .p7ColunasLista = p8Colaborador
            .p8ColunasFiltro = p8Colaborador
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    ' Pesquisar Consumidor

    Public Sub PesquisarConsumidor(ByVal pFormOrigem As Form, ByVal pMetodoOrigem As String, pTabela As String,
                                   Optional pCriterioOpcional As String = "",
                           Optional ByVal pParametroOpcional As Object = Nothing)
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        ' The title depends on pTabela: 'consumidor' and 'reclamante' get their own titles, and
        ' any other name gets plain 'Pesquisar'. Under the default Option Compare Binary the match
        ' is case sensitive, so 'Consumidor' gets the plain title.
        Select Case pTabela
            Case "consumidor"
                Form_Loader.p0TituloJanelaPesquisa = "Pesquisar Consumidores"
            Case "reclamante"
                Form_Loader.p0TituloJanelaPesquisa = "Pesquisar Reclamantes"
            Case Else
                Form_Loader.p0TituloJanelaPesquisa = "Pesquisar"
        End Select
        With Form_Loader
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' pTabela is used unquoted as the whole table text. The consumer column set is then
            ' queried from whichever table is named, and that table must have all eleven columns.
            .p3Tabela = pTabela
            .p4CriterioOpcional = pCriterioOpcional
            ' Rows are sorted by name, and rows with equal names by `id`.
            .p5OrdemListagem = "`nome`, `id`"
            .p6Colunas = p6_consumidor_colunas
            .p7ColunasLista = p7_consumidor_colunasLista
            .p8ColunasFiltro = p8_consumidor_colunasFiltro
            .p9RetornarResultado = True
            ' pParametroOpcional is forwarded unchanged. p13 is not set for this search.
            .p12ParamOpcional = pParametroOpcional
            .Show(pFormOrigem)
        End With
    End Sub

    ' Pesquisar Contato
    Public Sub PesquisarContato(ByVal pFormOrigem As Form,
                                   ByVal pMetodoOrigem As String,
                                   Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Contatos"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' Both the database name and the table name are unquoted here. Neither may need
            ' identifier quoting.
            .p3Tabela = classPrincipal.strBD_Almox & ".fornecedor_contato"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "nome"
            ' There are eight captions for eight column names. Unlike most sets, the names below
            ' carry no backticks.
            .p6Colunas = New String(,) {{"Código", "D"}, {"Nome", "E"}, {"Endereço", "E"}, {"Cidade", "E"},
                                        {"UF", "E"}, {"Email", "E"}, {"Telefone", "E"}, {"Celular", "E"}}
            .p7ColunasLista = New String() {"id", "nome", "endereco", "cidade", "uf", "email", "telefone", "celular"}
            .p8ColunasFiltro = New String() {"id", "nome", "endereco", "cidade", "uf", "email", "telefone", "celular"}
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    ' OK - Pesquisar Dias do Vencimento
    Public Sub PesquisarDiaVencimento(ByVal pFormOrigem As Form,
                                   ByVal pMetodoOrigem As String,
                                   Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Dias de Vencimento"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`dia_vencimento`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            ' Uses the dia_vencimento set, whose 'Ativo' column is the computed 'Sim'/'Não' label.
            .p6Colunas = p6_dia_vencimento_colunas
            .p7ColunasLista = p7_dia_vencimento_colunasLista
            .p8ColunasFiltro = p8_dia_vencimento_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    ' OK - Pesquisar Familia de Produtos

    Public Sub PesquisarFamilia(ByVal pFormOrigem As Form,
                              ByVal pMetodoOrigem As String,
                              Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Famílias"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`familia`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_familia_colunas
            .p7ColunasLista = p7_familia_colunasLista
            ' The filter array is separate from the select array, though its contents are equal.
            .p8ColunasFiltro = p8_familia_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub
    ' OK - Pesquisar Famílias X Fornecedores
    Public Sub PesquisarFamiliaFornecedor(ByVal pFormOrigem As Form,
                                ByVal pMetodoOrigem As String,
                                Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Famílias x Fornecedores"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`familia_fornecedor`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_familia_fornecedor_colunas
            ' `descricao_familia` and `descricao_fornecedor` must already be columns of
            ' `familia_fornecedor`, because the table text adds no join.
            .p7ColunasLista = p7_familia_fornecedor_colunasLista
            .p8ColunasFiltro = p8_familia_fornecedor_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarFeriados(ByVal pFormOrigem As Form, _
                               ByVal pMetodoOrigem As String, _
                               Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Feriados"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`feriados`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_feriados_colunas
            ' The 'Tipo' column is computed in SQL. 'M' shows MUNICIPAL, 'F' shows FEDERAL, and
            ' every other value, NULL included, shows ESTADUAL.
            .p7ColunasLista = p7_feriados_colunasLista
            .p8ColunasFiltro = p8_feriados_colunasFiltro
            .p9RetornarResultado = True
            ' Like PesquisarCargaEquipamento, this search sets p13ParamConsultaPreenchida before
            ' Show.
            .p13ParamConsultaPreenchida = True
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarFornecedor(ByVal pFormOrigem As Form, _
                                   ByVal pMetodoOrigem As String, _
                                   Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Fornecedor"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' The database name is backtick-quoted, as in PesquisarColaborador, and the order is
            ' by supplier name.
            .p3Tabela = "`" & classPrincipal.strBD_Almox & "`.`fornecedor`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`nome`"
            .p6Colunas = {{"Código", "D"}, {"Nome/Razão Social", "E"}, {"CNPJ", "E"}, {"Endereço", "E"}, {"Cidade", "E"},
                          {"UF", "E"}, {"Telefone", "E"}, {"Conta Contábil", "E"}}
            ' Captions pair with columns by position. 'Cidade' sits over `municipio` and 'Conta
            ' Contábil' over `conta_ctb`, so reordering either array alone mislabels the grid.
            .p7ColunasLista = {"id", "nome", "cnpj", "endereco", "municipio", "uf", "telefone", "conta_ctb"}
            .p8ColunasFiltro = {"id", "nome", "cnpj", "endereco", "municipio", "uf", "telefone", "conta_ctb"}
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub


    Public Sub PesquisarMotivoAlteracaoCarga(ByVal pFormOrigem As Form,
                                     ByVal pMetodoOrigem As String,
                                     Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Motivos para Alteração de Carga"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`carga_motivo`"
            .p4CriterioOpcional = pCriterioOpcional
            ' The listing is sorted by description text, not by code.
            .p5OrdemListagem = "`descricao`"
            .p6Colunas = New String(,) {{"Código", "D"}, {"Descrição", "E"}}
            .p7ColunasLista = New String() {"`id`", "`descricao`"}
            .p8ColunasFiltro = New String() {"`id`", "`descricao`"}
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarMotivoReprovacaoOs(ByVal pFormOrigem As Form,
                                           ByVal pMetodoOrigem As String,
                                           Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Motivos de Reprovação de OS"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`motivo_reprovacao`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`descricao`"
            ' Uses the set where 'Ativo' reads 'Sim' only for `ativo` = 1.
            .p6Colunas = p6_motivoReprovacaoOs_colunas
            .p7ColunasLista = p7_motivoReprovacaoOs_colunasLista
            .p8ColunasFiltro = p8_motivoReprovacaoOs_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarMotivoCausas(ByVal pFormOrigem As Form,
                                           ByVal pMetodoOrigem As String,
                                           Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Motivos de Causas de OS"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`motivo_causas`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`descricao`"
            ' Same 'Ativo' rule as the reprovação search, with the extra `ajuda` column.
            .p6Colunas = p6_motivoCausas_colunas
            .p7ColunasLista = p7_motivoCausas_colunasLista
            .p8ColunasFiltro = p8_motivoCausas_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarPlanoContasContabil(ByVal pFormOrigem As Form,
                                         ByVal pMetodoOrigem As String,
                                         Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Plano de Contas Contábil"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' This search reads `ctb_plano_contas`, while PesquisarCTBPlanoContas below reads
            ' `plano_contas` in the same database. The two return different tables and are not
            ' interchangeable.
            .p3Tabela = "`" & classPrincipal.strBD_Contab & "`.`ctb_plano_contas`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`conta`"
            .p6Colunas = New String(,) {{"Conta", "D"}, {"Descrição", "E"}}
            ' The column names are unquoted and upper-case, and one has accented letters. MySQL
            ' matches column names regardless of case, so they must equal real column names apart
            ' from case.
            .p7ColunasLista = New String() {"CONTA", "DESCRIÇÃO"}
            .p8ColunasFiltro = New String() {"CONTA", "DESCRIÇÃO"}
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarTarifaSocial(ByVal pFormOrigem As Form, ByVal pMetodoOrigem As String,
                                    Optional ByVal pCriterioOpcional As String = "")

        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Tarifas Sociais"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`tarifa_social`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_consumidor_nis_colunas
            .p7ColunasLista = p7_consumidor_nis_colunasLista
            ' This is an Object-typed alias of the select array, converted to the property type
            ' when it is assigned.
            .p8ColunasFiltro = p8_consumidor_nis_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    ' OK - Pesquisar Unidade Consumidora

    Public Sub PesquisarUnidadeConsumidora(ByVal pFormOrigem As Form,
                            ByVal pMetodoOrigem As String,
                            Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Unidades Consumidoras"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' The table has no database prefix, so it is resolved in the current database.
            .p3Tabela = "`uc`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = ""
            .p6Colunas = p6_uc_colunas
            .p7ColunasLista = p7_uc_colunasLista
            .p8ColunasFiltro = p8_uc_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub
    Public Sub PesquisarCodigoValorTaxaFaturamento(ByVal pFormOrigem As Form,
                                      ByVal pMetodoOrigem As String,
                                      Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Códigos e Valores das Taxas no Sistema de Faturamento"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' The database prefix from strBD_FatWin is joined unquoted to the quoted `codigos`
            ' table.
            .p3Tabela = classPrincipal.strBD_FatWin & ".`codigos`"
            ' pCriterioOpcional must not be Nothing, because reading Length on Nothing throws
            ' NullReferenceException. The empty default takes the Else branch.
            If pCriterioOpcional.Length > 0 Then
                ' The caller's criterion is kept, and the fixed prefix test is appended with AND.
                ' Example: '`valor` > 10' becomes '`valor` > 10 AND LEFT(`num`, 4) = '9040''. AND
                ' binds tighter than OR, so a caller criterion 'a OR b' ends up restricting only
                ' b. Wrap it in parentheses to restrict both parts.
                .p4CriterioOpcional = pCriterioOpcional & " AND LEFT(`num`, 4) = '9040'"
            Else
                ' With no caller criterion, only rows whose `num` begins with those four
                ' characters are listed.
                .p4CriterioOpcional = "LEFT(`num`, 4) = '9040'"
            End If
            .p5OrdemListagem = "`num`"
            .p6Colunas = p6_cod_taxa_vlr_fat
            .p7ColunasLista = p7_cod_taxa_vlr_fat
            .p8ColunasFiltro = p8_cod_taxa_vlr_fat
            .p9RetornarResultado = True
            ' The group-by is set explicitly to empty, as in the searches at the top.
            .p10GroupBy = ""
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarSubOrdemVida(ByVal pFormOrigem As Form,
                                           ByVal pMetodoOrigem As String,
                                           Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Sub Ordem"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = classPrincipal.strBD_Vida & ".`cad_ordem`"
            ' Same rule as above: the criterion must not be Nothing, and an empty one takes the
            ' Else branch.
            If pCriterioOpcional.Length > 0 Then
                ' Appends the fixed `modelo_ordem` condition with AND. A caller criterion
                ' containing OR needs parentheses to be restricted as a whole.
                .p4CriterioOpcional = pCriterioOpcional & " AND modelo_ordem  = 'ODI'"
            Else
                .p4CriterioOpcional = " modelo_ordem  = 'ODI'"
            End If
            .p5OrdemListagem = "`sub_ordem`"
            .p6Colunas = p6_sub_ordem_vida
            .p7ColunasLista = p7_sub_ordem_vida
            .p8ColunasFiltro = p8_sub_ordem_vida
            .p9RetornarResultado = True
            ' In this module the same property receives Nothing, caller objects, an empty string
            ' and, here, the Boolean True.
            .p12ParamOpcional = True
            .Show(pFormOrigem)
        End With
    End Sub


    ' Pesquisar Os Antecipação 
    Public Sub PesquisarOsAtencipacao(ByVal pFormOrigem As Form,
                                      ByVal pMetodoOrigem As String, ByVal modRelatorio As Object,
                                      Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Atencipacao de Parcelamento"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' The table text is a FROM fragment with two LEFT JOINs. Each `atendimento_comercial`
            ' row is kept even without a matching `uc` or `consumidor` row, and the columns from
            ' the missing side come back NULL. vbCrLf only breaks the text into lines, and SQL
            ' treats it as whitespace.
            .p3Tabela = "`atendimento_comercial`" & vbCrLf &
                "LEFT JOIN `uc` ON `uc`.`id` = `atendimento_comercial`.`id_uc` " & vbCrLf &
                "LEFT JOIN `consumidor` ON `consumidor`.`id` = `atendimento_comercial`.`id_consumidor` "
            ' The fixed criterion keeps rows whose classification code is 90 and whose observation
            ' is none of '', 'Outros' or 'Antecipação Parcelamento'. A NULL observation makes NOT
            ' IN yield NULL, so such rows are left out as well.
            .p4CriterioOpcional = "`atendimento_comercial`.`observacao` NOT IN ('', 'Outros', 'Antecipação Parcelamento') AND `atendimento_comercial`.`codigo_classificacao_comercial` = 90"
            ' `protocolo` is unqualified here. It resolves only while `atendimento_comercial` is
            ' the only joined table with a column of that name.
            .p5OrdemListagem = "`protocolo`"
            .p6Colunas = p6_os_antecipacao_parcelamento_colunas
            .p7ColunasLista = p7_os_antecipacao_parcelamento_colunasLista
            .p8ColunasFiltro = p8_os_antecipacao_parcelamento_colunasFiltro
            .p9RetornarResultado = True
            .p12ParamOpcional = ""
            ' The caller's modRelatorio object and the os_antecipicao flag are handed to the form.
            ' Together with the image column set up next, they are specific to this search.
            .modRelatorio = modRelatorio
            .os_antecipicao = True
            ' Configures the form's image column: an empty header, the name cVisualizarProtocolo,
            ' and the printer image from the project resources. Any code that finds the column by
            ' name must use that exact string.
            With .column_Image_Visualizar_Protocolo
                .HeaderText = ""
                .Name = "cVisualizarProtocolo"
                .Image = My.Resources.printer
            End With
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarCTBPlanoContas(ByVal pFormOrigem As Form,
                                  ByVal pMetodoOrigem As String,
                                  Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Plano de Contas Contábil"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' Reads `plano_contas` from the accounting database, quoting both names, with the
            ' Plano de Contas column set.
            .p3Tabela = "`" & classPrincipal.strBD_Contab & "`.`plano_contas`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`id`"
            .p6Colunas = p6_plano_contas_colunas
            .p7ColunasLista = p7_plano_contas_colunasLista
            .p8ColunasFiltro = p8_plano_contas_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    Public Sub PesquisarCTBHistorico(ByVal pFormOrigem As Form,
                                     ByVal pMetodoOrigem As String,
                                     Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Histórico Contas Contábil"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' Uses the same quoted accounting database prefix as the chart-of-accounts search,
            ' with the historico_padrao set.
            .p3Tabela = "`" & classPrincipal.strBD_Contab & "`.`historico_padrao`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`id`"
            .p6Colunas = p6_historico_padrao_colunas
            .p7ColunasLista = p7_historico_padrao_colunasLista
            .p8ColunasFiltro = p8_historico_padrao_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub
    '---------------------------------------------------------------------------------------------------------------------
    Public Sub PesquisarOrigem(ByVal pFormOrigem As Form,
                                                     ByVal pMetodoOrigem As String,
                                                     Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Motivos de Origem de OS"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            .p3Tabela = "`dec_fec_origem`"
            .p4CriterioOpcional = pCriterioOpcional
            ' All four dec_fec lookups are listed in `id` order.
            .p5OrdemListagem = "`id`"
            .p6Colunas = p6_origem_colunas
            .p7ColunasLista = p7_origem_colunasLista
            .p8ColunasFiltro = p8_origem_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub
    '---------------------------------------------------------------------------------------------------------------------
    Public Sub PesquisarTipo(ByVal pFormOrigem As Form,
                                                    ByVal pMetodoOrigem As String,
                                                    Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Motivos de Tipo de OS"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' The capital T in the table name is kept as written. On a server where table names
            ' are case sensitive, it must match the real table's case exactly.
            .p3Tabela = "`dec_fec_Tipo`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`id`"
            .p6Colunas = p6_Tipo_colunas
            .p7ColunasLista = p7_Tipo_colunasLista
            .p8ColunasFiltro = p8_Tipo_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    '---------------------------------------------------------------------------------------------------------------------
    Public Sub PesquisarCausa(ByVal pFormOrigem As Form,
                                                    ByVal pMetodoOrigem As String,
                                                    Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Motivos de causa de OS"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' Same setup as the other dec_fec lookups, reading the `Causa` text column.
            .p3Tabela = "`dec_fec_causa`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`id`"
            .p6Colunas = p6_Causa_colunas
            .p7ColunasLista = p7_Causa_colunasLista
            .p8ColunasFiltro = p8_Causa_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub

    '---------------------------------------------------------------------------------------------------------------------
    Public Sub PesquisarDetalhe(ByVal pFormOrigem As Form,
                                                    ByVal pMetodoOrigem As String,
                                                    Optional ByVal pCriterioOpcional As String = "")
        Dim Form_Loader As New Apoio.UI.frmPesquisaSimples
        With Form_Loader
            .p0TituloJanelaPesquisa = "Pesquisar Motivos de Detalhe de OS"
            .p1FormOrigem = pFormOrigem
            .p2MetodoOrigem = pMetodoOrigem
            ' Same setup again, reading the `Detalhe` text column from `dec_fec_detalhe`.
            .p3Tabela = "`dec_fec_detalhe`"
            .p4CriterioOpcional = pCriterioOpcional
            .p5OrdemListagem = "`id`"
            .p6Colunas = p6_Detalhe_colunas
            .p7ColunasLista = p7_Detalhe_colunasLista
            .p8ColunasFiltro = p8_Detalhe_colunasFiltro
            .p9RetornarResultado = True
            .Show(pFormOrigem)
        End With
    End Sub


End Module
