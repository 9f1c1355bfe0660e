''' <summary>The consumer-unit screen (frmCadastroUC), opened from the main window, on the real database.</summary>
Public Class FrmCadastroUCTests

    ''' <summary>
    ''' Each test connects in the constructor, so the Cenario rows and the screen use the same
    ''' session.
    ''' </summary>
    Public Sub New()
        BancoDeTeste.Conectar()
    End Sub

    ''' <summary>The rows a unit points at, each with unique texts; made before the screen loads its combos.</summary>
    Private Class Cenario
        ''' <summary>
        ''' d is a unique suffix, and each description is a one-letter prefix plus d (C consumer, R
        ''' and E streets, T tariff, K class, A grouping, J set, V voltage, D CNAE, N unit). This
        ''' lets searches and combo lookups hit only this scenario's rows.
        ''' </summary>
        Public d As String = "U" & Unico()
        Public idConsumidor, idRua, idRua2, idTarifa, idBanco, idAgrupamento, idCnae As Long
        ''' <summary>
        ''' Random.Next excludes its upper bound, so the class id falls in 1000 to 6398: four digits
        ''' for the "0000" format, and below the 6400 range one test uses for its own class.
        ''' </summary>
        Public idClasse As Integer = New Random().Next(1000, 6399)

        Public Sub New()
            ' Each Inserir result is kept as the row's id and is later typed into the screen or
            ' compared with what it shows.
            idConsumidor = Inserir("INSERT INTO `consumidor` (`nome`) VALUES ('C" & d & "')")
            idRua = Inserir("INSERT INTO `logra_rua` (`descricao`, `cep`, `descricao_bairro`, `descricao_municipio`, `descricao_uf`) VALUES ('R" & d & "', '88000-000', 'B" & d & "', 'M" & d & "', 'SC')")
            idRua2 = Inserir("INSERT INTO `logra_rua` (`descricao`, `descricao_municipio`) VALUES ('E" & d & "', 'N" & d & "')")
            idTarifa = Inserir("INSERT INTO `classe_tarifaria` (`descricao`, `grupo`) VALUES ('T" & d & "', 'B')")
            ' REPLACE is used because the class id is chosen here rather than generated, so a
            ' repeated random id overwrites the old row instead of failing.
            Executar("REPLACE INTO `classe` (`id`, `descricao`, `id_classe_tarifaria`) VALUES (" & idClasse & ", 'K" & d & "', " & idTarifa & ")")
            idBanco = Inserir("INSERT INTO `banco` (`descricao`, `tipo`, `usa_cad_cons_uc`) VALUES ('" & d & "', 'C', 1)")
            idAgrupamento = Inserir("INSERT INTO `agrupamento` (`descricao`) VALUES ('A" & d & "')")
            Inserir("INSERT INTO `conjunto` (`codigo`) VALUES ('J" & d & "')")
            Inserir("INSERT INTO `tensao` (`tensao`) VALUES ('V" & d & "')")
            ' INSERT IGNORE keeps measurement types 1 and 2 if they already exist. Units store
            ' type 2, which the load test expects at combo index 1.
            Executar("INSERT IGNORE INTO `tipo_medicao_aparelho` (`id`, `descricao`) VALUES (1, 'Um'), (2, 'Dois')")
            idCnae = Inserir("INSERT INTO `cnae` (`codigo`, `descricao`, `controle`) VALUES ('" & d & "', 'D" & d & "', 'Usuario')")
        End Sub

        ''' <summary>A unit as Salvar writes it, plus the columns only other systems write.</summary>
        Public Function UC(Optional ByVal colunas As String = "", Optional ByVal valores As String = "") As Long
            ' Columns and values pair up by position, so any extra colunas and valores must each
            ' start with a comma, like ", `rota`, `sequencia`" with ", 5, 12". unid_id_fatwin is
            ' set to idTarifa, the same id the tests give their uc_faturamento rows.
            Return Inserir("INSERT INTO `uc` (`id_consumidor`, `nome`, `grupo`, `id_classe`, `descricao_classe`, `id_classe_tarifaria`, `descricao_classe_tar`, `id_banco`, `agencia`, `conta_corrente`, `tipo`, `cpf_cnpj`, `id_cnae`, `codigo_cnae`, `descricao_cnae`, `id_endereco`, `endereco`, `numero`, `id_endereco_entrega`, `endereco_entrega`, `tipo_fase`, `regiao`, `tipo_ligacao`, `conjunto`, `fase_ligacao`, `tensao`, `id_agrupamento`, `qh`, `sorteio_aneel`, `id_tipo_medicao_aparelho`, `email_alternativo`, `historico`, `situacao`, `id_medidor`, `unid_id_fatwin`" & colunas & ") VALUES (" &
                           idConsumidor & ", 'N" & d & "', 'B', " & idClasse & ", 'K" & d & "', " & idTarifa & ", 'T" & d & "', " & idBanco & ", '1234', '99-1', 'F', '529.982.247-25', " & idCnae & ", '" & d & "', 'D" & d & "', " & idRua & ", 'R" & d & "', '10', " & idRua2 & ", 'E" & d & "', 'B', 'R', 'S', 'J" & d & "', 'ABN', 'V" & d & "', " & idAgrupamento & ", 1, 1, 2, 'x@" & d & "', 'H" & d & "', 'LIGADA', 77, " & idTarifa & valores & ")")
        End Function
    End Class

    ''' <summary>The audit records of the unit, in order: "OU" is the row before and after an update.</summary>
    Private Shared Function Auditoria(ByVal id As Object) As String
        ' The audit types are concatenated in id order with no separator: an insert gives "I", an
        ' update gives "OU", and no record gives the default "".
        Return GetValorCampoTabela("GROUP_CONCAT(`tipo` ORDER BY `id` SEPARATOR '')", "`auditoria`", "`tabela` = 'uc' AND `id_registro` = '" & id & "'", "")
    End Function

    ''' <summary>Clicks Save; gives the messages it raised, answered by the screen's closer.</summary>
    Private Shared Function Salvar(ByVal frm As Form, ByVal closer As DialogCloser) As List(Of String)
        ' Clearing first means the returned list holds only the messages raised by this save.
        closer.Messages.Clear()
        Clicar(frm, "Tsp_Barra_Opcoes_Tsb_Salvar")
        Return closer.Messages
    End Function

    <Fact>
    Public Sub CtrlL_PesquisaECarregaAUC_ComoSalvarAGravou()
        Dim c As New Cenario
        Dim id = c.UC()
        ' The billing row in the FatWin database uses idTarifa as its id, matching the unit's
        ' unid_id_fatwin. Its micro_geracao = 1 is expected to show as the checked
        ' Chk_Micro_Geracao.
        Executar("INSERT INTO " & strBD_FatWin & ".`uc_faturamento` (`id`, `micro_geracao`) VALUES (" & c.idTarifa & ", 1)")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' Ctrl+L opens the search, and Escolher picks the row carrying the unit's unique name.
            Tecla(frm, Keys.Control Or Keys.L)
            Escolher("N" & c.d)
            ' Textos joins the control texts with "|". Group 'B' shows as "Grupo B", the class is
            ' padded to four digits and the tariff class to five.
            Assert.Equal(id & "|C" & c.d & "|N" & c.d & "|LIGADA|Grupo B|" & Format(c.idClasse, "0000") & " - K" & c.d & "|" & Format(c.idTarifa, "00000") & " - T" & c.d,
                         Textos(frm, "Txt_Id", "Txt_Nome_Consumidor", "Txt_Nome", "Txt_Situacao", "Cmb_Grupo", "Cmb_Classe", "cmb_Classe_Tarifaria"))
            ' Stored type 'F' shows as "Pessoa Física", and the CNAE id, code and description come
            ' from the scenario's CNAE row.
            Assert.Equal(Format(c.idBanco, "00000") & " - " & c.d & "|1234|99-1|Pessoa Física|529.982.247-25|" & c.idCnae & "|" & c.d & "|D" & c.d,
                         Textos(frm, "Cmb_Banco", "Txt_Agencia", "Txt_Conta_Corrente", "Txt_Tipo", "Txt_Cpf_Cnpj", "Txt_Id_Cnae", "Txt_Codigo_Cnae", "Txt_Descricao_Cnae"))
            ' The street id fills both the main and the typed id box. The stored codes read B as
            ' Bifásico, R as Rural and S as Subterrânea.
            Assert.Equal(c.idRua & "|" & c.idRua & "|R" & c.d & "|10|" & c.idRua2 & "|E" & c.d & "|Bifásico|Rural|Subterrânea|J" & c.d & "|ABN|V" & c.d,
                         Textos(frm, "Txt_Principal_Id_Endereco", "Txt_Id_Endereco", "Txt_Endereco", "Txt_Numero", "Txt_Principal_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Cmb_Tipo_Fase", "Cmb_Regiao", "Cmb_Tipo_Ligacao", "Cmb_Conjunto", "Cmb_Fase_Ligacao", "Cmb_Tensao"))
            Assert.Equal(Format(c.idAgrupamento, "00000") & " - A" & c.d & "|x@" & c.d & "|H" & c.d & "|77",
                         Textos(frm, "Cmb_Agrupamento", "Txt_EmailAlternativo", "Txt_Historico", "Txt_Id_Medidor"))
            ' qh and sorteio_aneel are 1, the alternative e-mail is filled and micro-generation
            ' comes from FatWin, so those boxes are checked and the remaining three are not.
            Assert.Equal({True, False, True, True, True, False, False},
                         {"Chk_QH", "Chk_Vip_Tecnico", "chkSorteioAneel", "chkEmailAlternativo", "Chk_Micro_Geracao", "Chk_Conjuge_Fatura", "Chk_Irrigante"}.Select(Function(n) Ctl(Of CheckBox)(frm, n).Checked))
            ' Index 1 corresponds to the stored measurement type 2.
            Assert.Equal(1, Ctl(Of ComboBox)(frm, "Cmb_TipoMedicao").SelectedIndex)
        End Sub)
    End Sub

    <Fact>
    Public Sub Salvar_UCNova_GravaComAEntregaNoEnderecoDaUnidadeEAuditaAInclusao()
        Dim c As New Cenario
        ' 6400 plus 0 to 98 keeps this class apart from the scenario's class, which stays below
        ' 6400.
        Dim classe64 = 6400 + New Random().Next(0, 99)
        Executar("REPLACE INTO `classe` (`id`, `descricao`, `id_classe_tarifaria`) VALUES (" & classe64 & ", 'K" & c.d & "', " & c.idTarifa & ")")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' LocalizarConsumidor links the new unit to the scenario's consumer before any field
            ' is filled.
            frm.LocalizarConsumidor(c.idConsumidor)
            Ctl(Of TextBox)(frm, "Txt_Nome").Text = "N" & c.d
            ' Index 1 picks a group, and with a group chosen the class fixes the tariff class, so
            ' the saved row gets the tariff description "T" plus d.
            Ctl(Of ComboBox)(frm, "Cmb_Grupo").SelectedIndex = 1
            Selecionar(frm, "Cmb_Classe", classe64 & " - ")
            Selecionar(frm, "Cmb_Agrupamento", Format(c.idAgrupamento, "00000"))
            Selecionar(frm, "Cmb_Banco", Format(c.idBanco, "00000"))
            Ctl(Of TextBox)(frm, "Txt_Agencia").Text = "1234"
            Ctl(Of TextBox)(frm, "Txt_Conta_Corrente").Text = "99-1"
            ' Only the unit address is given, yet the saved row's delivery address is the same
            ' street.
            Digitar(frm, "Txt_Id_Endereco", c.idRua)
            ' A successful insert raises exactly one message and no print question.
            Assert.Equal({"Unidade Consumidora gravada com Sucesso!"}, Salvar(frm, closer))
        End Sub)
        Dim id = GetValorCampoTabela("`id`", "`uc`", "`nome` = 'N" & c.d & "'", 0)
        Assert.Equal(c.idConsumidor & "|R" & c.d & "|T" & c.d & "|" & c.idBanco & "|1234",
                     GetValorCampoTabela("CONCAT_WS('|', `id_consumidor`, `endereco_entrega`, `descricao_classe_tar`, `id_banco`, `agencia`)", "`uc`", "`id` = " & id))
        ' A new unit leaves a single insert record in the audit.
        Assert.Equal("I", Auditoria(id))
    End Sub

    <Fact>
    Public Sub Salvar_UCAbertaPelaTelaDoConsumidor_GravaHistoricoAuditoriaEOSEImprimeAAutorizacaoDeDebito()
        ' Both units belong to the same consumer; the first one created, id, is the one the edited
        ' and checked row is keyed by.
        Dim c As New Cenario, id = c.UC(), idAgrupadora = c.UC()
        NaTela(Of frmCadastroConsumidor)(Sub(consumidor, closer)
                         Digitar(consumidor, "txtCodigo", c.idConsumidor)
                         Ctl(Of ListView)(consumidor, "listUC").Items(0).Selected = True
                         ' btEditaUC opens frmCadastroUC owned by the consumer screen, and it is
                         ' found through OwnedForms.
                         Clicar(consumidor, "btEditaUC")
                         Dim frm = consumidor.OwnedForms.OfType(Of frmCadastroUC)().Single()
                         Ctl(Of TextBox)(frm, "Txt_Nome").Text = "M" & c.d
                         ' With a grouping UC the grouping method may be left empty.
                         Digitar(frm, "Txt_Id_Uc_Agrupamento", idAgrupadora)
                         ' With a grouping unit typed in, the grouping method is cleared, and the
                         ' saved row keeps id_agrupamento as NULL.
                         Ctl(Of ComboBox)(frm, "Cmb_Agrupamento").SelectedIndex = -1
                         Mostrar(Ctl(Of CheckBox)(frm, "Chk_Endereco_Entrega")).Checked = True
                         Dim mensagens As List(Of String) = Nothing
                         ' Saving a unit with a bank asks whether to print the debit
                         ' authorization; the "Yes" given to NaTela answers it, and Previa
                         ' captures that document.
                         Dim autorizacao = Previa(frm, Sub() mensagens = Salvar(frm, closer))
                         Assert.Equal({"Unidade Consumidora Atualizado com Sucesso!", "Deseja imprimir a autorização para débito em conta corrente?"}, mensagens)
                         ' The history receives a line recording the name change from the old
                         ' value to the new one.
                         Assert.Contains("`nome` de: `N" & c.d & "` para: `M" & c.d & "`|", Textos(frm, "Txt_Historico"))
                         Assert.Equal("Autorização para Débito em Conta Corrente", autorizacao.DocumentName)
                         Assert.Contains("Titular: M" & c.d, autorizacao.Linhas)
                         Assert.Contains("Banco: " & c.idBanco & " - " & c.d, autorizacao.Linhas)
                         Assert.Contains("Agência: 1234    Conta corrente: 99-1", autorizacao.Linhas)
                     End Sub, "Yes")
        Assert.Equal("M" & c.d & "|NULL|" & idAgrupadora, GetValorCampoTabela("CONCAT_WS('|', `nome`, IFNULL(`id_agrupamento`, 'NULL'), `id_uc_agrupamento`)", "`uc`", "`id` = " & id))
        ' An update writes the row before and after it, so "OU".
        Assert.Equal("OU", Auditoria(id))
        ' The save also leaves a commercial service record for the unit, concluded and approved.
        Assert.Equal("Concluída Aprovada", GetValorCampoTabela("CONCAT_WS(' ', `situacao`, `parecer`)", "`atendimento_comercial`", "`id_uc` = " & id))
    End Sub

    <Fact>
    Public Sub Salvar_ErrosDoUsuario_AvisamENaoGravam()
        Dim c As New Cenario, id = c.UC()
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' On an empty screen the save raises one message about the required fields.
            Assert.StartsWith("Preencha os campos obrigatórios", Salvar(frm, closer).Single())
            frm.LocalizarUC(id)
            ' Changing only the last check digit (25 to 24) makes the CPF invalid.
            Ctl(Of MaskedTextBox)(frm, "Txt_Cpf_Cnpj").Text = "529.982.247-24"
            Assert.StartsWith("O CPF digitado não é válido", Salvar(frm, closer).Single())
            Ctl(Of MaskedTextBox)(frm, "Txt_Cpf_Cnpj").Text = "529.982.247-25"
            ' With neither a grouping method nor a grouping unit, the save asks for the method.
            Ctl(Of ComboBox)(frm, "Cmb_Agrupamento").SelectedIndex = -1
            Assert.StartsWith("Por favor, selecione a forma de agrupamento", Salvar(frm, closer).Single())
            ' A numeric unit number does not spare the delivery number its check, nor a delivery
            ' address equal to the unit's the unit number its own.
            Selecionar(frm, "Cmb_Agrupamento", Format(c.idAgrupamento, "00000"))
            ' The unit number "10" is numeric, but the delivery number "1A" is still checked and
            ' refused.
            Ctl(Of TextBox)(frm, "Txt_Numero_Entrega").Text = "1A"
            Assert.StartsWith("O campo 'Número' do endereço de entrega deve ser numérico!", Salvar(frm, closer).Single())
            ' With the delivery address equal to the unit's, the unit's own number is the one
            ' refused.
            Mostrar(Ctl(Of CheckBox)(frm, "Chk_Endereco_Entrega")).Checked = True
            Ctl(Of TextBox)(frm, "Txt_Numero").Text = "1A"
            Assert.StartsWith("O campo 'Número' do endereço deve ser numérico!", Salvar(frm, closer).Single())
        End Sub)
        ' Every save above was refused, so the audit stays empty.
        Assert.Equal("", Auditoria(id))
    End Sub

    <Fact>
    Public Sub Enderecos_PorCodigoPorPesquisaIgualAoDaUnidadeELimpar()
        Dim c As New Cenario
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' Typing the street id fills street, city, neighborhood, state and CEP from the
            ' scenario's first street.
            Digitar(frm, "Txt_Id_Endereco", c.idRua)
            Assert.Equal(c.idRua & "|R" & c.d & "|M" & c.d & "|B" & c.d & "|SC|88000-000", Textos(frm, "Txt_Principal_Id_Endereco", "Txt_Endereco", "Txt_Cidade", "Txt_Bairro", "Txt_Uf", "Txt_Cep"))
            ' The delivery search picks the second street, whose city is the "N" value.
            Clicar(frm, "Btn_Localiza_Endereco_Entrega")
            Escolher("E" & c.d)
            Assert.Equal(c.idRua2 & "|E" & c.d & "|N" & c.d, Textos(frm, "Txt_Principal_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Txt_Cidade_Entrega"))
            Ctl(Of TextBox)(frm, "Txt_Numero").Text = "10"
            Dim igual = Ctl(Of CheckBox)(frm, "Chk_Endereco_Entrega")
            ' Checking "same address" copies the unit's street and number into the delivery fields
            ' and disables the delivery street box.
            igual.Checked = True
            Assert.Equal(c.idRua & "|R" & c.d & "|10|False", Textos(frm, "Txt_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Txt_Numero_Entrega") & "|" & Ctl(Of TextBox)(frm, "Txt_Endereco_Entrega").Enabled)
            igual.Checked = False
            ' After unchecking, the clear button empties both addresses and the number, so four
            ' separators mean five empty texts.
            Clicar(frm, "Btn_Limpar_Campos_Endereco")
            Assert.Equal("||||", Textos(frm, "Txt_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Txt_Id_Endereco", "Txt_Endereco", "Txt_Numero"))
        End Sub)
    End Sub

    <Fact>
    Public Sub NovaRua_CadastradaVoltaComoEnderecoDaUnidade()
        Dim c As New Cenario
        ' The new street takes its city from this neighborhood row, and the unit screen is
        ' expected to show that city.
        Dim idBairro = Inserir("INSERT INTO `logra_bairro` (`descricao`, `descricao_municipio`, `descricao_uf`) VALUES ('B" & c.d & "', 'M" & c.d & "', 'SC')")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' The address button opens frmCadastroLograRua, and saving it sends the new street
            ' back to the unit screen.
            Clicar(frm, "Btn_Cadastro_Endereco")
            Dim rua = Application.OpenForms.OfType(Of frmCadastroLograRua)().Single()
            Ctl(Of TextBox)(rua, "Txt_Descricao").Text = "S" & c.d
            Digitar(rua, "Txt_Id_Bairro", idBairro)
            ' Salvar works on the street form too, because it clicks the same toolbar button name,
            ' and the closer answers its message.
            Salvar(rua, closer)
            ' GetLastInsertID gives the street just saved, which must now be the unit's address.
            Assert.Equal(GetLastInsertID("`logra_rua`") & "|S" & c.d & "|M" & c.d & "|B" & c.d, Textos(frm, "Txt_Id_Endereco", "Txt_Endereco", "Txt_Cidade", "Txt_Bairro"))
        End Sub)
    End Sub

    <Fact>
    Public Sub Cnae_PorCodigoEPorPesquisa()
        Dim c As New Cenario, idCnae2 = Inserir("INSERT INTO `cnae` (`codigo`, `descricao`, `controle`) VALUES ('X" & c.d & "', 'Y" & c.d & "', 'Usuario')")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' Typing the CNAE id fills its code and description.
            Digitar(frm, "Txt_Id_Cnae", c.idCnae)
            Assert.Equal(c.idCnae & "|" & c.d & "|D" & c.d, Textos(frm, "Txt_Id_Cnae", "Txt_Codigo_Cnae", "Txt_Descricao_Cnae"))
            ' The search button lets Escolher pick the second CNAE by its description.
            Clicar(frm, "Btn_Pesquisar_Cnae")
            Escolher("Y" & c.d)
            Assert.Equal(idCnae2 & "|X" & c.d & "|Y" & c.d, Textos(frm, "Txt_Id_Cnae", "Txt_Codigo_Cnae", "Txt_Descricao_Cnae"))
        End Sub)
    End Sub

    <Fact>
    Public Sub UCDeAgrupamento_PorCodigoPorPesquisaELimpar()
        ' The extra columns give the grouping unit route 5 and sequence 12, which the screen shows
        ' beside its name.
        Dim c As New Cenario, id = c.UC(", `rota`, `sequencia`", ", 5, 12")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            Digitar(frm, "Txt_Id_Uc_Agrupamento", id)
            Assert.Equal(id & "|N" & c.d & "|5|12", Textos(frm, "Txt_Principal_Id_Agrupa", "Txt_Nome_UC_Agrupamento", "Txt_Rota_Uc_Agrupamento", "Txt_Sequencia_Uc_Agrupamento"))
            ' The clear button empties the id, name, route and sequence.
            Clicar(frm, "Btn_Limpa_Uc_Agrupamento")
            Assert.Equal("|||", Textos(frm, "Txt_Id_Uc_Agrupamento", "Txt_Nome_UC_Agrupamento", "Txt_Rota_Uc_Agrupamento", "Txt_Sequencia_Uc_Agrupamento"))
            ' The search finds the same unit again by its unique name.
            Clicar(frm, "Btn_Localizar_Uc_Agrupamento")
            Escolher("N" & c.d)
            Assert.Equal(id & "|N" & c.d, Textos(frm, "Txt_Id_Uc_Agrupamento", "Txt_Nome_UC_Agrupamento"))
        End Sub)
    End Sub

    <Fact>
    Public Sub Historico_AnotacaoPorEnterEPeloBotao()
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' Each note is added to the history on a new line, prefixed with vbCrLf, and the note
            ' box is emptied afterwards.
            Dim nota = Mostrar(Ctl(Of TextBox)(frm, "Txt_Descricao_Historico"))
            nota.Text = "PRIMEIRA"
            Tecla(nota, Keys.Enter)
            nota.Text = "SEGUNDA"
            Clicar(frm, "Btn_Adiciona_Historico")
            ' Two notes, one added by Enter and one by the button, give CRLF "PRIMEIRA" CRLF
            ' "SEGUNDA" and an empty note box.
            Assert.Equal(vbCrLf & "PRIMEIRA" & vbCrLf & "SEGUNDA|", Textos(frm, "Txt_Historico", "Txt_Descricao_Historico"))
        End Sub)
    End Sub

    <Fact>
    Public Sub HistoricoFatwin_MostraOHistoricoDoFaturamentoDaUC()
        Dim c As New Cenario, id = c.UC()
        ' The FatWin history is read from the billing row whose id matches the unit's
        ' unid_id_fatwin.
        Executar("INSERT INTO " & strBD_FatWin & ".`uc_faturamento` (`id`, `historico`) VALUES (" & c.idTarifa & ", 'F" & c.d & "')")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            frm.LocalizarUC(id)
            Clicar(frm, "Btn_Historico_Fatwin")
            Dim resultado = Application.OpenForms.OfType(Of Apoio.UI.frmResultado)().Single()
            ' The history opens in frmResultado, in the first cell of the grid on its first tab.
            Assert.Equal("F" & c.d, Ctl(Of TabControl)(resultado, "tabConsultas").TabPages(0).Controls.OfType(Of DataGridView)().Single().Rows(0).Cells(0).Value)
        End Sub)
    End Sub

    <Fact>
    Public Sub BancoEGrupoClasseTarifa_TravamEEscolhemComoAClasseManda()
        Dim c As New Cenario, idPadrao As Integer, descricao As String = ""
        ' GetInfoBancoPadrao fills idPadrao by reference; if no default bank exists, one is
        ' created with conta_padrao = 1.
        GetInfoBancoPadrao(idPadrao, descricao, "C")
        If idPadrao = 0 Then idPadrao = Inserir("INSERT INTO `banco` (`descricao`, `tipo`, `conta_padrao`) VALUES ('P" & c.d & "', 'C', 1)")
        ' The default bank is marked for the registry so that it appears in the combo.
        Executar("UPDATE `banco` SET `usa_cad_cons_uc` = 1 WHERE `id` = " & idPadrao)
        ' A bank not marked for the registry must be missing from the combo.
        Dim idForaDoCadastro = Inserir("INSERT INTO `banco` (`descricao`, `tipo`, `usa_cad_cons_uc`) VALUES ('F" & c.d & "', 'C', 0)")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' Only the banks marked for the consumer and UC registry are offered.
            Assert.Equal(-1, Ctl(Of ComboBox)(frm, "Cmb_Banco").FindString(Format(idForaDoCadastro, "00000")))
            Dim agencia = Ctl(Of TextBox)(frm, "Txt_Agencia")
            agencia.Text = "1234"
            ' Choosing the default bank clears the agency and disables it, hence "False|".
            Selecionar(frm, "Cmb_Banco", Format(idPadrao, "00000"))
            Assert.Equal("False|", agencia.Enabled & "|" & agencia.Text)
            ' Any other bank enables the agency again.
            Selecionar(frm, "Cmb_Banco", Format(c.idBanco, "00000"))
            Assert.True(agencia.Enabled)
            ' With no group chosen, the class leaves the tariff class free.
            Ctl(Of ComboBox)(frm, "Cmb_Grupo").SelectedIndex = -1
            ' With no group chosen, selecting the class leaves the tariff class enabled.
            Selecionar(frm, "Cmb_Classe", Format(c.idClasse, "0000"))
            Dim tarifa = Ctl(Of ComboBox)(frm, "cmb_Classe_Tarifaria")
            Assert.True(tarifa.Enabled)
            Ctl(Of ComboBox)(frm, "Cmb_Classe").SelectedIndex = -1
            ' With group index 1 chosen, the same class sets its own tariff class and locks the
            ' combo.
            Ctl(Of ComboBox)(frm, "Cmb_Grupo").SelectedIndex = 1
            Selecionar(frm, "Cmb_Classe", Format(c.idClasse, "0000"))
            Assert.Equal(Format(c.idTarifa, "00000") & " - T" & c.d & "|False", tarifa.Text & "|" & tarifa.Enabled)
        End Sub)
    End Sub

    <Fact>
    Public Sub SorteioAneelEEmailAlternativo_LiberamELimpamSeusCampos()
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            Dim sorteio = Ctl(Of CheckBox)(frm, "chkSorteioAneel"), medicao = Ctl(Of ComboBox)(frm, "Cmb_TipoMedicao")
            Dim email = Ctl(Of CheckBox)(frm, "chkEmailAlternativo"), txtEmail = Ctl(Of TextBox)(frm, "Txt_EmailAlternativo")
            ' Both the measurement combo and the e-mail box start disabled.
            Assert.Equal("False|False", medicao.Enabled & "|" & txtEmail.Enabled)
            sorteio.Checked = True
            email.Checked = True
            medicao.SelectedIndex = 0
            txtEmail.Text = "a@b.c"
            Assert.Equal("True|True", medicao.Enabled & "|" & txtEmail.Enabled)
            ' Unchecking disables the fields again and clears them: the combo goes back to -1 and
            ' the e-mail text to "".
            sorteio.Checked = False
            email.Checked = False
            Assert.Equal("False|-1|False|", medicao.Enabled & "|" & medicao.SelectedIndex & "|" & txtEmail.Enabled & "|" & txtEmail.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub Telefones_SoDigitosNaEdicaoEFormatadosAoSair()
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            Dim fone = Ctl(Of TextBox)(frm, "Txt_Celular")
            fone.Text = "(48) 99999-1234"
            ' On focus the phone is reduced to digits, so "(48) 99999-1234" becomes "48999991234".
            Evento(fone, "OnGotFocus", EventArgs.Empty)
            Assert.Equal("48999991234", fone.Text)
            Dim letra As New KeyPressEventArgs("a"c)
            ' A letter typed into the box is swallowed, its KeyChar set to ChrW(0).
            Evento(fone, "OnKeyPress", letra)
            Assert.Equal(ChrW(0), letra.KeyChar)
            fone.Text = "32221234"
            ' Losing focus formats eight digits with area code 48: "32221234" becomes "(48)
            ' 3222-1234".
            Evento(fone, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("(48) 3222-1234", fone.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub Imprimir_ContratoDeLigacaoECargaInstaladaDaUCCarregada()
        Dim c As New Cenario, id = c.UC()
        ' The equipment power values, 5500 and 15, are the ones the load report multiplies.
        Dim chuveiro = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('Chuveiro " & c.d & "', 5500)")
        Dim lampada = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('Lâmpada " & c.d & "', 15)")
        ' This is the older survey, with nine showers; the expected totals ignore it, so only the
        ' latest survey counts.
        Dim antigo = Inserir("INSERT INTO `carga` (`id_uc`, `data`, `responsavel`) VALUES (" & id & ", '2020-01-01', 'Antigo')")
        Inserir("INSERT INTO `carga_item` (`id_carga`, `id_carga_equipamento`, `quantidade`) VALUES (" & antigo & ", " & chuveiro & ", 9)")
        ' In the latest survey, 1 shower and 4 lamps give 1×5500 + 4×15 = 5560 W.
        Dim atual = Inserir("INSERT INTO `carga` (`id_uc`, `data`, `responsavel`) VALUES (" & id & ", '2024-03-05', 'Fiscal " & c.d & "')")
        Inserir("INSERT INTO `carga_item` (`id_carga`, `id_carga_equipamento`, `quantidade`) VALUES (" & atual & ", " & chuveiro & ", 1), (" & atual & ", " & lampada & ", 4)")
        NaTela(Of frmCadastroUC)(Sub(frm, closer)
            ' With no unit loaded, the contract print only warns.
            Clicar(frm, "Tsp_Barra_Opcoes_Tsb_Imprimir")
            Assert.Equal("Selecione uma UC para imprimir o Contrato de Ligação!", closer.Message)
            ' The installed load of no unit: the error is said and the wait window closes.
            closer.Messages.Clear()
            ' Printing the load with no unit reports an "Erro: " message, and no wait window may
            ' stay open afterwards.
            Clicar(frm, "btnImprimeCarga")
            Assert.StartsWith("Erro: ", closer.Message)
            Assert.Empty(Application.OpenForms.OfType(Of Apoio.UI.frmAguarde)())
            frm.LocalizarUC(id)
            ' Loading the unit shows the installed load, formatted with "#,##0.00" so the expected
            ' text follows the current culture.
            Assert.Equal(Format(5560, "#,##0.00"), Textos(frm, "lblCargaValor"))
            Dim contrato = Previa(frm, Sub() Clicar(frm, "Tsp_Barra_Opcoes_Tsb_Imprimir"))
            Assert.Equal("Contrato de Ligação", contrato.DocumentName)
            Assert.Contains("Consumidor: C" & c.d, contrato.Linhas)
            Assert.Contains("Unidade consumidora: " & Format(id, "00000"), contrato.Linhas)
            Assert.Contains("Endereço da ligação: R" & c.d & ", 10", contrato.Linhas)
            Dim carga = Previa(frm, Sub() Clicar(frm, "btnImprimeCarga"))
            Assert.Equal("Consulta de Carga", carga.DocumentName)
            Assert.Contains("Levantamento de carga: 05/03/2024    Responsável: Fiscal " & c.d, carga.Linhas)
            ' Each item line holds description, quantity, unit power and total, separated by tabs;
            ' for the lamps that is 4 × 15 = 60.
            Assert.Contains("Chuveiro " & c.d & vbTab & "1" & vbTab & Format(5500, "#,##0.00") & vbTab & Format(5500, "#,##0.00"), carga.Linhas)
            Assert.Contains("Lâmpada " & c.d & vbTab & "4" & vbTab & Format(15, "#,##0.00") & vbTab & Format(60, "#,##0.00"), carga.Linhas)
            Assert.Contains("Carga instalada (W): " & Format(5560, "#,##0.00"), carga.Linhas)
        End Sub)
    End Sub

End Class
