Imports Modulos
Imports Modulos.classPrincipal
Imports Modulos.classMySQL
Imports Cadastro.UI.modPesquisaSimples

Partial Public Class frmCadastroUCFaturamento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the screen, then builds a single MySQL statement from the boxes and runs it. The
    ''' statement is an UPDATE when txtCodigoPrincipal holds an id (set by LocalizarUC or by a
    ''' previous insert) and an INSERT otherwise. After it succeeds, the unit is reloaded and
    ''' audited, the change history is appended for updates, and the form may offer the debit
    ''' authorization or close. Any failed check shows a message, focuses the offending box and
    ''' leaves without touching the database.
    ''' </summary>
    Private Sub Salvar()
        Dim Comando As String
        Dim rsConsumidor As New ADODB.Recordset
        Dim rsConsumidor2 As New ADODB.Recordset
        Dim Novo As Boolean = False

        ' These are the required controls. A non-empty message from TestarCampos stops the save,
        ' so every later line can assume a consumer, an address, a meter, a class and a set are
        ' present. That is why cmbClasse.SelectedItem is read without a check further down.
        Dim Controles() As System.Windows.Forms.Control = {txtCodigoConsumidor,
                                                             txtCodigoEndereco,
                                                             txtCodigoMedidor,
                                                             cmbClasse,
                                                             cmbConjunto}
        Dim strMensagem As String = classPrincipal.TestarCampos(Controles)

        If strMensagem.Length > 0 Then
            MsgBox(strMensagem, MsgBoxStyle.Critical, "Erro ao salvar")
            Exit Sub
        End If

        ' The text compared here is the exact one that MostrarTipoPessoa writes. A box holding any
        ' other text skips both document checks below.
        If txtTipoPessoa.Text = "Pessoa Física" Then
            If IsCpfValido(txtCpfCnpj.Text) = False Then
                MsgBox("O CPF digitado não é válido!" &
                       vbCrLf & vbCrLf &
                       "Por favor, digite um CPF válido.", MsgBoxStyle.Exclamation)
                txtCpfCnpj.Select()
                Exit Sub
            End If
        End If

        If txtTipoPessoa.Text = "Pessoa Jurídica" Then
            If IsCnpjValido(txtCpfCnpj.Text) = False Then
                MsgBox("O CNPJ digitado não é válido!" &
                       vbCrLf & vbCrLf &
                       "Por favor, digite um CNPJ válido.", MsgBoxStyle.Exclamation)
                txtCpfCnpj.Select()
                Exit Sub
            End If
        End If

        ' A grouping must be chosen unless the unit's bill goes with another unit. This guarantees
        ' that the branch near the end, which reads cmbAgrupamento.SelectedItem when
        ' txtCodigoUCAgrupamento is empty, always has an item to read.
        If txtCodigoUCAgrupamento.Text = "" And cmbAgrupamento.SelectedIndex = -1 Then
            MsgBox("Por favor, selecione a forma de agrupamento da fatura!", MsgBoxStyle.Exclamation)
            cmbAgrupamento.Select()
            Exit Sub
        End If

        If chkEnderecoEntrega.Checked = True Then
            ' The match ignores case, so any grouping whose text contains "correio" in any
            ' capitalization is refused while the box is checked.
            If cmbAgrupamento.Text.ToLower.Contains("correio") = True Then
                MsgBox("O agrupamento CORREIO não pode ser selecionado quando o endereço de entrega de faturas é igual ao endereço da unidade consumidora!" &
                       vbCrLf & vbCrLf &
                       "Por favor, selecione outra forma de agrupamento.", MsgBoxStyle.Exclamation)
                cmbAgrupamento.Select()
                Exit Sub
            End If
        End If

        ' An empty number is allowed. A non-empty one must pass IsNumeric, so "12A" is refused and
        ' the letter belongs in the complement.
        If txtNumero.Text <> "" Then
            If IsNumeric(txtNumero.Text) = False Then
                MsgBox("O campo 'Número' do endereço deve ser numérico!" &
                       vbCrLf & vbCrLf &
                       "Outros caracteres devem ser digitados no campo 'Complemento'.", MsgBoxStyle.Exclamation)
                txtNumero.Select()
                txtNumero.SelectAll()
                Exit Sub
            End If
        End If

        If txtNumeroEntrega.Text <> "" Then
            If IsNumeric(txtNumeroEntrega.Text) = False Then
                MsgBox("O campo 'Número' do endereço de entrega deve ser numérico!" &
                       vbCrLf & vbCrLf &
                       "Outros caracteres devem ser digitados no campo 'Complemento'.", MsgBoxStyle.Exclamation)
                txtNumeroEntrega.Select()
                txtNumeroEntrega.SelectAll()
                Exit Sub
            End If
        End If

        ' For an existing unit, the "O" audit entry is written before the statement runs. The "I"
        ' or "U" entry is written only after it succeeds.
        If txtCodigoPrincipal.Text.Length > 0 Then
            Novo = False
            Call SalvarAuditoria("uc",
                                 txtCodigo.Text,
                                 "O",
                                 Protocolo, 0, "", "")
        Else
            Novo = True
        End If

        ' MySQL accepts SET syntax for INSERT as well, so both branches share the same column list
        ' that follows. Only the opening words and the WHERE clause differ.
        If Novo = False Then
            Comando = "UPDATE `uc` SET "
        Else
            Comando = "INSERT INTO `uc` SET "
            Comando = Comando & "`id_consumidor`             = '" & classPrincipal.SetStringMySql(txtCodigoConsumidor.Text, True) & "', "
            Comando = Comando & "`id_medidor`                = '" & classPrincipal.SetStringMySql(txtCodigoMedidor.Text, True) & "', "
        End If
        Comando = Comando & "`nome` = '" & classPrincipal.SetStringMySql(txtNome.Text, True) & "', "
        ' Class items read "NNNN - description", the form LocalizarUC searches for. The first 4
        ' characters are the numeric id, and the text from the 8th character is the description
        ' after the 7-character prefix. For "0101 - Residencial", this stores 0101 and
        ' "Residencial".
        Comando = Comando & "`id_classe`                           = " & Strings.Left(cmbClasse.SelectedItem.ToString(), 4) & ", "
        Comando = Comando & "`descricao_classe`                    = '" & Strings.Mid(cmbClasse.SelectedItem.ToString(), 8) & "', "

        ' The tariff class box holds "NNNNN - description", as LocalizarUC builds it with LPAD.
        ' Left 5 takes the id, and Mid from 9 skips the 8-character prefix "NNNNN - ". Only units
        ' whose group text ends in "B" keep a tariff class; others get NULL in both columns.
        If Microsoft.VisualBasic.Strings.Right(cmbGrupo.Text, 1) = "B" Then
            Comando = Comando & "`id_classe_tarifaria`                 = '" & classPrincipal.SetStringMySql(Strings.Left(txtClasseTarifaria.Text, 5), True) & "', "
            Comando = Comando & "`descricao_classe_tar`                = '" & classPrincipal.SetStringMySql(Strings.Mid(txtClasseTarifaria.Text, 9), True) & "', "
        Else
            Comando = Comando & "`id_classe_tarifaria`                 = NULL, "
            Comando = Comando & "`descricao_classe_tar`                = NULL, "
        End If

        ' Bank items read "NNNNN - name". When the chosen bank is the default one returned for
        ' "C", the agency and account boxes are emptied here. Because that happens before they are
        ' appended below, the row stores them empty. For "00237 - x", codBanco becomes 237 by the
        ' implicit string-to-Integer conversion.
        If cmbBanco.SelectedIndex >= 0 Then
            Comando = Comando & "`id_banco` = " & Mid(cmbBanco.Text, 1, 5) & ", "
            Comando = Comando & "`descricao_banco` = '" & Mid(cmbBanco.Text, 9) & "', "
            Dim codBanco As Integer = Strings.Left(cmbBanco.SelectedItem.ToString(), 5)
            Dim codBancoDefault As Integer = 0
            Dim nomeBancoDefault As String = ""
            classPrincipal.GetInfoBancoPadrao(codBancoDefault, nomeBancoDefault, "C")
            If codBanco = codBancoDefault Then
                txtAgencia.Clear()
                txtContaCorrente.Clear()
            End If
        Else
            ' With no bank chosen, the default bank's code and name are stored instead, and the
            ' agency and account are cleared as well.
            Dim codBancoDefault As Integer = 0
            Dim nomeBancoDefault As String = ""
            classPrincipal.GetInfoBancoPadrao(codBancoDefault, nomeBancoDefault, "C")
            Comando = Comando & "`id_banco` = " & codBancoDefault & ", "
            Comando = Comando & "`descricao_banco` = '" & nomeBancoDefault & "', "
            txtAgencia.Clear()
            txtContaCorrente.Clear()
        End If
        Comando = Comando & "`conta_corrente` = '" & classPrincipal.SetStringMySql(txtContaCorrente.Text, True) & "', "
        Comando = Comando & "`agencia` = '" & classPrincipal.SetStringMySql(txtAgencia.Text, True) & "', "
        ' Index 0 gives 'A'. Any other index, including -1 for no selection, gives 'B'.
        ' LocalizarUC maps these letters back to indexes 0 and 1.
        If cmbGrupo.SelectedIndex = 0 Then
            Comando = Comando & "`grupo`='A',"
        Else
            Comando = Comando & "`grupo`='B',"
        End If
        ' The comma decimal separator typed on screen becomes a dot for MySQL, so "12,5" is stored
        ' as '12.5'.
        Comando = Comando & "`perdas`                    = '" & classPrincipal.SetStringMySql(Replace(txtPerdas.Text, ",", "."), True) & "', "
        ' CDate parses the picker's text with the current culture, and the result is rewritten as
        ' yyyy-MM-dd. The contract date below is taken from the picker's Value instead.
        Comando = Comando & "`data_cadastro`             = '" & Format(CDate(dtpCadastro.Text), "yyyy-MM-dd") & "',"
        Comando = Comando & "`cpf_cnpj`                  = '" & classPrincipal.SetStringMySql(txtCpfCnpj.Text, True) & "', "
        Comando = Comando & "`ie`                        = '" & classPrincipal.SetStringMySql(txtIE.Text, True) & "', "
        Comando = Comando & "`rg`                        = '" & classPrincipal.SetStringMySql(txtRg.Text, True) & "', "

        ' Classes whose text starts with "9" never keep a CNAE. For them, as for an empty
        ' txtIdCnae, the three CNAE columns are set to NULL even if the boxes are filled.
        Dim bValidaCnaeCadastro As Boolean = True
        If Microsoft.VisualBasic.Strings.Left(cmbClasse.Text, 1) = "9" Then
            bValidaCnaeCadastro = False
        End If

        If bValidaCnaeCadastro And txtIdCnae.Text <> "" Then
            Comando = Comando & "`id_cnae` = '" & classPrincipal.SetStringMySql(txtIdCnae.Text, True) & "', "
            Comando = Comando & "`codigo_cnae` = '" & classPrincipal.SetStringMySql(txtCodigoCnae.Text, True) & "', "
            Comando = Comando & "`descricao_cnae` = '" & SetStringMySql(txtDescricaoCnae.Text, True) & "', "
        Else
            Comando = Comando & "`id_cnae` = NULL, "
            Comando = Comando & "`codigo_cnae` = NULL, "
            Comando = Comando & "`descricao_cnae` = NULL, "
        End If

        ' Only the exact text "Pessoa Física" gives 'F'. Any other text, including an empty box,
        ' is stored as 'J'.
        If txtTipoPessoa.Text = "Pessoa Física" Then
            Comando = Comando & "`tipo`='F',"
        Else
            Comando = Comando & "`tipo`='J',"
        End If
        Comando = Comando & "`id_endereco`               = '" & classPrincipal.SetStringMySql(txtCodigoEndereco.Text, True) & "', "
        Comando = Comando & "`endereco`                  = '" & classPrincipal.SetStringMySql(txtEndereco.Text.Trim, True) & "', "
        Comando = Comando & "`numero`                    = '" & classPrincipal.SetStringMySql(txtNumero.Text, True) & "', "
        Comando = Comando & "`cep`                       = '" & classPrincipal.SetStringMySql(txtCep.Text, True) & "', "
        Comando = Comando & "`complemento`               = '" & classPrincipal.SetStringMySql(txtComplemento.Text, True) & "', "
        Comando = Comando & "`quadra`                    = '" & classPrincipal.SetStringMySql(txtQuadra.Text, True) & "', "
        Comando = Comando & "`lote`                      = '" & classPrincipal.SetStringMySql(txtLote.Text, True) & "', "
        Comando = Comando & "`bairro`                    = '" & classPrincipal.SetStringMySql(txtBairro.Text.Trim, True) & "', "
        Comando = Comando & "`cidade`                    = '" & classPrincipal.SetStringMySql(txtMunicipio.Text.Trim, True) & "', "
        Comando = Comando & "`distrito`                  = '" & classPrincipal.SetStringMySql(txtDistrito.Text.Trim, True) & "', "
        Comando = Comando & "`uf`                        = '" & classPrincipal.SetStringMySql(txtUf.Text, True) & "',"

        ' When the delivery street code or street name is empty, the delivery columns copy the
        ' unit's own address. The delivery id then comes from txtCodPrincipalEnd.
        If txtCodigoEnderecoEntrega.Text = "" Or txtEnderecoEntrega.Text = "" Then
            Comando = Comando & "`id_endereco_entrega`   = '" & classPrincipal.SetStringMySql(txtCodPrincipalEnd.Text, True) & "', "
            Comando = Comando & "`endereco_entrega`      = '" & classPrincipal.SetStringMySql(txtEndereco.Text.Trim, True) & "', "
            Comando = Comando & "`numero_entrega`        = '" & classPrincipal.SetStringMySql(txtNumero.Text, True) & "', "
            Comando = Comando & "`cep_entrega`           = '" & classPrincipal.SetStringMySql(txtCep.Text, True) & "', "
            Comando = Comando & "`complemento_entrega`   = '" & classPrincipal.SetStringMySql(txtComplemento.Text, True) & "', "
            Comando = Comando & "`quadra_entrega`        = '" & classPrincipal.SetStringMySql(txtQuadra.Text, True) & "', "
            Comando = Comando & "`lote_entrega`           = '" & classPrincipal.SetStringMySql(txtLote.Text, True) & "', "
            Comando = Comando & "`bairro_entrega`        = '" & classPrincipal.SetStringMySql(txtBairro.Text.Trim, True) & "', "
            Comando = Comando & "`cidade_entrega`        = '" & classPrincipal.SetStringMySql(txtMunicipio.Text.Trim, True) & "', "
            Comando = Comando & "`distrito_entrega`      = '" & classPrincipal.SetStringMySql(txtDistrito.Text.Trim, True) & "', "
            Comando = Comando & "`uf_entrega`            = '" & classPrincipal.SetStringMySql(txtUf.Text, True) & "',"
        Else
            Comando = Comando & "`id_endereco_entrega`       = '" & classPrincipal.SetStringMySql(txtCodPrincipalEndEntrega.Text, True) & "', "
            Comando = Comando & "`endereco_entrega`          = '" & classPrincipal.SetStringMySql(txtEnderecoEntrega.Text, True) & "', "
            Comando = Comando & "`numero_entrega`            = '" & classPrincipal.SetStringMySql(txtNumeroEntrega.Text, True) & "', "
            Comando = Comando & "`cep_entrega`               = '" & classPrincipal.SetStringMySql(txtCepEntrega.Text, True) & "', "
            Comando = Comando & "`complemento_entrega`       = '" & classPrincipal.SetStringMySql(txtComplementoEntrega.Text, True) & "', "
            Comando = Comando & "`quadra_entrega`            = '" & classPrincipal.SetStringMySql(txtQuadraEntrega.Text, True) & "', "
            Comando = Comando & "`lote_entrega`               = '" & classPrincipal.SetStringMySql(txtLoteEntrega.Text, True) & "', "
            Comando = Comando & "`bairro_entrega`            = '" & classPrincipal.SetStringMySql(txtBairroEntrega.Text.Trim, True) & "', "
            Comando = Comando & "`cidade_entrega`            = '" & classPrincipal.SetStringMySql(txtMunicipioEntrega.Text.Trim, True) & "', "
            Comando = Comando & "`distrito_entrega`          = '" & classPrincipal.SetStringMySql(txtDistritoEntrega.Text.Trim, True) & "', "
            Comando = Comando & "`uf_entrega`                = '" & classPrincipal.SetStringMySql(txtUfEntrega.Text, True) & "',"
        End If

        ' The three demands get the same comma-to-dot conversion as losses, so "1,75" is stored as
        ' '1.75'.
        Comando = Comando & "`demanda_contratada`        = '" & classPrincipal.SetStringMySql(Replace(txtDemandaContratada.Text, ",", "."), True) & "', "
        Comando = Comando & "`demanda_contratada_ponta`  = '" & classPrincipal.SetStringMySql(Replace(txtDemandaPonta.Text, ",", "."), True) & "', "
        Comando = Comando & "`demanda_contratada_FP`     = '" & classPrincipal.SetStringMySql(Replace(txtDemandaFP.Text, ",", "."), True) & "', "
        Comando = Comando & "`data_contrato_demanda`     = '" & Format(dtpDataContrato.Value, "yyyy-MM-dd") & "',"

        Comando = Comando & "`telefone`                  = '" & classPrincipal.SetStringMySql(txtTelefone.Text, True) & "', "
        Comando = Comando & "`fax`                       = '" & classPrincipal.SetStringMySql(txtFax.Text, True) & "', "
        Comando = Comando & "`celular`                   = '" & classPrincipal.SetStringMySql(txtCelular.Text, True) & "', "
        Comando = Comando & "`historico`                 = '" & classPrincipal.SetStringMySql(txtHistorico.Text, True) & "', "

        ' Index 0 is 'A'. Anything else, including no selection, is 'S'.
        If cmbTipoLigacao.SelectedIndex = 0 Then
            Comando = Comando & "`tipo_ligacao`='A',"
        Else
            Comando = Comando & "`tipo_ligacao`='S',"
        End If
        ' Only indexes 0 to 2 write tipo_fase. With no selection the column is left out, so an
        ' UPDATE keeps its current value and an INSERT gets whatever the table gives an omitted
        ' column.
        If cmbTipoFase.SelectedIndex = 0 Then
            Comando = Comando & "`tipo_fase`='M',"
        ElseIf cmbTipoFase.SelectedIndex = 1 Then
            Comando = Comando & "`tipo_fase`='B',"
        ElseIf cmbTipoFase.SelectedIndex = 2 Then
            Comando = Comando & "`tipo_fase`='T',"
        End If
        If cmbRegiao.SelectedIndex = 0 Then
            Comando = Comando & "`regiao`='U',"
        Else
            Comando = Comando & "`regiao`='R',"
        End If

        ' Set, phase and voltage are stored as the combos' visible text. LocalizarUC finds them
        ' back with FindStringExact, so the texts must match the table exactly.
        Comando = Comando & "`conjunto`                  = '" & classPrincipal.SetStringMySql(cmbConjunto.Text, True) & "', "
        Comando = Comando & "`fase_ligacao`              = '" & classPrincipal.SetStringMySql(cmbFaseLigacao.Text, True) & "', "
        Comando = Comando & "`tensao`                    = '" & classPrincipal.SetStringMySql(cmbTensao.Text, True) & "', "

        ' Without a parent unit, the grouping id is the first 5 characters of "NNNNN - descrição",
        ' as CarregaComboAgrupamento formats it. With a parent unit, the grouping is forced to 1
        ' and the parent's id is stored.
        If txtCodigoUCAgrupamento.Text = "" Then
            Comando = Comando & "`id_agrupamento`            = " & Strings.Left(cmbAgrupamento.SelectedItem.ToString(), 5) & ", "
            Comando = Comando & "`id_uc_agrupamento`         = NULL, "
        Else
            Comando = Comando & "`id_agrupamento`            = 1, "
            Comando = Comando & "`id_uc_agrupamento`         = '" & classPrincipal.SetStringMySql(txtCodigoUCAgrupamento.Text, True) & "', "
        End If

        ' Each check box is stored as the quoted digit '1' when checked and '0' otherwise.
        Comando = Comando & "`aparelho_saude`            = '" & IIf(chkAparelhoSaude.Checked = True, 1, 0) & "',"
        Comando = Comando & "`pagamento_governo`         = '" & IIf(chkPagamentoGoverno.Checked = True, 1, 0) & "',"
        Comando = Comando & "`vip_comercial`             = '" & IIf(chkVipComercial.Checked = True, 1, 0) & "',"
        Comando = Comando & "`vip_tecnico`               = '" & IIf(chkVipTecnico.Checked = True, 1, 0) & "',"
        Comando = Comando & "`qh`                        = '" & IIf(chkQH.Checked = True, 1, 0) & "',"
        Comando = Comando & "`vencimento_prox_mes`       = '" & IIf(chkVencimentoProxMes.Checked = True, 1, 0) & "',"
        Comando = Comando & "`pagamento_duvidoso`        = '" & IIf(chkPagamentoDuvidoso.Checked = True, 1, 0) & "',"
        Comando = Comando & "`isento_iluminacao`         = '" & IIf(chkIsentoIluminacao.Checked = True, 1, 0) & "',"
        Comando = Comando & "`aliquota_diferente`        = '" & IIf(chkAliquotaDiferente.Checked = True, 1, 0) & "', "


        ' This last pair has no trailing comma, so the SET list ends cleanly before the optional
        ' WHERE clause.
        Comando = Comando & "`data_hora_usuario` = '" & Format(classPrincipal.GetDataHoraMySQL, "yyyy-MM-dd HH:mm:ss") & "',"
        Comando = Comando & "`id_usuario` = '" & classPrincipal.usuario.id & "' "
        ' The WHERE clause is added only for an update, keyed by the id held in
        ' txtCodigoPrincipal.
        If Novo = False Then Comando = Comando & " where id='" & classPrincipal.SetStringMySql(txtCodigoPrincipal.Text, True) & "'"
        ' A failed statement ends the save here. The screen keeps its values, and no audit,
        ' history or reload runs. The Owner check requires the form to have been shown with an
        ' owner.
        If classMySQL.Executar(Comando, True, True, 0) Then
            If Me.Owner.Name = "frmCadastroConsumidor" Then
                ' When edited from the consumer screen, the save is logged as a service order of
                ' type "30.04". That order is concluded at once, using the key AbrirOS returns.
                Dim ChaveOS As Integer = AbrirOS(Protocolo, txtCodigoConsumidor.Text, "30.04", txtNomeConsumidor.Text, "ALTERAÇÃO CADASTRAL", txtCodigo.Text, "", 0, "", 0, "", 0, 0, classPrincipal.usuario.id_posto_atendimento, classPrincipal.usuario.ds_posto_atendimento, "")
                Call classPrincipal.ConcluirOS(Protocolo, "Concluída", "Aprovada", ChaveOS)
            End If

            tsbCancelar.Text = "Fechar"
        Else
            Exit Sub
        End If
        ' After an insert, the new id goes into both code boxes, so the next save on this screen
        ' becomes an update. LocalizarUC then reloads the row, refreshing RegistroAnterior and
        ' locking the consumer and meter.
        If Novo = True Then
            txtCodigo.Text = classPrincipal.GetLastInsertID("uc")
            txtCodigoPrincipal.Text = txtCodigo.Text
            MsgBox("Unidade Consumidora gravada com Sucesso!", MsgBoxStyle.Information)
            LocalizarUC(txtCodigo.Text, "")
            classPrincipal.SalvarAuditoria("uc",
                                           txtCodigo.Text,
                                           "I",
                                           Me.Protocolo, 0, "", "")
        Else
            ' GravarHistorico must run before LocalizarUC. It compares the saved row with
            ' RegistroAnterior, which still holds the row as loaded before the edits, and builds
            ' on the history box text. LocalizarUC would replace both.
            GravarHistorico(txtCodigoPrincipal.Text)
            MsgBox("Unidade Consumidora Atualizado com Sucesso!", MsgBoxStyle.Information)
            LocalizarUC(txtCodigo.Text, "")
            classPrincipal.SalvarAuditoria("uc",
                                           txtCodigo.Text,
                                           "U",
                                           Me.Protocolo, 0, "", "")
        End If

        ' Only when opened from the consumer or new-connection screens does the form go on to
        ' offer printing or close itself. Otherwise it stays open after saving.
        If Me.FormQueChamou Is Nothing = False Then
            Select Case FormQueChamou.Name
                Case "frmCadastroConsumidor", "frmNovaLigacao"
                Case Else
                    Exit Sub
            End Select
        Else
            Exit Sub
        End If

        ' The offer needs both an agency and an account, which are never left after the default
        ' bank clears them, and a non-empty report setting. Answering Yes prints and keeps the
        ' form open. Answering No, or failing any condition, closes it.
        If txtAgencia.Text.Length > 0 And txtContaCorrente.Text.Length > 0 And classPrincipal.GetConfig("sistema.rpt.AutorizacaoDebitoCC", Nothing, "", "") <> "" Then
            If MsgBox("Deseja imprimir a autorização para débito em conta corrente?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Imprimir") = MsgBoxResult.Yes Then
                Relatorio.UI.modImpressao.ImprimirAutorizacaoDebito("uc", txtCodigo.Text, Me, False)
            Else
                Me.Close()
            End If
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Makes room for this unit's sequence on its route. If another unit on the same route already
    ''' holds the typed sequence, every other unit on that route at that sequence or later moves up
    ''' by one. On a route with sequences 1, 2 and 3, typing 2 turns the old 2 and 3 into 3 and 4.
    ''' Nothing changes when the sequence is free.
    ''' </summary>
    Private Sub VerificaSequencia()
        Dim sSQL As String
        Dim sSQL2 As String
        Dim rC As New ADODB.Recordset
        sSQL = "SELECT * "
        sSQL = sSQL & "FROM `uc` "
        sSQL = sSQL & "WHERE `sequencia` = '" & classPrincipal.SetStringMySql(txtSequencia.Text, True) & "' "
        sSQL = sSQL & "AND `id` <> '" & classPrincipal.SetStringMySql(txtCodigoPrincipal.Text, True) & "' "
        sSQL = sSQL & "AND `rota` = " & cmbRota.SelectedItem & " "
        If classMySQL.Consultar(sSQL, rC, True, True) Then
            If rC.RecordCount > 0 Then
                sSQL2 = "UPDATE `uc` SET "
                sSQL2 = sSQL2 & "`sequencia` = `sequencia` + 1 "
                sSQL2 = sSQL2 & "WHERE `rota` = " & cmbRota.SelectedItem & " "
                sSQL2 = sSQL2 & "AND `id` <> '" & classPrincipal.SetStringMySql(txtCodigoPrincipal.Text, True) & "' "
                sSQL2 = sSQL2 & "AND `sequencia` >= '" & classPrincipal.SetStringMySql(txtSequencia.Text, True) & "' "
                classMySQL.Executar(sSQL2, True, True, 0)
            End If
        End If
    End Sub

    Private Sub btPesquisarConsumidor_Click(sender As System.Object, e As System.EventArgs) Handles btnPesquisarConsumidor.Click
        ' The search receives the name "LocalizarConsumidor" as text and calls that method back
        ' with the chosen id. The public method's name and signature must therefore stay as they
        ' are.
        Call modPesquisaSimples.PesquisarConsumidor(Me, "LocalizarConsumidor", "consumidor", "", Nothing)
    End Sub

    Public Sub LocalizarConsumidor(ByVal pIdConsumidor As Integer)
        Dim strLWQ As String = ""
        Dim rsLocalizar As New ADODB.Recordset

        ' The code and name are cleared first, so an unknown id leaves them empty and TestarCampos
        ' later stops the save.
        txtCodigoConsumidor.Clear()
        txtNomeConsumidor.Clear()
        strLWQ = "SELECT * "
        strLWQ &= "FROM `consumidor` "
        strLWQ &= "WHERE `id` = " & pIdConsumidor & " "

        If classMySQL.Consultar(strLWQ, rsLocalizar, True, True) Then
            If rsLocalizar.RecordCount > 0 Then
                txtCodigoConsumidor.Text = pIdConsumidor
                txtNomeConsumidor.Text = rsLocalizar!nome.Value.ToString
                ' A new unit takes the consumer's identification; LocalizarUC then puts the unit's own.
                MostrarTipoPessoa(rsLocalizar!tipo.Value.ToString)
                txtCpfCnpj.Text = rsLocalizar!cpf_cnpj.Value.ToString
                txtRg.Text = rsLocalizar!rg.Value.ToString
                txtIE.Text = rsLocalizar!ie.Value.ToString
            End If
        End If
    End Sub

    Private Sub btLocalizaEndereco_Click(sender As System.Object, e As System.EventArgs) Handles btnLocalizaEndereco.Click

        ' This search and the delivery one below differ only in p12ParamOpcional. That value comes
        ' back as the Tipo argument of LocalizarEndereco and picks which set of address boxes is
        ' filled.
        Dim Pesquisa As New Apoio.UI.frmPesquisaSimples
        Pesquisa.p0TituloJanelaPesquisa = "Pesquisar Endereços"
        Pesquisa.p1FormOrigem = Me
        Pesquisa.p2MetodoOrigem = "LocalizarEndereco"
        Pesquisa.p3Tabela = "`logra_rua`"
        Pesquisa.p4CriterioOpcional = ""
        Pesquisa.p5OrdemListagem = ""
        Pesquisa.p6Colunas = p6_logra_rua_colunas
        Pesquisa.p7ColunasLista = p7_logra_rua_colunasLista
        Pesquisa.p8ColunasFiltro = p8_logra_rua_colunasFiltro
        Pesquisa.p9RetornarResultado = True
        Pesquisa.p12ParamOpcional = TipoEndereco.Principal
        Pesquisa.Show(Me)

    End Sub
    Private Sub btLocalizaEnderecoEntrega_Click(sender As System.Object, e As System.EventArgs) Handles btnLocalizaEnderecoEntrega.Click

        Dim Pesquisa As New Apoio.UI.frmPesquisaSimples
        Pesquisa.p0TituloJanelaPesquisa = "Pesquisar Endereços"
        Pesquisa.p1FormOrigem = Me
        Pesquisa.p2MetodoOrigem = "LocalizarEndereco"
        Pesquisa.p3Tabela = "`logra_rua`"
        Pesquisa.p4CriterioOpcional = ""
        Pesquisa.p5OrdemListagem = ""
        Pesquisa.p6Colunas = p6_logra_rua_colunas
        Pesquisa.p7ColunasLista = p7_logra_rua_colunasLista
        Pesquisa.p8ColunasFiltro = p8_logra_rua_colunasFiltro
        Pesquisa.p9RetornarResultado = True
        Pesquisa.p12ParamOpcional = TipoEndereco.Entrega
        Pesquisa.Show(Me)

    End Sub

    ''' <summary>The row of `uc` as LocalizarUC read it, column by column, for the change history.</summary>
    Private RegistroAnterior As New Dictionary(Of String, String)

    ''' <summary>
    ''' Loads the unit into the screen, the inverse of Salvar: each column goes to the box named
    ''' after it (txt or chk and the column, or its alias below) and the combos find their items.
    ''' The search dialog calls it with the id alone.
    ''' </summary>
    Public Sub LocalizarUC(ByVal Id As Double, Optional ByVal pParam As String = "")
        Dim rs As New ADODB.Recordset
        ' The aliases rename columns to the names of the screen's boxes, so PreencheCamposCadastro
        ' can fill them. The tariff class is rebuilt as "NNNNN - description", the shape Salvar
        ' splits with Left 5 and Mid 9. A NULL tariff id makes CONCAT return NULL.
        Dim strSql As String = "SELECT *, `id` AS `Codigo`, `id` AS `CodigoPrincipal`, `conta_corrente` AS `ContaCorrente`, `cpf_cnpj` AS `CpfCnpj`, " &
            "CONCAT(LPAD(`id_classe_tarifaria`, 5, '0'), ' - ', `descricao_classe_tar`) AS `ClasseTarifaria`, " &
            "`id_cnae` AS `IdCnae`, `codigo_cnae` AS `CodigoCnae`, `descricao_cnae` AS `DescricaoCnae`, " &
            "`id_endereco` AS `CodigoEndereco`, `id_endereco` AS `CodPrincipalEnd`, `cidade` AS `Municipio`, " &
            "`id_endereco_entrega` AS `CodigoEnderecoEntrega`, `id_endereco_entrega` AS `CodPrincipalEndEntrega`, `endereco_entrega` AS `EnderecoEntrega`, " &
            "`numero_entrega` AS `NumeroEntrega`, `cep_entrega` AS `CepEntrega`, `complemento_entrega` AS `ComplementoEntrega`, `quadra_entrega` AS `QuadraEntrega`, " &
            "`lote_entrega` AS `LoteEntrega`, `bairro_entrega` AS `BairroEntrega`, `cidade_entrega` AS `MunicipioEntrega`, `distrito_entrega` AS `DistritoEntrega`, `uf_entrega` AS `UfEntrega`, " &
            "`demanda_contratada` AS `DemandaContratada`, `demanda_contratada_ponta` AS `DemandaPonta`, `demanda_contratada_fp` AS `DemandaFP`, `unid_id_fatwin` AS `UnidIdFatwin`, " &
            "`aparelho_saude` AS `AparelhoSaude`, `pagamento_governo` AS `PagamentoGoverno`, `vip_comercial` AS `VipComercial`, `vip_tecnico` AS `VipTecnico`, " &
            "`vencimento_prox_mes` AS `VencimentoProxMes`, `pagamento_duvidoso` AS `PagamentoDuvidoso`, `isento_iluminacao` AS `IsentoIluminacao`, `aliquota_diferente` AS `AliquotaDiferente` " &
            "FROM `uc` WHERE `id` = ?"
        ' When the query fails or finds no row, the screen is left exactly as it was.
        If Not classMySQL.ConsultarComando(strSql, rs, Id) OrElse rs.EOF Then Exit Sub

        LimparForm(Me)
        With rs
            LocalizarConsumidor(Val(.Fields("id_consumidor").Value.ToString))
            ' The person type sets the CPF/CNPJ mask before the number is written.
            MostrarTipoPessoa(.Fields("tipo").Value.ToString)
            ' The class and the bank come before the boxes, whose values their handlers would replace.
            If .Fields("grupo").Value.ToString = "A" Then
                cmbGrupo.SelectedIndex = 0
            ElseIf .Fields("grupo").Value.ToString = "B" Then
                cmbGrupo.SelectedIndex = 1
            End If
            ' FindString matches by prefix. An id_classe of 101 looks for "0101 - ", and an
            ' unmatched value leaves the combo at -1, which TestarCampos then reports on save. The
            ' bank and grouping lookups use the same pattern with five digits.
            cmbClasse.SelectedIndex = cmbClasse.FindString(Format(Val(.Fields("id_classe").Value.ToString), "0000") & " - ")
            cmbBanco.SelectedIndex = cmbBanco.FindString(Format(Val(.Fields("id_banco").Value.ToString), "00000") & " - ")
            modPrincipal.PreencheCamposCadastro(Me, rs)
            If Not IsDBNull(.Fields("data_cadastro").Value) Then dtpCadastro.Value = .Fields("data_cadastro").Value
            If Not IsDBNull(.Fields("data_contrato_demanda").Value) Then dtpDataContrato.Value = .Fields("data_contrato_demanda").Value
            If .Fields("tipo_ligacao").Value.ToString = "A" Then
                cmbTipoLigacao.SelectedIndex = 0
            ElseIf .Fields("tipo_ligacao").Value.ToString = "S" Then
                cmbTipoLigacao.SelectedIndex = 1
            End If
            If .Fields("tipo_fase").Value.ToString = "M" Then
                cmbTipoFase.SelectedIndex = 0
            ElseIf .Fields("tipo_fase").Value.ToString = "B" Then
                cmbTipoFase.SelectedIndex = 1
            ElseIf .Fields("tipo_fase").Value.ToString = "T" Then
                cmbTipoFase.SelectedIndex = 2
            End If
            If .Fields("regiao").Value.ToString = "U" Then
                cmbRegiao.SelectedIndex = 0
            ElseIf .Fields("regiao").Value.ToString = "R" Then
                cmbRegiao.SelectedIndex = 1
            End If
            cmbConjunto.SelectedIndex = cmbConjunto.FindStringExact(.Fields("conjunto").Value.ToString)
            cmbFaseLigacao.SelectedIndex = cmbFaseLigacao.FindStringExact(.Fields("fase_ligacao").Value.ToString)
            cmbTensao.SelectedIndex = cmbTensao.FindStringExact(.Fields("tensao").Value.ToString)
            cmbAgrupamento.SelectedIndex = cmbAgrupamento.FindString(Format(Val(.Fields("id_agrupamento").Value.ToString), "00000") & " - ")
            ' A NULL id reads as "", which Val turns into 0. No row matches 0, so the parent unit
            ' and meter boxes stay empty.
            LocalizarUCAgrupamento(Val(.Fields("id_uc_agrupamento").Value.ToString))
            LocalizarMedidor(Val(.Fields("id_medidor").Value.ToString))

            ' The snapshot holds every column and alias as text, with NULL read as "".
            ' GravarHistorico compares against it using the same empty-for-NULL convention.
            RegistroAnterior.Clear()
            For i As Integer = 0 To .Fields.Count - 1
                RegistroAnterior(.Fields(i).Name) = .Fields(i).Value.ToString
            Next
        End With
        ModoNovo(False)
    End Sub

    ''' <summary>The person type ('F' or 'J') in its box, with the CPF or CNPJ label and mask.</summary>
    Private Sub MostrarTipoPessoa(ByVal strTipo As String)
        ' Any value other than "F", including an empty one, shows a legal person with the CNPJ
        ' mask.
        If strTipo = "F" Then
            txtTipoPessoa.Text = "Pessoa Física"
            lblCpfCnpj.Text = "CPF:"
            txtCpfCnpj.Mask = "###,###,###-##"
        Else
            txtTipoPessoa.Text = "Pessoa Jurídica"
            lblCpfCnpj.Text = "CNPJ:"
            txtCpfCnpj.Mask = "##,###,###/####-##"
        End If
    End Sub

    ''' <summary>
    ''' Appends to the unit's history who changed it and when, and each column that differs from
    ''' the row LocalizarUC read, as "`campo` de: `antes` para: `depois`|".
    ''' </summary>
    Private Sub GravarHistorico(ByVal Id As Integer)
        Dim rs As New ADODB.Recordset
        Dim strAlteracoes As String = ""
        ' The row is read again after the UPDATE, so Valor is what was actually stored.
        If Not classMySQL.ConsultarComando("SELECT * FROM `uc` WHERE `id` = ?", rs, Id) OrElse rs.EOF Then Exit Sub
        For i As Integer = 0 To rs.Fields.Count - 1
            Dim Campo As String = rs.Fields(i).Name, Valor As String = Convert.ToString(rs.Fields(i).Value)
            ' Both the timestamp, which changes on every save, and the history column itself are
            ' ignored. Columns that are not in the snapshot, such as those of a row never loaded
            ' by LocalizarUC, are skipped as well.
            If Campo <> "data_hora_usuario" And Campo <> "historico" AndAlso RegistroAnterior.ContainsKey(Campo) AndAlso RegistroAnterior(Campo) <> Valor Then
                strAlteracoes &= "`" & Campo & "` de: `" & RegistroAnterior(Campo) & "` para: `" & Valor & "`|"
            End If
        Next
        ' When no column changed, nothing is appended, not even the user and time header.
        If strAlteracoes = "" Then Exit Sub
        ' The text is built as the history box as typed, then the user and time line, then the
        ' changes. A voltage change from 220 to 380 adds "`tensao` de: `220` para: `380`|".
        strAlteracoes = txtHistorico.Text & vbNewLine & "Alterado por: `" & Format(usuario.id, "000000") & " - " & usuario.nome & "` em: `" & Format(GetDataHoraMySQL, "dd/MM/yyyy HH:mm:ss") & "`" & vbNewLine & strAlteracoes
        ' ConsultarComando here runs the UPDATE with its two parameters in order: the new history
        ' text, then the id.
        classMySQL.ConsultarComando("UPDATE `uc` SET `historico` = ? WHERE `id` = ?", rs, strAlteracoes, Id)
    End Sub

    ''' <summary>
    ''' A new unit takes its consumer and meter here (Salvar writes them on insert only); a
    ''' loaded one keeps them.
    ''' </summary>
    Private Sub ModoNovo(ByVal blnNovo As Boolean)
        ' Both meter buttons are disabled and also hidden for a loaded unit. The code boxes become
        ' read-only, so the consumer and meter can only change through the searches while the unit
        ' is new.
        For Each Botao As Button In {btnPesquisarConsumidor, btnLimpaConsumidor, btnLocalizarMedidor, btnLimparFormMedidor}
            Botao.Enabled = blnNovo
        Next
        btnLocalizarMedidor.Visible = blnNovo
        btnLimparFormMedidor.Visible = blnNovo
        txtCodigoConsumidor.ReadOnly = Not blnNovo
        txtCodigoMedidor.ReadOnly = Not blnNovo
    End Sub

    ''' <summary>Puts the row of strSql (whose ? is the id) into the boxes named after its columns; False when there is none.</summary>
    Private Function Preencher(ByVal strSql As String, ByVal Id As Double) As Boolean
        Dim rs As New ADODB.Recordset
        ' A failed query or an empty result leaves the boxes untouched. Callers clear their boxes
        ' beforehand, so a False result means those boxes stay empty.
        If Not classMySQL.ConsultarComando(strSql, rs, Id) OrElse rs.EOF Then Return False
        modPrincipal.PreencheCamposCadastro(Me, rs)
        Return True
    End Function

    ''' <summary>The street of the unit's address (0) or of the bills' (1), as the searches hand it back.</summary>
    Public Sub LocalizarEndereco(ByVal Id As Integer, ByVal Tipo As TipoEndereco)
        ' The suffix picks between the two sets of boxes, for example txtCep and txtCepEntrega.
        ' Controls.Find searches nested containers, and taking element 0 requires each named box
        ' to exist.
        Dim strSufixo As String = If(Tipo = TipoEndereco.Entrega, "Entrega", "")
        ' An unknown code leaves the street's boxes empty, so Salvar asks for it.
        For Each Campo As String In {"CodigoEndereco", "CodPrincipalEnd", "Endereco", "Municipio", "Bairro", "Distrito", "Uf", "Cep"}
            Me.Controls.Find("txt" & Campo & strSufixo, True)(0).Text = ""
        Next
        ' The aliases carry the same suffix, so PreencheCamposCadastro writes into the same set
        ' that was just cleared.
        Preencher("SELECT `id` AS `CodigoEndereco" & strSufixo & "`, `id` AS `CodPrincipalEnd" & strSufixo & "`, `descricao` AS `Endereco" & strSufixo & "`, `descricao_municipio` AS `Municipio" & strSufixo & "`, " &
                  "`descricao_bairro` AS `Bairro" & strSufixo & "`, `descricao_distrito` AS `Distrito" & strSufixo & "`, `descricao_uf` AS `Uf" & strSufixo & "`, `cep` AS `Cep" & strSufixo & "` FROM `logra_rua` WHERE `id` = ?", Id)
    End Sub

    ''' <summary>Only the CNAE rows whose controle is 'Usuario'; another code leaves the boxes empty.</summary>
    Public Sub LocalizarCnae(ByVal Id As Integer)
        txtIdCnae.Clear()
        txtCodigoCnae.Clear()
        txtDescricaoCnae.Clear()
        Preencher("SELECT `id` AS `IdCnae`, `codigo` AS `CodigoCnae`, `descricao` AS `DescricaoCnae` FROM `cnae` WHERE `controle` = 'Usuario' AND `id` = ?", Id)
    End Sub

    Public Sub LocalizarMedidor(ByVal Id As Integer)
        ' The installation date box is cleared separately from the rest of the meter group. The
        ' date comes back already formatted by MySQL as dd/mm/yyyy.
        LimparForm(gbxMedidor)
        txtDataInstalacaoMedidor.Clear()
        Preencher("SELECT `id` AS `CodigoMedidor`, `numero` AS `NumeroMedidor`, `constante` AS `ConstanteMedidor`, `modelo` AS `ModeloMedidor`, " &
                  "DATE_FORMAT(`data_instalacao`, '%d/%m/%Y') AS `DataInstalacaoMedidor`, `leitura_kwh` AS `LeiturakWh` FROM `medidor` WHERE `id` = ?", Id)
    End Sub

    ''' <summary>The unit whose bill takes this one's; an unknown code leaves the boxes empty.</summary>
    Public Sub LocalizarUCAgrupamento(ByVal Id As Integer)
        LimparForm(gbxAgrupamento)
        ' IFNULL turns a missing route or sequence into 0, so those boxes show 0 rather than
        ' staying blank when the parent unit has none.
        Preencher("SELECT `id` AS `CodigoUCAgrupamento`, `id` AS `CodPrincipalAgrupa`, `nome` AS `NomeUCAgrupamento`, " &
                  "IFNULL(`rota`, 0) AS `RotaUCAgrupamento`, IFNULL(`sequencia`, 0) AS `SequenciaUCAgrupamento` FROM `uc` WHERE `id` = ?", Id)
    End Sub

    ''' <summary>The route's unit whose place in the route this one takes.</summary>
    Public Sub LocalizarSequencia(ByVal Id As Double)
        ' The chosen unit's sequence is copied into txtSequencia. That is the value
        ' VerificaSequencia frees by shifting the route's later units.
        txtSequencia.Text = Convert.ToString(PrimeiroValor("SELECT `sequencia` FROM `uc` WHERE `id` = ?", Id))
    End Sub

    Private Sub CarregaComboConjunto()
        CarregarCombo(cmbConjunto, "", "SELECT `codigo` FROM `conjunto` ORDER BY `id`")
        ' The first set is selected whenever the table has any. Without one, the required
        ' cmbConjunto stays empty and the save is refused.
        If cmbConjunto.Items.Count > 0 Then cmbConjunto.SelectedIndex = 0
    End Sub

    Private Sub CarregaComboTensao()
        ' Unlike the set combo, no voltage is preselected, so a new unit stores an empty voltage
        ' unless one is chosen.
        CarregarCombo(cmbTensao, "", "SELECT `tensao` FROM `tensao` ORDER BY `id`")
    End Sub

    ''' <summary>"NNNNN - descrição", as Salvar reads the grouping; none is chosen.</summary>
    Private Sub CarregaComboAgrupamento()
        CarregarCombo(cmbAgrupamento, "00000", "SELECT `id`, `descricao` FROM `agrupamento` ORDER BY `id`")
    End Sub

End Class
