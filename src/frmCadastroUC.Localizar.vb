' Fills the unit registration screen from the database. LocalizarUC reads one `uc` row and spreads
' it over text boxes, combos and check boxes, then hands parts of the work to the consumer,
' grouping, person-type and billing helpers. LocalizarEndereco, LocalizarCnae, LocalizarUCagrupa
' and LocalizarSequencia each fetch one row by id and fill a single section of the form.
' VerificaSequencia renumbers other units on the same route, and IniciarHistorico, run last in
' LocalizarUC, copies the loaded row into the temporary `uc_temp` table. The Txt_Principal_* boxes
' keep the ids of the loaded rows, and the helpers read and write the same form controls.
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Partial Public Class frmCadastroUC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the consumer id in its box and takes the name from GetValorCampoTabela, with the
    ''' condition built by joining the id into "`id` = n".
    ''' </summary>
    Public Sub LocalizarConsumidor(ByVal Id_Consumidor As Integer)

        ' The Integer is turned into its decimal text by implicit conversion, so 42 shows as "42".
        Txt_Id_Consumidor.Text = Id_Consumidor
        Txt_Nome_Consumidor.Text = GetValorCampoTabela("`nome`", strBD_LinkCenter & ".`consumidor`", "`id` = " & Id_Consumidor, "", False, "")

    End Sub

    ''' <summary>
    ''' Loads the unit into the screen, the inverse of Salvar, and copies its row to `uc_temp` for
    ''' the change history. The search dialog calls it with the id alone.
    ''' </summary>
    Public Sub LocalizarUC(ByVal Id_Uc As Double, Optional ByVal pParam As String = "")
        Dim rsLocalizar = New ADODB.Recordset

        Try
            ' An id with no row leaves the screen as it was.
            If ConsultarComando("SELECT * FROM " & strBD_LinkCenter & ".`uc` WHERE `id` = ?", rsLocalizar, Id_Uc) AndAlso rsLocalizar.RecordCount > 0 Then
                ' A NULL column reads as an empty text; a flag box is ticked only by 1.
                With rsLocalizar
                    ' Id_Uc is a Double, so a whole id such as 1234 shows as "1234".
                    Txt_Id.Text = Id_Uc
                    ' IniciarHistorico reads Txt_Principal_Id, so it must be set before the call
                    ' near the end.
                    Txt_Principal_Id.Text = Txt_Id.Text
                    ' A NULL id_consumidor gives "", and Val("") is 0, so LocalizarConsumidor
                    ' receives 0.
                    LocalizarConsumidor(Val(.Fields("id_consumidor").Value.ToString))

                    ' The group comes first: it loads the tariff classes that the class then picks from.
                    ' The bank clears agency and account when it is the default one, so they come after.
                    Cmb_Grupo.SelectedIndex = IIf(.Fields("grupo").Value.ToString = "A", 0, 1)
                    ' FindString matches the start of an item, so id_classe 7 selects the first
                    ' item beginning "0007 - ". When nothing matches it returns -1, which leaves
                    ' the combo with no selection.
                    Cmb_Classe.SelectedIndex = Cmb_Classe.FindString(Format(Val(.Fields("id_classe").Value.ToString), "0000") & " - ")
                    ' Same prefix search with five digits: id 12 looks for "00012 - ".
                    cmb_Classe_Tarifaria.SelectedIndex = cmb_Classe_Tarifaria.FindString(Format(Val(.Fields("id_classe_tarifaria").Value.ToString), "00000") & " - ")
                    Cmb_Banco.SelectedIndex = Cmb_Banco.FindString(Format(Val(.Fields("id_banco").Value.ToString), "00000") & " - ")
                    ' Any value other than "A", NULL included, selects the second item.
                    Cmb_Tipo_Ligacao.SelectedIndex = IIf(.Fields("tipo_ligacao").Value.ToString = "A", 0, 1)
                    ' The nested IIf maps "M" to 0 and "B" to 1. Anything else, including an empty
                    ' value, falls to index 2.
                    Cmb_Tipo_Fase.SelectedIndex = IIf(.Fields("tipo_fase").Value.ToString = "M", 0, IIf(.Fields("tipo_fase").Value.ToString = "B", 1, 2))
                    ' "U" selects the first region item; every other value selects the second.
                    Cmb_Regiao.SelectedIndex = IIf(.Fields("regiao").Value.ToString = "U", 0, 1)
                    ' FindStringExact needs the whole item text (case is ignored). A value missing
                    ' from the list gives -1 and a blank combo.
                    Cmb_Conjunto.SelectedIndex = Cmb_Conjunto.FindStringExact(.Fields("conjunto").Value.ToString)
                    Cmb_Fase_Ligacao.SelectedIndex = Cmb_Fase_Ligacao.FindStringExact(.Fields("fase_ligacao").Value.ToString)
                    Cmb_Tensao.SelectedIndex = Cmb_Tensao.FindStringExact(.Fields("tensao").Value.ToString)
                    ' Five-digit prefix lookup like the bank, so id_agrupamento 3 searches "00003
                    ' - ".
                    Cmb_Agrupamento.SelectedIndex = Cmb_Agrupamento.FindString(Format(Val(.Fields("id_agrupamento").Value.ToString), "00000") & " - ")
                    ' The person type sets the CPF/CNPJ mask before the number is written.
                    Campos_Pessoa_Fisica_Juridica(.Fields("tipo").Value.ToString)

                    ' Each of these columns shows in the box named Txt_ and the column (any case).
                    For Each coluna In {"nome", "situacao", "zlc", "rota", "sequencia", "agencia", "conta_corrente", "perdas", "cpf_cnpj", "ie", "rg",
                                        "id_cnae", "codigo_cnae", "descricao_cnae", "registro_imovel", "numero_caixa",
                                        "id_endereco", "endereco", "numero", "cep", "complemento", "quadra", "lote", "bairro", "cidade", "distrito", "uf",
                                        "id_endereco_entrega", "endereco_entrega", "numero_entrega", "cep_entrega", "complemento_entrega", "quadra_entrega",
                                        "lote_entrega", "bairro_entrega", "cidade_entrega", "distrito_entrega", "uf_entrega",
                                        "demanda_contratada", "demanda_contratada_ponta", "demanda_contratada_fp", "telefone", "fax", "celular",
                                        "id_medidor", "numero_medidor", "constante_medidor", "modelo_medidor", "data_instalacao_medidor", "leitura_kwh",
                                        "historico", "unid_id_fatwin"}
                        ' Find searches nested containers and returns an array. If no box has the
                        ' name, or the recordset lacks the column, indexing it throws, the Catch
                        ' below shows the message, and every later step of the load is skipped.
                        Controls.Find("Txt_" & coluna, True)(0).Text = .Fields(coluna).Value.ToString
                    Next
                    ' These hidden copies of the address ids match what LocalizarEndereco writes
                    ' when an address is picked.
                    Txt_Principal_Id_Endereco.Text = .Fields("id_endereco").Value.ToString
                    Txt_Principal_Id_Endereco_Entrega.Text = .Fields("id_endereco_entrega").Value.ToString
                    ' A NULL date leaves the picker showing whatever value it already held.
                    If Not IsDBNull(.Fields("data_cadastro").Value) Then Dtp_Data_Cadastro.Value = .Fields("data_cadastro").Value
                    If Not IsDBNull(.Fields("data_contrato_demanda").Value) Then Dtp_Data_Contrato_Demanda.Value = .Fields("data_contrato_demanda").Value
                    ' The installed load is formatted with a thousands separator and two decimals.
                    ' With the current culture's separators, 12345.5 becomes "12,345.50" under
                    ' en-US.
                    lblCargaValor.Text = Format(Relatorio.UI.modImpressao.CargaInstalada(Id_Uc), "#,##0.00")

                    ' Val of a NULL or zero id gives 0, so units without a grouping get the
                    ' grouping section cleared instead.
                    If Val(.Fields("id_uc_agrupamento").Value.ToString) > 0 Then
                        ' LocalizarUCagrupa clears the section itself before reading, so no old
                        ' values are left over.
                        LocalizarUCagrupa(Val(.Fields("id_uc_agrupamento").Value.ToString))
                    Else
                        LimpaAgrupamento()
                    End If

                    ' Each of these boxes stands for the column of its name (Chk_Vip_Tecnico: vip_tecnico).
                    For Each chk In {Chk_Conjuge_Fatura, Chk_Aparelho_Saude, Chk_Pagamento_Governo, Chk_Vip_Comercial, Chk_Vip_Tecnico, Chk_QH, Chk_Vencimento_Prox_Mes, Chk_Pagamento_Duvidoso, Chk_Isento_Iluminacao, Chk_Aliquota_Diferente}
                        ' Substring(4) drops the four characters "Chk_", which every box in this
                        ' list starts with. Only the text "1" ticks a box, so NULL, "0" or any
                        ' other value leaves it unticked.
                        chk.Checked = .Fields(chk.Name.Substring(4).ToLower).Value.ToString = "1"
                    Next
                    ' These two boxes do not follow the Chk_ plus column-name pattern, so they are
                    ' set one by one.
                    Chk_Bloqueo_Transferencia.Checked = .Fields("bloquear_transferencia").Value.ToString = "1"
                    chkIsentoCorrerio.Checked = .Fields("isento_taxa_correio").Value.ToString = "1"
                    ' The boxes enable their fields first; the measurement type is stored as index + 1.
                    chkSorteioAneel.Checked = .Fields("sorteio_aneel").Value.ToString = "1"
                    ' When the box is unticked, -1 clears the selection. A stored 0 or NULL also
                    ' gives -1, because Val yields 0.
                    Cmb_TipoMedicao.SelectedIndex = IIf(chkSorteioAneel.Checked, Val(.Fields("id_tipo_medicao_aparelho").Value.ToString) - 1, -1)
                    ' The box follows whether the column is NULL, not whether it is blank, so an
                    ' empty string still ticks it.
                    chkEmailAlternativo.Checked = Not IsDBNull(.Fields("email_alternativo").Value)
                    Txt_EmailAlternativo.Text = .Fields("email_alternativo").Value.ToString
                    ' Val returns a Double, which is narrowed to the Integer parameter. A NULL
                    ' unid_id_fatwin gives 0.
                    If Utilizar_fatwin = "S" Then Parametros_Faturamento(Val(.Fields("unid_id_fatwin").Value.ToString))
                End With

                ' Runs only after every field is filled, so the snapshot is taken for the id that
                ' was just shown.
                IniciarHistorico()
                rsLocalizar.Close()
            End If

        Catch ex As Exception
            ' ConsultarComando reports the database's errors itself: what lands here comes from filling the screen.
            MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Fills either the main or the delivery address from a `logra_rua` row, chosen by
    ''' Tipo_Endereco. Number, complement, block and lot are not touched here. When no row matches,
    ''' the boxes keep their values.
    ''' </summary>
    Public Sub LocalizarEndereco(ByVal Id_Endereco As Integer, ByVal Tipo_Endereco As TipoEndereco)
        Dim rsLocalizar = New ADODB.Recordset

        Try
            If Consultar("SELECT * FROM " & strBD_LinkCenter & ".`logra_rua` WHERE `id` = " & Id_Endereco, rsLocalizar, True, True) Then
                With rsLocalizar
                    ' The recordset is closed only on this path, when it is open.
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' There is no Case Else, so any other TipoEndereco value fills
                            ' nothing, but the recordset is still closed.
                            Select Case Tipo_Endereco
                                Case TipoEndereco.Principal
                                    Txt_Principal_Id_Endereco.Text = Id_Endereco
                                    Txt_Id_Endereco.Text = Txt_Principal_Id_Endereco.Text

                                    ' IIf always evaluates both arguments. Reading a NULL Value
                                    ' just yields DBNull without throwing, and only the chosen
                                    ' argument is assigned.
                                    Txt_Endereco.Text = IIf(IsDBNull(.Fields("descricao").Value) = True, "", .Fields("descricao").Value)
                                    Txt_Cidade.Text = IIf(IsDBNull(.Fields("descricao_municipio").Value) = True, "", .Fields("descricao_municipio").Value)
                                    Txt_Bairro.Text = IIf(IsDBNull(.Fields("descricao_bairro").Value) = True, "", .Fields("descricao_bairro").Value)
                                    Txt_Uf.Text = IIf(IsDBNull(.Fields("descricao_uf").Value) = True, "", .Fields("descricao_uf").Value)
                                    Txt_Cep.Text = IIf(IsDBNull(.Fields("cep").Value) = True, "", .Fields("cep").Value)
                                    Txt_Distrito.Text = IIf(IsDBNull(.Fields("descricao_distrito").Value) = True, "", .Fields("descricao_distrito").Value)

                                ' Mirrors the main branch, but writes the id into
                                ' Txt_Id_Endereco_Entrega first and copies it to the hidden box.
                                Case TipoEndereco.Entrega
                                    Txt_Id_Endereco_Entrega.Text = Id_Endereco
                                    Txt_Principal_Id_Endereco_Entrega.Text = Txt_Id_Endereco_Entrega.Text

                                    Txt_Endereco_Entrega.Text = IIf(IsDBNull(.Fields("descricao").Value) = True, "", .Fields("descricao").Value)
                                    Txt_Cidade_Entrega.Text = IIf(IsDBNull(.Fields("descricao_municipio").Value) = True, "", .Fields("descricao_municipio").Value)
                                    Txt_Bairro_Entrega.Text = IIf(IsDBNull(.Fields("descricao_bairro").Value) = True, "", .Fields("descricao_bairro").Value)
                                    Txt_Uf_Entrega.Text = IIf(IsDBNull(.Fields("descricao_uf").Value) = True, "", .Fields("descricao_uf").Value)
                                    Txt_Cep_Entrega.Text = IIf(IsDBNull(.Fields("cep").Value) = True, "", .Fields("cep").Value)
                                    Txt_Distrito_Entrega.Text = IIf(IsDBNull(.Fields("descricao_distrito").Value) = True, "", .Fields("descricao_distrito").Value)

                            End Select

                        End If
                        .Close()
                    End If
                End With

            End If

        Catch ex As Exception
            ' If the connection has recorded errors, the last one in dbConnection.Errors is shown.
            ' Otherwise the .NET exception message is used.
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(dbConnection.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally

            ' Runs on every path, including after an exception. Closing happens only inside the
            ' open-state branch above.
            rsLocalizar = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Only rows whose `controle` is 'Usuario' are accepted. Because the three boxes are cleared
    ''' first, an unknown id or a row with another controle leaves them empty.
    ''' </summary>
    Public Sub LocalizarCnae(ByVal Id_Cnae As Integer)
        Dim rsLocalizar = New ADODB.Recordset

        Try
            Txt_Id_Cnae.Clear()
            Txt_Codigo_Cnae.Clear()
            Txt_Descricao_Cnae.Clear()

            If Consultar("SELECT * FROM " & strBD_LinkCenter & ".`cnae` WHERE `id` = " & Id_Cnae & " AND `controle` = 'Usuario' ", rsLocalizar, True, True) Then
                With rsLocalizar
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Id_Cnae.Text = Id_Cnae
                            Txt_Codigo_Cnae.Text = IIf(IsDBNull(.Fields("codigo").Value) = True, "", .Fields("codigo").Value)
                            Txt_Descricao_Cnae.Text = IIf(IsDBNull(.Fields("descricao").Value) = True, "", .Fields("descricao").Value)

                        End If
                        .Close()
                    End If
                End With

            End If

            ' Runs whether or not a row was found, leaving the id text selected in its box.
            Txt_Id_Cnae.SelectAll()

        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(dbConnection.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally

            rsLocalizar = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Clearing before the query means an id with no row leaves the grouping section empty, not
    ''' showing the previous group.
    ''' </summary>
    Public Sub LocalizarUCagrupa(ByVal Id_Uc_Agrupamento As Integer)
        Dim rsLocalizar = New ADODB.Recordset

        LimpaAgrupamento()

        Try

            If Consultar("SELECT * FROM " & strBD_LinkCenter & ".`uc` WHERE `id` = " & Id_Uc_Agrupamento, rsLocalizar, True, True) Then
                With rsLocalizar
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Principal_Id_Agrupa.Text = Id_Uc_Agrupamento
                            Txt_Id_Uc_Agrupamento.Text = Txt_Principal_Id_Agrupa.Text

                            Txt_Nome_UC_Agrupamento.Text = IIf(IsDBNull(.Fields("nome").Value) = True, "", .Fields("nome").Value)
                            ' A NULL route or sequence shows 0, while a NULL name shows an empty
                            ' box.
                            Txt_Rota_Uc_Agrupamento.Text = IIf(IsDBNull(.Fields("rota").Value) = True, 0, .Fields("rota").Value)
                            Txt_Sequencia_Uc_Agrupamento.Text = IIf(IsDBNull(.Fields("sequencia").Value) = True, 0, .Fields("sequencia").Value)

                        End If
                        .Close()
                    End If
                End With

            End If

        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(dbConnection.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally

            rsLocalizar = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' If another unit on the typed route already holds the typed sequence, this moves every other
    ''' unit on that route at that sequence or above up by one. Example: units at 3, 4, 5 with 4
    ''' typed become 3, 5, 6. The database name is used here with its backticks removed.
    ''' </summary>
    Private Sub VerificaSequencia()
        Dim strSQL As String
        Dim rsVerifica = New ADODB.Recordset

        Try
            ' A non-numeric box counts as 0. For an unsaved unit with an empty id box, the filter
            ' becomes `id` <> 0, which takes in every existing unit.
            strSQL = "SELECT *  " & _
                       " FROM " & strBD_LinkCenter.Replace("`", "") & ".`uc` " & _
                       " WHERE `sequencia` = " & IIf(IsNumeric(Txt_Sequencia.Text) = True, Txt_Sequencia.Text, 0) & _
                       "   AND `id` <> " & IIf(IsNumeric(Txt_Principal_Id.Text) = True, Txt_Principal_Id.Text, 0) & _
                       "   AND `rota` = " & IIf(IsNumeric(Txt_Rota.Text) = True, Txt_Rota.Text, 0) & _
                       " "
            If Consultar(strSQL, rsVerifica, True, True) Then
                With rsVerifica
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then

                            ' The shift covers all sequences from the typed one upward, not only
                            ' the one that clashes. Units at 4, 5, 7 with 4 typed become 5, 6, 8,
                            ' so existing gaps stay.
                            strSQL = "UPDATE " & strBD_LinkCenter.Replace("`", "") & ".`uc` SET `sequencia` = `sequencia` + 1 " & _
                                     "WHERE `rota` = " & IIf(IsNumeric(Txt_Rota.Text) = True, Txt_Rota.Text, 0) & _
                                     "   AND `id` <> " & IIf(IsNumeric(Txt_Principal_Id.Text) = True, Txt_Principal_Id.Text, 0) & _
                                     "   AND `sequencia` >= " & IIf(IsNumeric(Txt_Sequencia.Text) = True, Txt_Sequencia.Text, 0)

                            ' Runs directly on dbConnection rather than through Executar, and only
                            ' when the SELECT found a clash.
                            dbConnection.Execute(strSQL)

                        End If

                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(dbConnection.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally

            rsVerifica = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Asks whether the current consumer should take the sequence of unit Id_Uc. Yes copies that
    ''' unit's sequence into Txt_Sequencia; No empties the box. When no row matches, no question is
    ''' asked and the box is unchanged.
    ''' </summary>
    Public Sub LocalizarSequencia(ByVal Id_Uc As Double)
        Dim rsLocalizar = New ADODB.Recordset

        Try

            If Consultar("SELECT `id`,`sequencia`,`nome` FROM " & strBD_LinkCenter & ".`uc` WHERE `id` = " & Id_Uc, rsLocalizar, True, True) Then
                With rsLocalizar
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then

                            If MessageBox.Show("Deseja colocar a sequência do consumidor " & Txt_Nome_Consumidor.Text & " no lugar do consumidor " &
                                               IIf(IsDBNull(.Fields("nome").Value) = True, "", .Fields("nome").Value) & "?", strTituloMensagem, MessageBoxButtons.YesNo,
                                               MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                                ' A NULL sequence in the chosen unit is copied as 0.
                                Txt_Sequencia.Text = IIf(IsDBNull(.Fields("sequencia").Value) = True, 0, .Fields("sequencia").Value)

                            Else
                                Txt_Sequencia.Clear()
                            End If

                        End If

                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(dbConnection.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally

            rsLocalizar = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Used by LocalizarUC for units without a grouping and by LocalizarUCagrupa before each
    ''' lookup.
    ''' </summary>
    Private Sub LimpaAgrupamento()

        Txt_Principal_Id_Agrupa.Clear()
        Txt_Id_Uc_Agrupamento.Clear()
        Txt_Nome_UC_Agrupamento.Clear()
        Txt_Rota_Uc_Agrupamento.Clear()
        Txt_Sequencia_Uc_Agrupamento.Clear()

    End Sub

    ''' <summary>
    ''' Only "F" selects the individual layout. Any other value, including "" from a NULL column,
    ''' gets the company layout. The CPF mask holds 11 digits and the CNPJ mask 14.
    ''' </summary>
    Private Sub Campos_Pessoa_Fisica_Juridica(ByVal Tipo_Pessoa As String)

        If Tipo_Pessoa = "F" Then
            Txt_Tipo.Text = "Pessoa Física"
            Lbl_Cpf_Cnpj.Text = "CPF:"
            Txt_Cpf_Cnpj.Mask = "###,###,###-##"
            Txt_Rg.ReadOnly = False
            Txt_Ie.ReadOnly = True
            Chk_Conjuge_Fatura.Visible = True
        Else
            Txt_Tipo.Text = "Pessoa Jurídica"
            Lbl_Cpf_Cnpj.Text = "CNPJ:"
            Txt_Cpf_Cnpj.Mask = "##,###,###/####-##"
            Txt_Rg.ReadOnly = True
            Txt_Ie.ReadOnly = False
            Chk_Conjuge_Fatura.Visible = False
            Chk_Conjuge_Fatura.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Reads three billing flags from `uc_faturamento` in the billing database. When no row
    ''' matches, the three boxes keep their earlier state.
    ''' </summary>
    Private Sub Parametros_Faturamento(ByVal Unid_id_Fatwin As Integer)
        Dim strSQL As String = "SELECT `id`,`micro_geracao`, `irrigacao_aquicultura`, `tarifa_branca` FROM `" & strBD_FatWin & "`.`uc_faturamento` WHERE `id` = " & Unid_id_Fatwin
        Dim rsLocal = New ADODB.Recordset

        Try
            If Consultar(strSQL, rsLocal, True, True) Then
                With rsLocal
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then

                            ' The inner IIf turns NULL into 0 so that the comparison with 1 never
                            ' meets DBNull. A stored 1 ticks the box, while 0, NULL or 2 leaves it
                            ' unticked.
                            Chk_Micro_Geracao.Checked = IIf(IIf(IsDBNull(.Fields("micro_geracao").Value) = True, 0, .Fields("micro_geracao").Value) = 1, True, False)
                            Chk_Irrigante.Checked = IIf(IIf(IsDBNull(.Fields("irrigacao_aquicultura").Value) = True, 0, .Fields("irrigacao_aquicultura").Value) = 1, True, False)
                            Chk_Tarifa_Branca.Checked = IIf(IIf(IsDBNull(.Fields("tarifa_branca").Value) = True, 0, .Fields("tarifa_branca").Value) = 1, True, False)

                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(dbConnection.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally

            rsLocal = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Saves a copy of the loaded unit row. In MySQL a temporary table belongs to the connection
    ''' that made it and is dropped when that connection ends. The earlier copy is dropped first
    ''' because CREATE TEMPORARY TABLE fails when the name already exists. LIKE copies the column
    ''' definitions of `uc`.
    ''' </summary>
    Private Sub IniciarHistorico()

        ' An empty or non-numeric id box counts as 0, so nothing is copied for a screen with no
        ' loaded unit.
        If IIf(IsNumeric(Txt_Principal_Id.Text) = True, Txt_Principal_Id.Text, 0) > 0 Then

            Executar("DROP TEMPORARY TABLE IF EXISTS " & strBD_LinkCenter & ".`uc_temp`;", True, True, 0)
            Executar("CREATE TEMPORARY TABLE " & strBD_LinkCenter & ".`uc_temp` LIKE " & strBD_LinkCenter & ".`uc`;", True, True, 0)
            Executar("INSERT INTO " & strBD_LinkCenter & ".`uc_temp` SELECT * FROM " & strBD_LinkCenter & ".`uc` WHERE `id` = " & Txt_Principal_Id.Text, True, True, 0)

        End If

    End Sub

End Class
