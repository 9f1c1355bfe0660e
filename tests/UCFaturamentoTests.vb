''' <summary>
''' The consumer-unit screen with billing parameters, opened from the main window's menu and
''' driven through its controls, on rows each test makes.
''' </summary>
Public Class UCFaturamentoTests
    ''' <summary>
    ''' Every row the constructor makes carries this token, so each search filter in these tests
    ''' matches exactly one row.
    ''' </summary>
    Private ReadOnly u As String = Unico()
    ''' <summary>
    ''' Set once in the constructor, which xUnit runs anew for each test, so every test gets its own
    ''' rows.
    ''' </summary>
    Private ReadOnly idConsumidor, idRua, idRuaEntrega, idMedidor, idTarifa, idClasse, idAgrupamento, idCnae, idUc As Integer

    ''' <summary>A consumer, two streets, a meter, a group-B class, a grouping, a set, a CNAE and a unit using them.</summary>
    Public Sub New()
        ' The program start must have run before Inserir and Executar can reach the database.
        BancoDeTeste.Conectar()
        ' Type 'F' must show as "Pessoa Física", and the punctuated CPF must come back unchanged.
        idConsumidor = Inserir("INSERT INTO `consumidor` (`nome`, `tipo`, `cpf_cnpj`, `rg`) VALUES ('CONS " & u & "', 'F', '529.982.247-25', 'RG" & u & "')")
        idRua = Inserir("INSERT INTO `logra_rua` (`descricao`, `cep`, `descricao_bairro`, `descricao_municipio`, `descricao_uf`) VALUES ('RUA " & u & "', '88000-000', 'BAIRRO', 'CIDADE " & u & "', 'SC')")
        idRuaEntrega = Inserir("INSERT INTO `logra_rua` (`descricao`, `descricao_municipio`) VALUES ('ENTREGA " & u & "', 'OUTRA " & u & "')")
        ' The install date must show as 03/02/2024, and reading 1234 must reach txtLeiturakWh
        ' after the meter search.
        idMedidor = Inserir("INSERT INTO `medidor` (`numero`, `modelo`, `constante`, `data_instalacao`, `leitura_kwh`) VALUES ('M" & u & "', 'MOD', 1.5, '2024-02-03', 1234)")
        idTarifa = Inserir("INSERT INTO `classe_tarifaria` (`descricao`, `grupo`) VALUES ('TARIFA " & u & "', 'B')")
        Assert.True(Executar("INSERT INTO `classe` (`id`, `descricao`, `id_classe_tarifaria`) SELECT IFNULL(MAX(`id`), 0) + 1, 'CLASSE " & u & "', " & idTarifa & " FROM `classe`"))
        ' The condition "1" matches every row, so this is the largest id, the one just inserted.
        idClasse = CInt(GetValorCampoTabela("MAX(`id`)", "`classe`", "1"))
        idAgrupamento = Inserir("INSERT INTO `agrupamento` (`descricao`) VALUES ('AGRUP " & u & "')")
        ' Only the code "CJ" & u is used later, by the conjunto combo, so the id is not kept.
        Inserir("INSERT INTO `conjunto` (`codigo`) VALUES ('CJ" & u & "')")
        idCnae = Inserir("INSERT INTO `cnae` (`codigo`, `descricao`, `controle`) VALUES ('C" & u & "', 'CNAE " & u & "', 'Usuario')")
        ' Perdas 2.5 must show as "2,50", tipo_fase 'T' as "Trifásico", and aparelho_saude 1 as
        ' the checked box. Historico starts at "INICIO" for the history test.
        idUc = Inserir("INSERT INTO `uc` SET `id_consumidor` = " & idConsumidor & ", `nome` = 'UC " & u & "', `grupo` = 'B', `id_classe` = " & idClasse &
                       ", `id_classe_tarifaria` = " & idTarifa & ", `descricao_classe_tar` = 'TARIFA " & u & "', `tipo` = 'F', `cpf_cnpj` = '529.982.247-25'" &
                       ", `id_endereco` = " & idRua & ", `cidade` = 'CIDADE " & u & "', `id_endereco_entrega` = " & idRuaEntrega & ", `cidade_entrega` = 'OUTRA " & u & "'" &
                       ", `perdas` = 2.5, `data_cadastro` = '2023-04-05', `tipo_fase` = 'T', `conjunto` = 'CJ" & u & "', `id_agrupamento` = " & idAgrupamento &
                       ", `id_medidor` = " & idMedidor & ", `aparelho_saude` = 1, `historico` = 'INICIO'")
    End Sub

    <Fact>
    Public Sub PesquisaCtrlL_CarregaAUCNaTela_EEscFecha()
        UiThread.Run(Sub()
                         Dim tela = AbrirComAUC()
                         ' Combo and box texts pad the class id to four digits and the tariff and
                         ' grouping ids to five. For example, idClasse 7 gives "0007 - CLASSE".
                         ' Dates show as dd/MM/yyyy and decimals with a comma.
                         Assert.Equal(idUc & "|CONS " & u & "|" & Format(idClasse, "0000") & " - CLASSE " & u & "|" & Format(idTarifa, "00000") & " - TARIFA " & u &
                                      "|Pessoa Física|529.982.247-25|CIDADE " & u & "|OUTRA " & u & "|M" & u & "|03/02/2024|2,50|05/04/2023|Trifásico|CJ" & u &
                                      "|" & Format(idAgrupamento, "00000") & " - AGRUP " & u,
                                      Textos(tela, "txtCodigo", "txtNomeConsumidor", "cmbClasse", "txtClasseTarifaria", "txtTipoPessoa", "txtCpfCnpj", "txtMunicipio",
                                             "txtMunicipioEntrega", "txtNumeroMedidor", "txtDataInstalacaoMedidor", "txtPerdas", "dtpCadastro", "cmbTipoFase", "cmbConjunto", "cmbAgrupamento"))
                         Assert.True(Ctl(Of CheckBox)(tela, "chkAparelhoSaude").Checked)
                         ' The Escape goes to the form itself, so the form's own key handling must
                         ' close it.
                         Tecla(tela, Keys.Escape)
                         Assert.True(tela.IsDisposed)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Novo_CodigosComEnter_GravaERecarregaComMedidor()
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroUCFaturamento)()
                         ' Ctrl+N starts a blank record, which the code boxes below fill by Enter.
                         Tecla(tela, Keys.Control Or Keys.N)
                         Digitar(tela, "txtCodigoConsumidor", 99999999)
                         ' An unknown consumer code must be cleared from its box.
                         Assert.Equal("", Ctl(Of TextBox)(tela, "txtCodigoConsumidor").Text)
                         Digitar(tela, "txtCodigoConsumidor", idConsumidor)
                         ' The consumer's person type sets the CPF label, and its CPF and RG are
                         ' copied into the unit.
                         Assert.Equal("Pessoa Física|CPF:|529.982.247-25|RG" & u, Textos(tela, "txtTipoPessoa", "lblCpfCnpj", "txtCpfCnpj", "txtRg"))
                         Digitar(tela, "txtCodigoEndereco", idRua)
                         Digitar(tela, "txtCodigoMedidor", idMedidor)
                         Assert.Equal("CONS " & u & "|RUA " & u & "|MOD", Textos(tela, "txtNomeConsumidor", "txtEndereco", "txtModeloMedidor"))
                         Ctl(Of ComboBox)(tela, "cmbGrupo").SelectedIndex = 1
                         ' Selecionar picks the first item starting with the padded class id, and
                         ' choosing the class must fill its tariff box.
                         Selecionar(tela, "cmbClasse", Format(idClasse, "0000"))
                         Assert.Equal(Format(idTarifa, "00000") & " - TARIFA " & u, Ctl(Of TextBox)(tela, "txtClasseTarifaria").Text)
                         Selecionar(tela, "cmbAgrupamento", Format(idAgrupamento, "00000"))
                         Selecionar(tela, "cmbConjunto", "CJ" & u)
                         Using closer As New DialogCloser("OK")
                             ' The DialogCloser wraps only the save, so its message is the save's
                             ' confirmation alone.
                             Tecla(tela, Keys.Control Or Keys.S)
                             Assert.Contains("gravada com Sucesso", closer.Message)
                         End Using
                         ' No delivery street was given, yet the saved row's delivery id and
                         ' street equal the unit's own street. Person type and CPF come from the
                         ' consumer. Val takes the number from the code box.
                         Assert.Equal(idConsumidor & "|" & idMedidor & "|CLASSE " & u & "|" & idTarifa & "|" & idRua & "|RUA " & u & "|F|529.982.247-25",
                                      GetValorCampoTabela("CONCAT_WS('|', `id_consumidor`, `id_medidor`, `descricao_classe`, `id_classe_tarifaria`, `id_endereco_entrega`, `endereco_entrega`, `tipo`, `cpf_cnpj`)",
                                                          "`uc`", "`id` = " & Val(Ctl(Of TextBox)(tela, "txtCodigo").Text)))
                         Assert.Equal("M" & u, Ctl(Of TextBox)(tela, "txtNumeroMedidor").Text)
                         ' After saving, the screen must reload the row, showing the meter number
                         ' and locking the consumer code.
                         Assert.True(Ctl(Of TextBox)(tela, "txtCodigoConsumidor").ReadOnly)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Alterar_GravaLinhaDeHistoricoComOCampoMudado()
        UiThread.Run(Sub()
                         Dim tela = AbrirComAUC()
                         Ctl(Of TextBox)(tela, "txtNome").Text = "NOVO " & u
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "tsbSalvar")
                             Assert.Contains("Atualizado com Sucesso", closer.Message)
                         End Using
                         Dim historico = CStr(GetValorCampoTabela("`historico`", "`uc`", "`id` = " & idUc))
                         ' The save appends a line that starts with "Alterado por: `" to the old
                         ' history. Each changed field is recorded as "`field` de: `old` para:
                         ' `new`|".
                         Assert.StartsWith("INICIO" & vbNewLine & "Alterado por: `", historico)
                         Assert.Contains("`nome` de: `UC " & u & "` para: `NOVO " & u & "`|", historico)
                         Assert.Equal(historico, Ctl(Of TextBox)(tela, "txtHistorico").Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub EnderecoDesconhecido_EsvaziaORuaESalvarPedeOEndereco()
        UiThread.Run(Sub()
                         Dim tela = AbrirComAUC()
                         Digitar(tela, "txtCodigoEndereco", 99999999)
                         ' An unknown street code clears the code, street and city, while the
                         ' delivery city is left as it was.
                         Assert.Equal("|||OUTRA " & u, Textos(tela, "txtCodigoEndereco", "txtEndereco", "txtMunicipio", "txtMunicipioEntrega"))
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "tsbSalvar")
                             Assert.Contains("Preencha os campos obrigatórios", closer.Message)
                         End Using
                     End Sub)
        ' This runs after the UI thread has finished. The stored street is still idRua, so the
        ' refused save wrote nothing; CStr on both sides makes the comparison independent of the
        ' type the database returns.
        Assert.Equal(CStr(idRua), CStr(GetValorCampoTabela("`id_endereco`", "`uc`", "`id` = " & idUc)))
    End Sub

    <Fact>
    Public Sub Pesquisas_PreenchemConsumidorEnderecosMedidorCnaeEUCAgrupadora()
        Dim idCnaeSistema = Inserir("INSERT INTO `cnae` (`codigo`, `descricao`, `controle`) VALUES ('S', 'SISTEMA', 'Sistema')")
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroUCFaturamento)()
                         Clicar(tela, "tsbNovo")
                         ' Each button opens the simple search, and Escolher filters by the unique
                         ' text, so exactly one row is found and picked.
                         Clicar(tela, "btnPesquisarConsumidor")
                         Escolher("CONS " & u)
                         Clicar(tela, "btnLocalizaEndereco")
                         Escolher("RUA " & u)
                         Clicar(tela, "btnLocalizaEnderecoEntrega")
                         Escolher("ENTREGA " & u)
                         Clicar(tela, "btnLocalizarMedidor")
                         Escolher("M" & u)
                         Clicar(tela, "btnPesquisarCnae")
                         Escolher("CNAE " & u)
                         Clicar(tela, "btnLocalizarUCAgrupamento")
                         Escolher("UC " & u)
                         ' The meter search also fills the reading, 1234, and the unit search
                         ' fills both the code and the name of the grouping unit.
                         Assert.Equal(idConsumidor & "|CIDADE " & u & "|OUTRA " & u & "|1234|C" & u & "|" & idUc & "|UC " & u,
                                      Textos(tela, "txtCodigoConsumidor", "txtMunicipio", "txtMunicipioEntrega", "txtLeiturakWh", "txtCodigoCnae", "txtCodigoUCAgrupamento", "txtNomeUCAgrupamento"))
                         ' Checked, the delivery block takes the unit's own street and is locked.
                         Ctl(Of CheckBox)(tela, "chkEnderecoEntrega").Checked = True
                         Assert.Equal("RUA " & u, Ctl(Of TextBox)(tela, "txtEnderecoEntrega").Text)
                         Assert.False(Ctl(Of Button)(tela, "btnLocalizaEnderecoEntrega").Enabled)
                         ' A CNAE that is not the user's is not taken.
                         Digitar(tela, "txtIdCnae", idCnaeSistema)
                         Assert.Equal("", Ctl(Of TextBox)(tela, "txtCodigoCnae").Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub IsencaoDeTributo_DesmarcaETravaSoAsBasesDaqueleTributo()
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroUCFaturamento)()
                         ' The parameter check boxes are on this tab.
                         Ctl(Of TabControl)(tela, "tclDadosUC").SelectedTab = Ctl(Of TabPage)(tela, "tpgParametros")
                         Dim pisTE = Ctl(Of CheckBox)(tela, "chkPisTE"), cofinsTE = Ctl(Of CheckBox)(tela, "chkCofinsTE"), pisIsento = Ctl(Of CheckBox)(tela, "chkPisIsento")
                         pisTE.Checked = True
                         cofinsTE.Checked = True
                         pisIsento.Checked = True
                         ' Turning on the PIS exemption must clear and disable PIS's own base,
                         ' while COFINS's base keeps its check and stays enabled.
                         Assert.False(pisTE.Checked Or pisTE.Enabled)
                         Assert.True(cofinsTE.Checked And cofinsTE.Enabled)
                         pisIsento.Checked = False
                         ' Removing the exemption must enable the base again; its check is not
                         ' asserted to return.
                         Assert.True(pisTE.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Imprimir_MostraOContratoDaUC_SemUCAvisa()
        UiThread.Run(Sub()
                         Dim tela = AbrirComAUC()
                         ' Previa presses Ctrl+P, catches the preview, checks that the preview is
                         ' owned by this screen, closes it, lays out the pages and returns the
                         ' document, whose name identifies the contract.
                         Assert.Equal("Contrato de Ligação", Previa(tela, Sub() Tecla(tela, Keys.Control Or Keys.P)).DocumentName)
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "tsbNovo")
                             ' After New, no unit is loaded, so printing must show exactly one
                             ' warning, titled strTituloMensagem.
                             Clicar(tela, "tsbImprimir")
                             Assert.Equal({strTituloMensagem}, closer.Captions)
                             Assert.Contains("Selecione uma UC", closer.Message)
                         End Using
                     End Sub)
    End Sub

    ''' <summary>The screen from the menu, with the test's unit loaded through its search (Ctrl+L).</summary>
    Private Function AbrirComAUC() As frmCadastroUCFaturamento
        Dim tela = AbrirPeloMenu(Of frmCadastroUCFaturamento)()
        ' Ctrl+L opens the unit search, and Escolher picks the test's unit by its unique name.
        Tecla(tela, Keys.Control Or Keys.L)
        Escolher("UC " & u)
        Return tela
    End Function
End Class
