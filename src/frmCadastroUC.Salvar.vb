' Saves the record shown on the form into the `uc` table by building one MySQL statement from the
' form's controls. It is an UPDATE when Txt_Principal_Id holds a positive number and an INSERT
' otherwise. Salvar reads the default bank configuration first, writes audit entries around the
' change, and after a successful write reloads the record through LocalizarUC. For an insert, the
' new id is copied into both id boxes, so the next save on the same form takes the update path.
' Depending on the owner and the calling form, it may also call AbrirOS and ConcluirOS, offer to
' print a debit authorization, or close the form.
Imports Modulos
Imports Modulos.classPrincipal
Imports System.Windows.Forms.Form
Imports System.Data.SqlClient
Partial Public Class frmCadastroUC
    Inherits System.Windows.Forms.Form

#Region "Funcoes Banco de Dados"

    ''' <summary>
    ''' Turns user text into a bare SQL numeric literal, or returns sPadrao unchanged when IsNumeric
    ''' rejects it. Callers pass "NULL" or "0" as sPadrao, and the result is concatenated without
    ''' quotes, so "NULL" becomes a SQL null.
    ''' </summary>
    Private Shared Function ValorNumericoSql(ByVal sTexto As String, ByVal sPadrao As String) As String
        If IsNumeric(sTexto) Then
            ' IsNumeric and CDec parse with the current culture, but the output uses the invariant
            ' culture, so any decimal separator written is a point. Under a culture with comma
            ' decimals, "12,5" becomes "12.5". An empty box falls through to sPadrao.
            Return CDec(sTexto).ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return sPadrao
    End Function

    ''' <summary>
    ''' Builds and runs the save statement, then refreshes the form and reports the outcome. An
    ''' exception raised while reading controls or executing lands in the Catch block, which shows a
    ''' message box instead of rethrowing.
    ''' </summary>
    Private Sub Salvar()

        ' True selects the INSERT path; it is decided below from Txt_Principal_Id and reused after
        ' execution to pick the refresh and audit steps.
        Dim bPrimeiroItem As Boolean = False
        Dim bCnaeDiferente As Boolean = True
        Dim idOs As Integer = 0
        Dim intId_Banco_Padrao As Integer = 0
        Dim sDescricao_Banco_Padrao As String = ""
        Dim intId_Banco As Integer = 0
        Dim sDescricao_Banco As String = ""
        Dim sSql As String = ""

        Try

            'Consultar Configuração do Banco Padrão
            GetInfoBancoPadrao(intId_Banco_Padrao, sDescricao_Banco_Padrao, "C")

            ' A selection in Cmb_Banco overrides the default bank fetched above; with nothing
            ' selected, the default id and description are used.
            If Cmb_Banco.SelectedIndex >= 0 Then 'Informado Manualmente

                ' When the first five characters are numeric they are the bank id, so an item
                ' beginning "00341" gives 341. The description starts at character 9, skipping
                ' characters 6 to 8. A non-numeric prefix yields 0, which later writes id_banco as
                ' NULL.
                intId_Banco = IIf(IsNumeric(Microsoft.VisualBasic.Left(Cmb_Banco.Text, 5)), Microsoft.VisualBasic.Left(Cmb_Banco.Text, 5), 0)
                sDescricao_Banco = Mid(Cmb_Banco.Text, 9)

            Else 'Consultar Configuração do Banco Padrão
                intId_Banco = intId_Banco_Padrao
                sDescricao_Banco = sDescricao_Banco_Padrao
            End If


            ' A class whose text starts with "9" turns off the CNAE fields: id_cnae is written as
            ' NULL, and the code and description as empty strings.
            bCnaeDiferente = Microsoft.VisualBasic.Left(Cmb_Classe.Text, 1) <> "9"

            'Caso seja edicao nao precisa inserir, somente um update
            If IIf(IsNumeric(Txt_Principal_Id.Text), Txt_Principal_Id.Text, 0) > 0 Then

                ' On the edit path the audit call with "O" runs before the statement is built, so
                ' it is recorded even if the update later fails.
                bPrimeiroItem = False

                SalvarAuditoria("uc", Txt_Id.Text, "O", Protocolo, SubProtocolo, IdClassificacaoComerical, strBD_LinkCenter)


            Else

                bPrimeiroItem = True

            End If


            If bPrimeiroItem = False Then

                sSql = "UPDATE `uc` SET "

            Else

                ' INSERT ... SET is MySQL syntax that lets both branches share the column list
                ' below. id_consumidor is set only on insert, so an edit leaves the stored
                ' consumer as it was.
                sSql = "INSERT INTO `uc` SET "
                sSql = sSql & "  `id_consumidor` = '" & SetStringMySql(Txt_Id_Consumidor.Text) & "', "

            End If

            sSql = sSql & "  `nome` = '" & SetStringMySql(Txt_Nome.Text, True) & "'"
            sSql = sSql & ", `conjuge_fatura` = " & IIf(Chk_Conjuge_Fatura.Checked, 1, 0)
            ' Class items hold the id in their first 4 characters and the description from
            ' character 8. Tariff class items use 5 and 9. SelectedItem must not be Nothing here.
            sSql = sSql & ", `id_classe` = " & CLng(Microsoft.VisualBasic.Left(Cmb_Classe.SelectedItem.ToString, 4)).ToString()
            sSql = sSql & ", `descricao_classe` = '" & SetStringMySql(Mid(Cmb_Classe.SelectedItem.ToString, 8)) & "'"
            sSql = sSql & ", `id_classe_tarifaria` = " & CLng(Microsoft.VisualBasic.Left(cmb_Classe_Tarifaria.SelectedItem.ToString, 5)).ToString()
            sSql = sSql & ", `descricao_classe_tar` = '" & SetStringMySql(Mid(cmb_Classe_Tarifaria.SelectedItem.ToString, 9)) & "'"
            sSql = sSql & ", `rota` = " & ValorNumericoSql(Txt_Rota.Text, "NULL")

            sSql = sSql & ", `sequencia` = " & ValorNumericoSql(Txt_Sequencia.Text, "NULL")

            ' Choosing the default bank, or none, clears agency and account on screen as well as
            ' in the saved row. That empty text also keeps the debit authorization prompt at the
            ' end from appearing.
            If intId_Banco = intId_Banco_Padrao Or intId_Banco = 0 Then

                Txt_Agencia.Clear()
                Txt_Conta_Corrente.Clear()

            End If

            ' A zero id is stored as NULL, while the description is still written as text.
            sSql = sSql & ", `id_banco` = " & IIf(intId_Banco > 0, intId_Banco, "NULL")
            sSql = sSql & ", `descricao_banco` = '" & SetStringMySql(sDescricao_Banco) & "'"

            sSql = sSql & ", `conta_corrente` = '" & SetStringMySql(Txt_Conta_Corrente.Text, True) & "'"
            sSql = sSql & ", `agencia` = '" & SetStringMySql(Txt_Agencia.Text, True) & "'"
            ' Any index other than 0, including -1 with nothing selected, saves "B". The same
            ' fallback to the last option applies to tipo_ligacao, tipo_fase and regiao below.
            sSql = sSql & ", `grupo`= '" & IIf(Cmb_Grupo.SelectedIndex = 0, "A", "B") & "'"

            ' Non-numeric text is stored as 0 rather than NULL; the three demand fields below
            ' follow the same rule.
            sSql = sSql & ", `perdas` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Perdas.Text), Txt_Perdas.Text, 0))
            sSql = sSql & ", `data_cadastro` = '" & SetDateMySql(Dtp_Data_Cadastro.Value) & "'"
            sSql = sSql & ", `cpf_cnpj` = '" & SetStringMySql(Txt_Cpf_Cnpj.Text) & "'"
            sSql = sSql & ", `ie` = '" & SetStringMySql(Txt_Ie.Text) & "'"
            sSql = sSql & ", `rg` = '" & SetStringMySql(Txt_Rg.Text) & "'"
            sSql = sSql & ", `id_cnae` = " & IIf(bCnaeDiferente, ValorNumericoSql(Txt_Id_Cnae.Text, "NULL"), "NULL")
            sSql = sSql & ", `codigo_cnae` = '" & SetStringMySql(IIf(bCnaeDiferente, Txt_Codigo_Cnae.Text, "")) & "'"
            sSql = sSql & ", `descricao_cnae` = '" & SetStringMySql(IIf(bCnaeDiferente, Txt_Descricao_Cnae.Text, ""), True) & "'"
            ' Only the exact text "Pessoa Física" gives "F"; any other text, including empty,
            ' gives "J".
            sSql = sSql & ", `tipo`= '" & IIf(Txt_Tipo.Text = "Pessoa Física", "F", "J") & "'"
            ' Unlike rota and sequencia, a non-numeric address id is stored as 0, not NULL.
            sSql = sSql & ", `id_endereco` = " & ValorNumericoSql(Txt_Id_Endereco.Text, "0")
            sSql = sSql & ", `endereco` = '" & SetStringMySql(Txt_Endereco.Text.Trim()) & "'"
            sSql = sSql & ", `numero` = '" & SetStringMySql(Txt_Numero.Text) & "'"
            sSql = sSql & ", `cep` = '" & SetStringMySql(Txt_Cep.Text) & "'"
            sSql = sSql & ", `complemento` = '" & SetStringMySql(Txt_Complemento.Text) & "'"
            sSql = sSql & ", `quadra` = '" & SetStringMySql(Txt_Quadra.Text) & "'"
            sSql = sSql & ", `lote` = '" & SetStringMySql(Txt_Lote.Text) & "'"
            sSql = sSql & ", `bairro` = '" & SetStringMySql(Txt_Bairro.Text.Trim()) & "'"
            sSql = sSql & ", `cidade` = '" & SetStringMySql(Txt_Cidade.Text.Trim()) & "'"
            sSql = sSql & ", `distrito` = '" & SetStringMySql(Txt_Distrito.Text.Trim()) & "'"
            sSql = sSql & ", `uf` = '" & SetStringMySql(Txt_Uf.Text) + "'"
            sSql = sSql & ", `registro_imovel` = '" & SetStringMySql(Txt_Registro_Imovel.Text) & "'"
            sSql = sSql & ", `numero_caixa` = '" & SetStringMySql(Txt_Numero_Caixa.Text) & "'"

            ' If either the delivery id or the delivery address is empty, every delivery column is
            ' filled from the main address, so a partly typed delivery address is replaced by the
            ' main one. The Else branch runs only when both are filled.
            If Txt_Id_Endereco_Entrega.Text = "" Or Txt_Endereco_Entrega.Text = "" Then

                sSql = sSql & ", `id_endereco_entrega` = " & ValorNumericoSql(Txt_Id_Endereco.Text, "0")
                sSql = sSql & ", `endereco_entrega` = '" & SetStringMySql(Txt_Endereco.Text.Trim()) & "'"
                sSql = sSql & ", `numero_entrega` = '" & SetStringMySql(Txt_Numero.Text) & "'"
                sSql = sSql & ", `cep_entrega` = '" & SetStringMySql(Txt_Cep.Text) & "'"
                sSql = sSql & ", `complemento_entrega` = '" & SetStringMySql(Txt_Complemento.Text) & "'"
                sSql = sSql & ", `quadra_entrega` = '" & SetStringMySql(Txt_Quadra.Text) & "'"
                sSql = sSql & ", `lote_entrega` = '" & SetStringMySql(Txt_Lote.Text) & "'"
                sSql = sSql & ", `bairro_entrega` = '" & SetStringMySql(Txt_Bairro.Text.Trim()) & "'"
                sSql = sSql & ", `cidade_entrega` = '" & SetStringMySql(Txt_Cidade.Text.Trim()) & "'"
                sSql = sSql & ", `distrito_entrega` = '" & SetStringMySql(Txt_Distrito.Text.Trim()) & "'"
                sSql = sSql & ", `uf_entrega` = '" & SetStringMySql(Txt_Uf.Text) + "'"

            Else

                sSql = sSql & ", `id_endereco_entrega` = " & ValorNumericoSql(Txt_Id_Endereco_Entrega.Text, "0")
                sSql = sSql & ", `endereco_entrega` = '" & SetStringMySql(Txt_Endereco_Entrega.Text) & "'"
                sSql = sSql & ", `numero_entrega` = '" & SetStringMySql(Txt_Numero_Entrega.Text) & "'"
                sSql = sSql & ", `cep_entrega` = '" & SetStringMySql(Txt_Cep_Entrega.Text) & "'"
                sSql = sSql & ", `complemento_entrega` = '" & SetStringMySql(Txt_Complemento_Entrega.Text) & "'"
                sSql = sSql & ", `quadra_entrega` = '" & SetStringMySql(Txt_Quadra_Entrega.Text) & "'"
                sSql = sSql & ", `lote_entrega` = '" & SetStringMySql(Txt_Lote_Entrega.Text) & "'"
                sSql = sSql & ", `bairro_entrega` = '" & SetStringMySql(Txt_Bairro_Entrega.Text.Trim()) & "'"
                sSql = sSql & ", `cidade_entrega` = '" & SetStringMySql(Txt_Cidade_Entrega.Text.Trim()) & "'"
                sSql = sSql & ", `distrito_entrega` = '" & SetStringMySql(Txt_Distrito_Entrega.Text.Trim()) & "'"
                sSql = sSql & ", `uf_entrega` = '" & SetStringMySql(Txt_Uf_Entrega.Text) + "'"

            End If

            sSql = sSql & ", `demanda_contratada`= " & SetDoubleMySql(IIf(IsNumeric(Txt_Demanda_Contratada.Text), Txt_Demanda_Contratada.Text, 0))
            sSql = sSql & ", `demanda_contratada_ponta` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Demanda_Contratada_Ponta.Text), Txt_Demanda_Contratada_Ponta.Text, 0))
            sSql = sSql & ", `demanda_contratada_FP` = " & SetDoubleMySql(IIf(IsNumeric(Txt_Demanda_Contratada_Fp.Text), Txt_Demanda_Contratada_Fp.Text, 0))
            sSql = sSql & ", `data_contrato_demanda` = '" & SetDateMySql(Dtp_Data_Contrato_Demanda.Value) & "'"
            sSql = sSql & ", `telefone` = '" & SetStringMySql(Txt_Telefone.Text) & "'"
            sSql = sSql & ", `fax` = '" & SetStringMySql(Txt_Fax.Text) & "'"
            sSql = sSql & ", `celular` = '" & SetStringMySql(Txt_Celular.Text) & "'"
            sSql = sSql & ", `tipo_ligacao`= '" & IIf(Cmb_Tipo_Ligacao.SelectedIndex = 0, "A", "S") & "'"
            ' Index 0 gives "M", index 1 gives "B", and anything else, including -1, gives "T".
            sSql = sSql & ", `tipo_fase`= '" & IIf(Cmb_Tipo_Fase.SelectedIndex = 0, "M", IIf(Cmb_Tipo_Fase.SelectedIndex = 1, "B", "T")) & "'"
            sSql = sSql & ", `regiao`= '" & IIf(Cmb_Regiao.SelectedIndex = 0, "U", "R") & "'"
            sSql = sSql & ", `conjunto` = '" & SetStringMySql(Cmb_Conjunto.Text) & "'"
            sSql = sSql & ", `fase_ligacao` = '" & SetStringMySql(Cmb_Fase_Ligacao.Text) & "'"
            sSql = sSql & ", `tensao` = '" & SetStringMySql(Cmb_Tensao.Text) & "'"

            ' If is the short-circuiting operator, so Left on SelectedItem runs only when an item
            ' is selected. IIf would evaluate both branches and fail on Nothing when there is no
            ' selection.
            sSql = sSql & ", `id_agrupamento` = " & If(Cmb_Agrupamento.SelectedIndex = -1, "NULL", CLng(Microsoft.VisualBasic.Left(Cmb_Agrupamento.SelectedItem.ToString, 5)).ToString())

            ' Both empty text and "0" mean no grouping unit and are saved as NULL, as is any
            ' non-numeric text via ValorNumericoSql.
            If Txt_Id_Uc_Agrupamento.Text = "" Or Txt_Id_Uc_Agrupamento.Text = "0" Then

                sSql = sSql & ", `id_uc_agrupamento` = NULL"

            Else

                sSql = sSql & ", `id_uc_agrupamento` = " & ValorNumericoSql(Txt_Id_Uc_Agrupamento.Text, "NULL")

            End If

            sSql = sSql & ", `aparelho_saude` = " & IIf(Chk_Aparelho_Saude.Checked, 1, 0)
            sSql = sSql & ", `pagamento_governo` = " & IIf(Chk_Pagamento_Governo.Checked, 1, 0)
            sSql = sSql & ", `vip_comercial` = " & IIf(Chk_Vip_Comercial.Checked, 1, 0)
            sSql = sSql & ", `vip_tecnico` = " & IIf(Chk_Vip_Tecnico.Checked, 1, 0)
            sSql = sSql & ", `qh` = " & IIf(Chk_QH.Checked, 1, 0)
            sSql = sSql & ", `vencimento_prox_mes` = " & IIf(Chk_Vencimento_Prox_Mes.Checked, 1, 0)
            sSql = sSql & ", `pagamento_duvidoso` = " & IIf(Chk_Pagamento_Duvidoso.Checked, 1, 0)
            sSql = sSql & ", `isento_iluminacao` = " & IIf(Chk_Isento_Iluminacao.Checked, 1, 0)
            sSql = sSql & ", `aliquota_diferente` = " & IIf(Chk_Aliquota_Diferente.Checked, 1, 0)
            sSql = sSql & ", `bloquear_transferencia` = " & IIf(Chk_Bloqueo_Transferencia.Checked, 1, 0)
            ' Unlike the other text columns, historico is escaped inline and wrapped in double
            ' quotes. Backslashes are doubled first so the backslashes added for quotes are not
            ' doubled again; for example, a"b becomes a\"b.
            sSql = sSql & ", `historico` = """ & Txt_Historico.Text.Replace("\", "\\").Replace("'", "\'").Replace("""", "\""") & """"
            sSql = sSql & ", isento_taxa_correio = " & IIf(chkIsentoCorrerio.Checked, 1, 0)
            sSql = sSql & ", sorteio_aneel = " & IIf(chkSorteioAneel.Checked, 1, 0)

            If chkSorteioAneel.Checked = True Then
                ' Stores the combo position plus one, so the first item gives 1. With nothing
                ' selected, -1 + 1 writes 0.
                sSql = sSql & ", id_tipo_medicao_aparelho = " & (Cmb_TipoMedicao.SelectedIndex + 1).ToString
            Else
                sSql = sSql & ", id_tipo_medicao_aparelho = NULL"
            End If

            If chkEmailAlternativo.Checked = True Then
                sSql = sSql & ", email_alternativo = '" & SetStringMySql(Txt_EmailAlternativo.Text, True) & "'"
            Else
                sSql = sSql & ", email_alternativo = NULL"
            End If

            ' The timestamp comes from the database server, not the client clock.
            sSql = sSql & ", `data_hora_usuario` = CURRENT_TIMESTAMP()"
            sSql = sSql & ", `id_usuario` = " & usuario.id

            If bPrimeiroItem = False Then
                ' Only the update gets a WHERE clause; non-numeric text would fall back to id = 0.
                sSql = sSql & " WHERE `id` = " & ValorNumericoSql(Txt_Principal_Id.Text, "0")
            End If

            If classMySQL.Executar(sSql, True, True, 0) Then

                If Not Me.Owner Is Nothing Then
                    ' Only when frmCadastroConsumidor is the owner, AbrirOS is called with code
                    ' "30.04", and the returned idOs is passed straight to ConcluirOS, so the
                    ' entry is opened and concluded in one step.
                    If Me.Owner.Name = "frmCadastroConsumidor" Then
                        'Relacionar
                        idOs = AbrirOS(Protocolo, Txt_Id_Consumidor.Text, "30.04", Txt_Nome_Consumidor.Text, "ALTERAÇÃO CADASTRAL", Txt_Id.Text, "", 0, "", 0, "", 0, 0, usuario.id_posto_atendimento, usuario.ds_posto_atendimento, "")
                        ConcluirOS(Protocolo, "Concluída", "Aprovada", idOs)
                    End If

                End If

                ' After any successful write, the cancel button is relabelled "Fechar".
                Tsp_Barra_Opcoes_Tsb_Cancelar.Text = "Fechar"

            Else

                ' When Executar returns False, Salvar returns at once: no reload, audit, message
                ' or close happens here.
                Exit Sub

            End If

            If bPrimeiroItem = True Then

                ' GetLastInsertID reads the id generated by the insert. Copying it into
                ' Txt_Principal_Id makes the next Salvar on this form an UPDATE of the same row
                ' instead of a second INSERT.
                Txt_Id.Text = GetLastInsertID(strBD_LinkCenter & ".`uc`")
                Txt_Principal_Id.Text = Txt_Id.Text

                ' The reload and the "I" audit happen only for a positive id, but the success
                ' message below is shown either way.
                If IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0) > 0 Then

                    LocalizarUC(Txt_Id.Text, "")

                    SalvarAuditoria("uc", Txt_Id.Text, "I", Protocolo, 0, "", strBD_LinkCenter)

                End If

                'Informar que as acoes foram executadas com sucesso 
                MessageBox.Show("Unidade Consumidora gravada com Sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else

                If (IIf(IsNumeric(Txt_Principal_Id.Text), Txt_Principal_Id.Text, 0) > 0) Then

                    ' GravarHistorico is keyed by the principal id, while LocalizarUC and the "U"
                    ' audit below use Txt_Id.
                    GravarHistorico(Txt_Principal_Id.Text)

                End If

                If IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0) > 0 Then

                    LocalizarUC(Txt_Id.Text, "")

                    SalvarAuditoria("uc", Txt_Id.Text, "U", Protocolo, 0, "", strBD_LinkCenter)

                End If


                'Informar que as acoes foram executadas com sucesso 
                MessageBox.Show("Unidade Consumidora Atualizado com Sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)


            End If

            ' FormQueChamou is checked separately from Owner. Only the two named callers lead to
            ' closing or printing; any other caller leaves the form open.
            If Not Me.FormQueChamou Is Nothing Then

                If Me.FormQueChamou.Name = "frmCadastroConsumidor" Or Me.FormQueChamou.Name = "frmNovaLigacao" Then


                    ' Imprimir Autorizacao para debito em conta corrente
                    If (Txt_Agencia.Text.Length > 0 And Txt_Conta_Corrente.Text.Length > 0 And GetConfig("sistema.rpt.AutorizacaoDebitoCC", Nothing, "", "") <> "") Then
                        ' The prompt appears only when agency, account and the configured report
                        ' setting are all non-empty. Answering Yes prints and keeps the form open;
                        ' No closes it.
                        If MsgBox("Deseja imprimir a autorização para débito em conta corrente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Imprimir") = MsgBoxResult.Yes Then
                            'Imprimir o como adicional
                            Relatorio.UI.modImpressao.ImprimirAutorizacaoDebito("uc", Txt_Id.Text, Me, False)
                        Else
                            Me.Close()
                        End If
                    Else
                        ' Without bank data, the form closes directly without asking.
                        Me.Close()
                    End If
                End If
            End If

        Catch ex As Exception

            With classMySQL.dbConnection

                ' If the connection's Errors collection holds entries, the Description of the last
                ' one is shown in place of the exception message.
                If .Errors.Count > 0 Then

                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString(), strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Else

                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            End With

        End Try


    End Sub

#End Region

End Class
