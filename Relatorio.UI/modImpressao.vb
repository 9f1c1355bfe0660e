''' <summary>
''' The printed documents of the UC and consumer screens. Each reads its rows, lays them out on a
''' Documento and shows it in a print preview owned by the calling form, from which the user
''' prints. When the UC or consumer does not exist it says so and shows no document.
''' </summary>
Public Module modImpressao

    ''' <summary>
    ''' The connection contract of the UC and its consumer, read from the tables named.
    ''' pImprimirDireto: every caller passes False, the preview.
    ''' </summary>
    Public Sub ImprimirContratoNovaLigacao(ByVal pFormulario As Form, ByVal pImprimirDireto As Boolean, ByVal pIdUc As Integer, ByVal pTabelaUc As String, ByVal pTabelaConsumidor As String)
        ' Both a missing UC and a UC with no consumer give no row, because the join is INNER, so
        ' one message covers both cases. The table names are placed into the text inside
        ' backticks, and only the UC id is bound to the ?. LPAD pads the id to five digits, so 42
        ' prints as 00042. CONCAT_WS skips NULL parts instead of leaving empty commas. The
        ' consumer's address is aliased endereco, as Identificacao expects, and the UC's own
        ' address is named endereco_uc so the two don't collide.
        Dim rs As ADODB.Recordset = Ler("SELECT LPAD(u.`id`, 5, '0') AS `uc`, c.`nome`, c.`cpf_cnpj`, c.`rg`, " &
                                        "CONCAT_WS(', ', c.`endereco`, c.`numero`, c.`bairro`, c.`municipio`, c.`uf`, c.`cep`) AS `endereco`, " &
                                        "CONCAT_WS(', ', u.`endereco`, u.`numero`, u.`complemento`, u.`bairro`, u.`cidade`, u.`uf`, u.`cep`) AS `endereco_uc`, " &
                                        "u.`descricao_classe`, u.`grupo`, u.`tensao`, u.`cidade` " &
                                        "FROM `" & pTabelaUc & "` u INNER JOIN `" & pTabelaConsumidor & "` c ON c.`id` = u.`id_consumidor` " &
                                        "WHERE u.`id` = ?",
                                        "Unidade consumidora " & pIdUc & " não encontrada ou sem consumidor!", pIdUc)
        ' Ler has already reported the failure, so the sub leaves without showing a preview.
        If rs Is Nothing Then Exit Sub

        ' The title becomes DocumentName, which Documento centres at the top of the first page
        ' only.
        Dim doc As New Documento("Contrato de Ligação")
        ' This adds three lines: who the person is, CPF/CNPJ with RG, and the address.
        doc.Linhas.AddRange(Identificacao("Consumidor", rs))
        ' Each "" prints as a blank line. The long clause is a single entry that Documento wraps
        ' to the page width.
        doc.Linhas.AddRange({"",
                             "Unidade consumidora: " & rs!uc.ToString,
                             "Endereço da ligação: " & rs!endereco_uc.ToString,
                             "Classe: " & rs!descricao_classe.ToString & "    Grupo: " & rs!grupo.ToString & "    Tensão: " & rs!tensao.ToString,
                             "",
                             "O consumidor acima identificado solicita a ligação da unidade consumidora descrita e declara " &
                             "conhecer e aceitar as condições gerais de fornecimento de energia elétrica, comprometendo-se " &
                             "a pagar as faturas de energia elétrica desta unidade consumidora até os seus vencimentos e a " &
                             "manter os seus dados cadastrais atualizados junto à distribuidora."})
        ' The place in the date line is the UC's city, not the consumer's municipio.
        Assinar(doc, rs!cidade.ToString, "Consumidor")
        ' This blocks until the preview closes. pImprimirDireto is not read anywhere in this sub.
        Mostrar(doc, pFormulario)
    End Sub

    ''' <summary>
    ''' The authorisation for automatic debit in the current account (bank, agency, account)
    ''' saved on the UC. pImprimirDireto: every caller passes False, the preview.
    ''' </summary>
    Public Sub ImprimirAutorizacaoDebito(ByVal pTabelaUc As String, ByVal pIdUc As String, ByVal pFormulario As Form, ByVal pImprimirDireto As Boolean)
        ' The id arrives as text, and Val turns it into a number. "12" gives 12, and "" gives 0,
        ' which normally matches no row. The not-found message shows the raw text.
        Dim rs As ADODB.Recordset = Ler("SELECT LPAD(`id`, 5, '0') AS `uc`, `nome`, `cpf_cnpj`, `rg`, " &
                                        "CONCAT_WS(', ', `endereco`, `numero`, `complemento`, `bairro`, `cidade`, `uf`, `cep`) AS `endereco`, `id_banco`, `descricao_banco`, `agencia`, `conta_corrente`, `cidade` " &
                                        "FROM `" & pTabelaUc & "` WHERE `id` = ?",
                                        "Unidade consumidora " & pIdUc & " não encontrada!", Val(pIdUc))
        If rs Is Nothing Then Exit Sub

        Dim doc As New Documento("Autorização para Débito em Conta Corrente")
        ' Identificacao needs nome, cpf_cnpj, rg and endereco, and here all four come from the UC
        ' table itself.
        doc.Linhas.AddRange(Identificacao("Titular", rs))
        doc.Linhas.AddRange({"Unidade consumidora: " & rs!uc.ToString,
                             "Banco: " & rs!id_banco.ToString & " - " & rs!descricao_banco.ToString,
                             "Agência: " & rs!agencia.ToString & "    Conta corrente: " & rs!conta_corrente.ToString,
                             "",
                             "Autorizo o banco acima a debitar na conta corrente indicada os valores das faturas de " &
                             "energia elétrica da unidade consumidora " & rs!uc.ToString & ", nas datas dos seus " &
                             "vencimentos. Esta autorização vale até que eu a cancele por escrito junto à distribuidora " &
                             "ou ao banco."})
        Assinar(doc, rs!cidade.ToString, "Titular da conta")
        Mostrar(doc, pFormulario)
    End Sub

    ''' <summary>
    ''' The installed load of the UC: the equipment of its latest load survey with their power.
    ''' pTitulo heads the document. The screen passes protocol "0", operation "Consulta", survey
    ''' "0", no remark and False (the preview); none of them changes the document.
    ''' </summary>
    Public Sub ImprimeCargaInstalada(ByVal pProtocolo As String, ByVal pIdUc As Integer, ByVal pOperacao As String, ByVal pTitulo As String, ByVal pFormulario As Form, ByVal pImprimirDireto As Boolean, ByVal pIdCarga As String, ByVal pObservacao As String, ByVal pTabelaUc As String)
        ' The subquery picks the highest carga id of the UC, which is its latest survey. The LEFT
        ' JOIN still returns the UC when it has no survey. In that case id_carga is 0 through
        ' IFNULL, and data and responsavel are NULL, so they print empty.
        Dim rs As ADODB.Recordset = Ler("SELECT LPAD(u.`id`, 5, '0') AS `uc`, u.`nome`, " &
                                        "CONCAT_WS(', ', u.`endereco`, u.`numero`, u.`complemento`, u.`bairro`, u.`cidade`, u.`uf`) AS `endereco`, " &
                                        "IFNULL(c.`id`, 0) AS `id_carga`, DATE_FORMAT(c.`data`, '%d/%m/%Y') AS `data`, c.`responsavel` " &
                                        "FROM `" & pTabelaUc & "` u LEFT JOIN `carga` c ON c.`id` = (SELECT MAX(k.`id`) FROM `carga` k WHERE k.`id_uc` = u.`id`) " &
                                        "WHERE u.`id` = ?",
                                        "Unidade consumidora " & pIdUc & " não encontrada!", pIdUc)
        If rs Is Nothing Then Exit Sub

        ' Only pTitulo reaches the document. The protocol, operation, survey id and remark
        ' parameters are never read here.
        Dim doc As New Documento(pTitulo)
        ' The last line is the table header. Documento's tab stops at 50%, 15% and 15% of the
        ' width put its four tab-separated parts into columns.
        doc.Linhas.AddRange({"Unidade consumidora: " & rs!uc.ToString & " - " & rs!nome.ToString,
                             "Endereço: " & rs!endereco.ToString,
                             "Levantamento de carga: " & rs!data.ToString & "    Responsável: " & rs!responsavel.ToString,
                             "",
                             "Equipamento" & vbTab & "Quantidade" & vbTab & "Potência (W)" & vbTab & "Total (W)"})
        Dim rsItens As New ADODB.Recordset
        ' The items are those of the survey chosen above. When id_carga is 0, no rows come back,
        ' and the page shows only the header. If the query itself fails, the sub returns without
        ' showing any document.
        If Not classMySQL.ConsultarComando("SELECT e.`descricao`, i.`quantidade`, e.`potencia`, i.`quantidade` * e.`potencia` AS `total` " &
                                           "FROM `carga_item` i INNER JOIN `carga_equipamento` e ON e.`id` = i.`id_carga_equipamento` " &
                                           "WHERE i.`id_carga` = ? ORDER BY e.`descricao`", rsItens, rs!id_carga.Value) Then Exit Sub
        Do While Not rsItens.EOF
            ' Each item gives one tabbed line. The total is computed by the query, so 3 units at
            ' 60 W give 180. "#,##0.00" groups thousands and keeps two decimals, with the
            ' separators taken from the current culture.
            doc.Linhas.Add(rsItens!descricao.ToString & vbTab & rsItens!quantidade.ToString & vbTab & Format(rsItens!potencia.Value, "#,##0.00") & vbTab & Format(rsItens!total.Value, "#,##0.00"))
            rsItens.MoveNext()
        Loop
        ' CargaInstalada runs its own query over the same latest survey, so the figure equals the
        ' sum of the Total column. For example, 3 × 60 plus 1 × 1000 gives 1180.
        doc.Linhas.AddRange({"", "Carga instalada (W): " & Format(CargaInstalada(pIdUc), "#,##0.00")})
        Mostrar(doc, pFormulario)
    End Sub

    ''' <summary>The installed load of the UC in W: the total power of its latest load survey's equipment; 0 when it has none.</summary>
    Public Function CargaInstalada(ByVal pIdUc As Integer) As Decimal
        ' With no survey, the inner MAX is NULL and no item matches. SUM then gives NULL, and
        ' IFNULL turns it into 0, so CDec always receives a number.
        Return CDec(classPrincipal.PrimeiroValor("SELECT IFNULL(SUM(i.`quantidade` * e.`potencia`), 0) FROM `carga_item` i INNER JOIN `carga_equipamento` e ON e.`id` = i.`id_carga_equipamento` " &
                                                 "WHERE i.`id_carga` = (SELECT MAX(`id`) FROM `carga` WHERE `id_uc` = ?)", pIdUc))
    End Function

    ''' <summary>The consumer's term of adhesion to receiving the UC's bills and documents by e-mail.</summary>
    Public Sub ImprimirTermoAdesaoRecebimentoDocumentoMeioEletronico(ByVal pFormulario As Form, ByVal pIdConsumidor As String, ByVal pIdUc As String)
        ' The join condition ties the UC only to the given id, not to the consumer. The row
        ' therefore pairs this consumer with that UC, and it exists only when both ids are found.
        ' The values are bound in the order the ? marks appear: the UC id first, then the consumer
        ' id.
        Dim rs As ADODB.Recordset = Ler("SELECT c.`nome`, c.`cpf_cnpj`, c.`rg`, LPAD(u.`id`, 5, '0') AS `uc`, " &
                                        "CONCAT_WS(', ', c.`endereco`, c.`numero`, c.`bairro`, c.`municipio`, c.`uf`, c.`cep`) AS `endereco`, " &
                                        "u.`email_alternativo`, u.`cidade` " &
                                        "FROM `consumidor` c INNER JOIN `uc` u ON u.`id` = ? WHERE c.`id` = ?",
                                        "Consumidor " & pIdConsumidor & " ou unidade consumidora " & pIdUc & " não encontrados!", Val(pIdUc), Val(pIdConsumidor))
        If rs Is Nothing Then Exit Sub

        Dim doc As New Documento("Termo de Adesão ao Recebimento de Documentos por Meio Eletrônico")
        doc.Linhas.AddRange(Identificacao("Consumidor", rs))
        doc.Linhas.AddRange({"Unidade consumidora: " & rs!uc.ToString,
                             "E-mail: " & rs!email_alternativo.ToString,
                             "",
                             "O consumidor acima identificado adere ao recebimento da fatura de energia elétrica e dos " &
                             "demais documentos desta unidade consumidora por meio eletrônico, no e-mail informado, em " &
                             "lugar da via impressa, e se compromete a manter esse e-mail atualizado junto à distribuidora. " &
                             "A adesão pode ser cancelada a qualquer tempo, a pedido do consumidor."})
        Assinar(doc, rs!cidade.ToString, "Consumidor")
        Mostrar(doc, pFormulario)
    End Sub

    ''' <summary>The consumer's consent term under the data-protection law (LGPD).</summary>
    Public Sub ImprimirLGPD(ByVal pFormulario As Form, ByVal pIdConsumidor As String)
        ' municipio is read twice: once as part of endereco for Identificacao, and once alone for
        ' the place in the signature block.
        Dim rs As ADODB.Recordset = Ler("SELECT `nome`, `cpf_cnpj`, `rg`, CONCAT_WS(', ', `endereco`, `numero`, `bairro`, `municipio`, `uf`, `cep`) AS `endereco`, `municipio` " &
                                        "FROM `consumidor` WHERE `id` = ?",
                                        "Consumidor " & pIdConsumidor & " não encontrado!", Val(pIdConsumidor))
        If rs Is Nothing Then Exit Sub

        Dim doc As New Documento("Termo de Consentimento para Tratamento de Dados Pessoais (LGPD)")
        doc.Linhas.AddRange(Identificacao("Titular dos dados", rs))
        doc.Linhas.AddRange({"",
                             "Nos termos da Lei nº 13.709/2018 (Lei Geral de Proteção de Dados Pessoais), o titular acima " &
                             "identificado consente que a distribuidora trate os dados pessoais deste cadastro para a " &
                             "prestação do serviço de energia elétrica, o faturamento, a cobrança e o cumprimento das " &
                             "obrigações legais e regulatórias, compartilhando-os só com os órgãos públicos que a lei exigir.",
                             "",
                             "O titular pode, a qualquer tempo, pedir o acesso, a correção, a anonimização ou a eliminação " &
                             "dos seus dados e revogar este consentimento (art. 18 da Lei nº 13.709/2018)."})
        Assinar(doc, rs!municipio.ToString, "Titular dos dados")
        Mostrar(doc, pFormulario)
    End Sub

    ''' <summary>The consumer's registration sheet: the data of its record, to be signed.</summary>
    Public Sub ImprimirFichaMatricula(ByVal pFormulario As Form, ByVal pIdConsumidor As String)
        ' The LEFT JOIN keeps a consumer who has no nationality, whose nacionalidade then prints
        ' empty. Dates arrive already formatted as dd/mm/yyyy, or empty when NULL.
        Dim rs As ADODB.Recordset = Ler("SELECT LPAD(c.`id`, 5, '0') AS `codigo`, c.`matricula`, c.`nome`, c.`cpf_cnpj`, c.`rg`, " &
                                        "CONCAT_WS(', ', c.`endereco`, c.`numero`, c.`complemento`, c.`bairro`, c.`municipio`, c.`uf`, c.`cep`) AS `endereco`, " &
                                        "DATE_FORMAT(c.`data_cadastro`, '%d/%m/%Y') AS `data_cadastro`, DATE_FORMAT(c.`data_nascimento`, '%d/%m/%Y') AS `data_nascimento`, " &
                                        "c.`uf_nascimento`, c.`sexo`, c.`estado_civil`, c.`conjuge`, n.`descricao` AS `nacionalidade`, c.`profissao`, " &
                                        "c.`nome_pai`, c.`nome_mae`, c.`telefone`, c.`celular`, c.`email`, c.`municipio` " &
                                        "FROM `consumidor` c LEFT JOIN `nacionalidade` n ON n.`id` = c.`id_nacionalidade` WHERE c.`id` = ?",
                                        "Consumidor " & pIdConsumidor & " não encontrado!", Val(pIdConsumidor))
        If rs Is Nothing Then Exit Sub

        Dim doc As New Documento("Ficha de Matrícula")
        ' The header line comes before the identification lines and is followed by a blank line.
        doc.Linhas.AddRange({"Matrícula: " & rs!matricula.ToString & "    Código: " & rs!codigo.ToString & "    Data do cadastro: " & rs!data_cadastro.ToString, ""})
        doc.Linhas.AddRange(Identificacao("Consumidor", rs))
        doc.Linhas.AddRange({"Nascimento: " & rs!data_nascimento.ToString & "    UF: " & rs!uf_nascimento.ToString & "    Sexo: " & rs!sexo.ToString,
                             "Estado civil: " & rs!estado_civil.ToString & "    Cônjuge: " & rs!conjuge.ToString,
                             "Nacionalidade: " & rs!nacionalidade.ToString & "    Profissão: " & rs!profissao.ToString,
                             "Pai: " & rs!nome_pai.ToString & "    Mãe: " & rs!nome_mae.ToString,
                             "Telefone: " & rs!telefone.ToString & "    Celular: " & rs!celular.ToString & "    E-mail: " & rs!email.ToString,
                             "",
                             "O consumidor acima identificado declara que são verdadeiros os dados desta ficha e se " &
                             "compromete a mantê-los atualizados junto à distribuidora."})
        Assinar(doc, rs!municipio.ToString, "Consumidor")
        Mostrar(doc, pFormulario)
    End Sub

    ''' <summary>The first row of strSql, each ? taking the next value; Nothing, after saying strNaoEncontrado, when there is none.</summary>
    Private Function Ler(ByVal strSql As String, ByVal strNaoEncontrado As String, ByVal ParamArray valores() As Object) As ADODB.Recordset
        Dim rs As New ADODB.Recordset
        ' If ConsultarComando returns False, Ler returns Nothing without a message of its own. The
        ' ParamArray values are bound to the ? marks in order.
        If Not classMySQL.ConsultarComando(strSql, rs, valores) Then Return Nothing
        ' EOF right after the query means no row matched. Only then is the caller's not-found text
        ' shown.
        If rs.EOF Then
            MsgBox(strNaoEncontrado, MsgBoxStyle.Exclamation, classPrincipal.strTituloMensagem)
            Return Nothing
        End If
        ' The recordset is returned open and positioned on its first row, which is the row that
        ' every rs!field read in the callers sees.
        Return rs
    End Function

    ''' <summary>The lines that name the person of the row: strQuem, CPF/CNPJ and RG, address.</summary>
    Private Function Identificacao(ByVal strQuem As String, ByVal rs As ADODB.Recordset) As String()
        ' rs!nome reads Fields("nome").Value. ToString on a NULL column gives "", so missing data
        ' leaves the label with nothing after it.
        Return {strQuem & ": " & rs!nome.ToString, "CPF/CNPJ: " & rs!cpf_cnpj.ToString & "    RG: " & rs!rg.ToString, "Endereço: " & rs!endereco.ToString}
    End Function

    ''' <summary>The place and date and the signature line of strQuem.</summary>
    Private Sub Assinar(ByVal doc As Documento, ByVal strCidade As String, ByVal strQuem As String)
        ' This adds a blank line, then "city, dd/MM/yyyy" with today's date. Two more blank lines
        ' leave room to sign above the rule, and strQuem is printed under it.
        doc.Linhas.AddRange({"", strCidade & ", " & Format(Today, "dd/MM/yyyy"), "", "", "________________________________________", strQuem})
    End Sub

    Private Sub Mostrar(ByVal doc As Documento, ByVal frmDono As Form)
        ' The owner form keeps the dialog on top of it, and Using disposes the dialog once the
        ' user closes it. Documento's OnBeginPrint resets its line counter, so printing from the
        ' preview starts again at the first line after the preview has already paged through the
        ' document.
        Using dlg As New PrintPreviewDialog With {.Document = doc, .Text = doc.DocumentName, .WindowState = FormWindowState.Maximized}
            dlg.ShowDialog(frmDono)
        End Using
    End Sub
End Module
