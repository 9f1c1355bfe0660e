''' <summary>The consumer-unit screen (frmCadastroUC), opened from the main window, on the real database.</summary>
Public Class FrmCadastroUCTests

    Public Sub New()
        BancoDeTeste.Conectar()
    End Sub

    ''' <summary>The rows a unit points at, each with unique texts; made before the screen loads its combos.</summary>
    Private Class Cenario
        Public d As String = "U" & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper()
        Public idConsumidor, idRua, idRua2, idTarifa, idBanco, idAgrupamento, idCnae As Long
        Public idClasse As Integer = New Random().Next(1000, 6399)

        Public Sub New()
            idConsumidor = Inserir("consumidor", "`nome`", "'C" & d & "'")
            idRua = Inserir("logra_rua", "`descricao`, `cep`, `descricao_bairro`, `descricao_municipio`, `descricao_uf`", "'R" & d & "', '88000-000', 'B" & d & "', 'M" & d & "', 'SC'")
            idRua2 = Inserir("logra_rua", "`descricao`, `descricao_municipio`", "'E" & d & "', 'N" & d & "'")
            idTarifa = Inserir("classe_tarifaria", "`descricao`, `grupo`", "'T" & d & "', 'B'")
            Executar("REPLACE INTO `classe` (`id`, `descricao`, `id_classe_tarifaria`) VALUES (" & idClasse & ", 'K" & d & "', " & idTarifa & ")")
            idBanco = Inserir("banco", "`descricao`, `tipo`, `usa_cad_cons_uc`", "'" & d & "', 'C', 1")
            idAgrupamento = Inserir("agrupamento", "`descricao`", "'A" & d & "'")
            Inserir("conjunto", "`codigo`", "'J" & d & "'")
            Inserir("tensao", "`tensao`", "'V" & d & "'")
            Executar("INSERT IGNORE INTO `tipo_medicao_aparelho` (`id`, `descricao`) VALUES (1, 'Um'), (2, 'Dois')")
            idCnae = Inserir("cnae", "`codigo`, `descricao`, `controle`", "'" & d & "', 'D" & d & "', 'Usuario'")
        End Sub

        ''' <summary>A unit as Salvar writes it, plus the columns only other systems write.</summary>
        Public Function UC(Optional ByVal colunas As String = "", Optional ByVal valores As String = "") As Long
            Return Inserir("uc", "`id_consumidor`, `nome`, `grupo`, `id_classe`, `descricao_classe`, `id_classe_tarifaria`, `descricao_classe_tar`, `id_banco`, `agencia`, `conta_corrente`, `tipo`, `cpf_cnpj`, `id_cnae`, `codigo_cnae`, `descricao_cnae`, `id_endereco`, `endereco`, `numero`, `id_endereco_entrega`, `endereco_entrega`, `tipo_fase`, `regiao`, `tipo_ligacao`, `conjunto`, `fase_ligacao`, `tensao`, `id_agrupamento`, `qh`, `sorteio_aneel`, `id_tipo_medicao_aparelho`, `email_alternativo`, `historico`, `situacao`, `id_medidor`, `unid_id_fatwin`" & colunas,
                           idConsumidor & ", 'N" & d & "', 'B', " & idClasse & ", 'K" & d & "', " & idTarifa & ", 'T" & d & "', " & idBanco & ", '1234', '99-1', 'F', '529.982.247-25', " & idCnae & ", '" & d & "', 'D" & d & "', " & idRua & ", 'R" & d & "', '10', " & idRua2 & ", 'E" & d & "', 'B', 'R', 'S', 'J" & d & "', 'ABN', 'V" & d & "', " & idAgrupamento & ", 1, 1, 2, 'x@" & d & "', 'H" & d & "', 'LIGADA', 77, " & idTarifa & valores)
        End Function
    End Class

    Private Shared Function Inserir(ByVal tabela As String, ByVal colunas As String, ByVal valores As String) As Long
        Assert.True(Executar("INSERT INTO `" & tabela & "` (" & colunas & ") VALUES (" & valores & ")"))
        Return GetLastInsertID("`" & tabela & "`")
    End Function

    ''' <summary>Runs the body on the UI thread with the screen opened from the main window.</summary>
    Private Shared Sub NaTela(ByVal corpo As Action(Of frmCadastroUC))
        UiThread.Run(Sub() corpo(AbrirPeloMenu(Of frmCadastroUC)()))
    End Sub

    ''' <summary>The texts of the named controls, joined by "|".</summary>
    Private Shared Function Textos(ByVal frm As Control, ByVal ParamArray nomes() As String) As String
        Return String.Join("|", nomes.Select(Function(n) Ctl(Of Control)(frm, n).Text))
    End Function

    ''' <summary>Raises the control's event through its protected On… method, as the window system does.</summary>
    Private Shared Sub Evento(ByVal ctl As Control, ByVal metodo As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {e})
    End Sub

    Private Shared Sub Tecla(ByVal ctl As Control, ByVal tecla As Keys)
        Evento(ctl, "OnKeyDown", New KeyEventArgs(tecla))
    End Sub

    ''' <summary>Types the text into the box and presses Enter.</summary>
    Private Shared Sub DigitarEnter(ByVal frm As Form, ByVal nome As String, ByVal texto As String)
        Dim txt = Ctl(Of TextBox)(frm, nome)
        txt.Text = texto
        Tecla(txt, Keys.Enter)
    End Sub

    ''' <summary>Clicks the toolbar item or the button of that name, first showing the tab the button is on.</summary>
    Private Shared Sub Botao(ByVal frm As Form, ByVal nome As String)
        Dim item = CType(frm.Controls.Find("Tsp_Barra_Opcoes", True).Single(), ToolStrip).Items(nome)
        If item IsNot Nothing Then
            item.PerformClick()
            Return
        End If
        Mostrar(Ctl(Of Button)(frm, nome)).PerformClick()
    End Sub

    ''' <summary>Brings forward the tabs the control is on, as the user does before using it.</summary>
    Private Shared Function Mostrar(Of T As Control)(ByVal ctl As T) As T
        Dim pai As Control = ctl
        Do Until pai Is Nothing
            If TypeOf pai Is TabPage Then CType(pai.Parent, TabControl).SelectedTab = CType(pai, TabPage)
            pai = pai.Parent
        Loop
        Return ctl
    End Function

    Private Shared Sub Selecionar(ByVal frm As Form, ByVal nome As String, ByVal prefixo As String)
        Dim cmb = Ctl(Of ComboBox)(frm, nome)
        cmb.SelectedIndex = cmb.FindString(prefixo)
    End Sub

    ''' <summary>In the search dialog now open: filters by the text (Enter) and double-clicks the first row.</summary>
    Private Shared Sub Escolher(ByVal filtro As String)
        Dim f = Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)().Last()
        Ctl(Of TextBox)(f, "txtFiltro").Text = filtro
        Tecla(f, Keys.Enter)
        Evento(Ctl(Of DataGridView)(f, "dgvResultado"), "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
    End Sub

    ''' <summary>The audit records of the unit, in order: "OU" is the row before and after an update.</summary>
    Private Shared Function Auditoria(ByVal id As Object) As String
        Return GetValorCampoTabela("GROUP_CONCAT(`tipo` ORDER BY `id` SEPARATOR '')", "`auditoria`", "`tabela` = 'uc' AND `id_registro` = '" & id & "'", "")
    End Function

    ''' <summary>Clicks Save, answering each message with the button named; gives the messages.</summary>
    Private Shared Function Salvar(ByVal frm As Form, Optional ByVal resposta As String = "OK") As List(Of String)
        Using closer As New DialogCloser(resposta)
            Botao(frm, "Tsp_Barra_Opcoes_Tsb_Salvar")
            Return closer.Messages
        End Using
    End Function

    <Fact>
    Public Sub CtrlL_PesquisaECarregaAUC_ComoSalvarAGravou()
        Dim c As New Cenario
        Dim id = c.UC()
        Executar("INSERT INTO " & strBD_FatWin & ".`uc_faturamento` (`id`, `micro_geracao`) VALUES (" & c.idTarifa & ", 1)")
        NaTela(Sub(frm)
            Tecla(frm, Keys.Control Or Keys.L)
            Escolher("N" & c.d)
            Assert.Equal(id & "|C" & c.d & "|N" & c.d & "|LIGADA|Grupo B|" & Format(c.idClasse, "0000") & " - K" & c.d & "|" & Format(c.idTarifa, "00000") & " - T" & c.d,
                         Textos(frm, "Txt_Id", "Txt_Nome_Consumidor", "Txt_Nome", "Txt_Situacao", "Cmb_Grupo", "Cmb_Classe", "cmb_Classe_Tarifaria"))
            Assert.Equal(Format(c.idBanco, "00000") & " - " & c.d & "|1234|99-1|Pessoa Física|529.982.247-25|" & c.idCnae & "|" & c.d & "|D" & c.d,
                         Textos(frm, "Cmb_Banco", "Txt_Agencia", "Txt_Conta_Corrente", "Txt_Tipo", "Txt_Cpf_Cnpj", "Txt_Id_Cnae", "Txt_Codigo_Cnae", "Txt_Descricao_Cnae"))
            Assert.Equal(c.idRua & "|" & c.idRua & "|R" & c.d & "|10|" & c.idRua2 & "|E" & c.d & "|Bifásico|Rural|Subterrânea|J" & c.d & "|ABN|V" & c.d,
                         Textos(frm, "Txt_Principal_Id_Endereco", "Txt_Id_Endereco", "Txt_Endereco", "Txt_Numero", "Txt_Principal_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Cmb_Tipo_Fase", "Cmb_Regiao", "Cmb_Tipo_Ligacao", "Cmb_Conjunto", "Cmb_Fase_Ligacao", "Cmb_Tensao"))
            Assert.Equal(Format(c.idAgrupamento, "00000") & " - A" & c.d & "|x@" & c.d & "|H" & c.d & "|77",
                         Textos(frm, "Cmb_Agrupamento", "Txt_EmailAlternativo", "Txt_Historico", "Txt_Id_Medidor"))
            Assert.Equal({True, False, True, True, True, False, False},
                         {"Chk_QH", "Chk_Vip_Tecnico", "chkSorteioAneel", "chkEmailAlternativo", "Chk_Micro_Geracao", "Chk_Conjuge_Fatura", "Chk_Irrigante"}.Select(Function(n) Ctl(Of CheckBox)(frm, n).Checked))
            Assert.Equal(1, Ctl(Of ComboBox)(frm, "Cmb_TipoMedicao").SelectedIndex)
        End Sub)
    End Sub

    <Fact>
    Public Sub Salvar_UCNovaPelaTelaDoConsumidor_GravaAbreEConcluiAOSAuditaEImprimeAAutorizacaoDeDebito()
        Dim c As New Cenario, protocolo As Double = CDbl(DateTime.Now.Ticks Mod 1000000000000L)
        Dim classe64 = 6400 + New Random().Next(0, 99)
        Executar("REPLACE INTO `classe` (`id`, `descricao`, `id_classe_tarifaria`) VALUES (" & classe64 & ", 'K" & c.d & "', " & c.idTarifa & ")")
        UiThread.Run(Sub()
                         Dim consumidor As New Form With {.Name = "frmCadastroConsumidor"}
                         consumidor.Show()
                         Dim frm As New frmCadastroUC(protocolo)
                         frm.FormQueChamou = consumidor
                         frm.Show(consumidor)
                         frm.LocalizarConsumidor(c.idConsumidor)
                         Ctl(Of TextBox)(frm, "Txt_Nome").Text = "N" & c.d
                         Ctl(Of ComboBox)(frm, "Cmb_Grupo").SelectedIndex = 1
                         Selecionar(frm, "Cmb_Classe", classe64 & " - ")
                         Selecionar(frm, "Cmb_Agrupamento", Format(c.idAgrupamento, "00000"))
                         Selecionar(frm, "Cmb_Banco", Format(c.idBanco, "00000"))
                         Ctl(Of TextBox)(frm, "Txt_Agencia").Text = "1234"
                         Ctl(Of TextBox)(frm, "Txt_Conta_Corrente").Text = "99-1"
                         DigitarEnter(frm, "Txt_Id_Endereco", c.idRua)
                         Using closer As New DialogCloser("Yes")
                             Botao(frm, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Equal({"Unidade Consumidora gravada com Sucesso!", "Deseja imprimir a autorização para débito em conta corrente?", ""}, closer.Messages)
                             Assert.Equal("Autorização para Débito em Conta Corrente", closer.Captions.Last())
                         End Using
                     End Sub)
        Dim id = GetValorCampoTabela("`id`", "`uc`", "`nome` = 'N" & c.d & "'", 0)
        Assert.Equal(c.idConsumidor & "|R" & c.d & "|T" & c.d & "|" & c.idBanco & "|1234",
                     GetValorCampoTabela("CONCAT_WS('|', `id_consumidor`, `endereco_entrega`, `descricao_classe_tar`, `id_banco`, `agencia`)", "`uc`", "`id` = " & id))
        Assert.Equal("Concluída Aprovada", GetValorCampoTabela("CONCAT_WS(' ', `situacao`, `parecer`)", "`atendimento_comercial`", "`protocolo` = " & protocolo))
        Assert.Equal("I", Auditoria(id))
    End Sub

    <Fact>
    Public Sub Salvar_UCExistente_GravaAMudancaNoHistoricoENaAuditoria()
        Dim c As New Cenario, id = c.UC()
        NaTela(Sub(frm)
            frm.LocalizarUC(id)
            Ctl(Of TextBox)(frm, "Txt_Nome").Text = "M" & c.d
            Assert.Equal({"Unidade Consumidora Atualizado com Sucesso!"}, Salvar(frm))
            Assert.Contains("`nome` de: `N" & c.d & "` para: `M" & c.d & "`|", Textos(frm, "Txt_Historico"))
        End Sub)
        Assert.Equal("M" & c.d, GetValorCampoTabela("`nome`", "`uc`", "`id` = " & id))
        Assert.Equal("OU", Auditoria(id))
    End Sub

    <Fact>
    Public Sub Salvar_ErrosDoUsuario_AvisamENaoGravam()
        Dim id = New Cenario().UC()
        NaTela(Sub(frm)
            Assert.StartsWith("Preencha os campos obrigatórios", Salvar(frm).Single())
            frm.LocalizarUC(id)
            Ctl(Of MaskedTextBox)(frm, "Txt_Cpf_Cnpj").Text = "529.982.247-24"
            Assert.StartsWith("O CPF digitado não é válido", Salvar(frm).Single())
            Ctl(Of MaskedTextBox)(frm, "Txt_Cpf_Cnpj").Text = "529.982.247-25"
            Ctl(Of TextBox)(frm, "Txt_Id_Uc_Agrupamento").Text = id
            Ctl(Of ComboBox)(frm, "Cmb_Agrupamento").SelectedIndex = -1
            Assert.StartsWith("Por favor, selecione a forma de agrupamento", Salvar(frm).Single())
        End Sub)
        Assert.Equal("", Auditoria(id))
    End Sub

    <Fact>
    Public Sub Enderecos_PorCodigoPorPesquisaIgualAoDaUnidadeELimpar()
        Dim c As New Cenario
        NaTela(Sub(frm)
            DigitarEnter(frm, "Txt_Id_Endereco", c.idRua)
            Assert.Equal(c.idRua & "|R" & c.d & "|M" & c.d & "|B" & c.d & "|SC|88000-000", Textos(frm, "Txt_Principal_Id_Endereco", "Txt_Endereco", "Txt_Cidade", "Txt_Bairro", "Txt_Uf", "Txt_Cep"))
            Botao(frm, "Btn_Localiza_Endereco_Entrega")
            Escolher("E" & c.d)
            Assert.Equal(c.idRua2 & "|E" & c.d & "|N" & c.d, Textos(frm, "Txt_Principal_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Txt_Cidade_Entrega"))
            Ctl(Of TextBox)(frm, "Txt_Numero").Text = "10"
            Dim igual = Ctl(Of CheckBox)(frm, "Chk_Endereco_Entrega")
            igual.Checked = True
            Assert.Equal(c.idRua & "|R" & c.d & "|10|False", Textos(frm, "Txt_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Txt_Numero_Entrega") & "|" & Ctl(Of TextBox)(frm, "Txt_Endereco_Entrega").Enabled)
            igual.Checked = False
            Botao(frm, "Btn_Limpar_Campos_Endereco")
            Assert.Equal("||||", Textos(frm, "Txt_Id_Endereco_Entrega", "Txt_Endereco_Entrega", "Txt_Id_Endereco", "Txt_Endereco", "Txt_Numero"))
        End Sub)
    End Sub

    <Fact>
    Public Sub NovaRua_CadastradaVoltaComoEnderecoDaUnidade()
        Dim c As New Cenario
        Dim idBairro = Inserir("logra_bairro", "`descricao`, `descricao_municipio`, `descricao_uf`", "'B" & c.d & "', 'M" & c.d & "', 'SC'")
        NaTela(Sub(frm)
            Botao(frm, "Btn_Cadastro_Endereco")
            Dim rua = Application.OpenForms.OfType(Of frmCadastroLograRua)().Single()
            Ctl(Of TextBox)(rua, "Txt_Descricao").Text = "S" & c.d
            DigitarEnter(rua, "Txt_Id_Bairro", idBairro)
            Salvar(rua)
            Assert.Equal(GetLastInsertID("`logra_rua`") & "|S" & c.d & "|M" & c.d & "|B" & c.d, Textos(frm, "Txt_Id_Endereco", "Txt_Endereco", "Txt_Cidade", "Txt_Bairro"))
        End Sub)
    End Sub

    <Fact>
    Public Sub Cnae_PorCodigoEPorPesquisa()
        Dim c As New Cenario, idCnae2 = Inserir("cnae", "`codigo`, `descricao`, `controle`", "'X" & c.d & "', 'Y" & c.d & "', 'Usuario'")
        NaTela(Sub(frm)
            DigitarEnter(frm, "Txt_Id_Cnae", c.idCnae)
            Assert.Equal(c.idCnae & "|" & c.d & "|D" & c.d, Textos(frm, "Txt_Id_Cnae", "Txt_Codigo_Cnae", "Txt_Descricao_Cnae"))
            Botao(frm, "Btn_Pesquisar_Cnae")
            Escolher("Y" & c.d)
            Assert.Equal(idCnae2 & "|X" & c.d & "|Y" & c.d, Textos(frm, "Txt_Id_Cnae", "Txt_Codigo_Cnae", "Txt_Descricao_Cnae"))
        End Sub)
    End Sub

    <Fact>
    Public Sub UCDeAgrupamento_PorCodigoPorPesquisaELimpar()
        Dim c As New Cenario, id = c.UC(", `rota`, `sequencia`", ", 5, 12")
        NaTela(Sub(frm)
            DigitarEnter(frm, "Txt_Id_Uc_Agrupamento", id)
            Assert.Equal(id & "|N" & c.d & "|5|12", Textos(frm, "Txt_Principal_Id_Agrupa", "Txt_Nome_UC_Agrupamento", "Txt_Rota_Uc_Agrupamento", "Txt_Sequencia_Uc_Agrupamento"))
            Botao(frm, "Btn_Limpa_Uc_Agrupamento")
            Assert.Equal("|||", Textos(frm, "Txt_Id_Uc_Agrupamento", "Txt_Nome_UC_Agrupamento", "Txt_Rota_Uc_Agrupamento", "Txt_Sequencia_Uc_Agrupamento"))
            Botao(frm, "Btn_Localizar_Uc_Agrupamento")
            Escolher("N" & c.d)
            Assert.Equal(id & "|N" & c.d, Textos(frm, "Txt_Id_Uc_Agrupamento", "Txt_Nome_UC_Agrupamento"))
        End Sub)
    End Sub

    <Fact>
    Public Sub Historico_AnotacaoPorEnterEPeloBotao()
        NaTela(Sub(frm)
            Dim nota = Mostrar(Ctl(Of TextBox)(frm, "Txt_Descricao_Historico"))
            nota.Text = "PRIMEIRA"
            Tecla(nota, Keys.Enter)
            nota.Text = "SEGUNDA"
            Botao(frm, "Btn_Adiciona_Historico")
            Assert.Equal(vbCrLf & "PRIMEIRA" & vbCrLf & "SEGUNDA|", Textos(frm, "Txt_Historico", "Txt_Descricao_Historico"))
        End Sub)
    End Sub

    <Fact>
    Public Sub HistoricoFatwin_MostraOHistoricoDoFaturamentoDaUC()
        Dim c As New Cenario, id = c.UC()
        Executar("INSERT INTO " & strBD_FatWin & ".`uc_faturamento` (`id`, `historico`) VALUES (" & c.idTarifa & ", 'F" & c.d & "')")
        NaTela(Sub(frm)
            frm.LocalizarUC(id)
            Botao(frm, "Btn_Historico_Fatwin")
            Dim resultado = Application.OpenForms.OfType(Of Apoio.UI.frmResultado)().Single()
            Assert.Equal("F" & c.d, Ctl(Of TabControl)(resultado, "tabConsultas").TabPages(0).Controls.OfType(Of DataGridView)().Single().Rows(0).Cells(0).Value)
        End Sub)
    End Sub

    <Fact>
    Public Sub BancoEGrupoClasseTarifa_TravamEEscolhemComoAClasseManda()
        Dim c As New Cenario, idPadrao As Integer, descricao As String = ""
        GetInfoBancoPadrao(idPadrao, descricao, "C")
        If idPadrao = 0 Then idPadrao = Inserir("banco", "`descricao`, `tipo`, `conta_padrao`", "'P" & c.d & "', 'C', 1")
        Executar("UPDATE `banco` SET `usa_cad_cons_uc` = 1 WHERE `id` = " & idPadrao)
        NaTela(Sub(frm)
            Dim agencia = Ctl(Of TextBox)(frm, "Txt_Agencia")
            agencia.Text = "1234"
            Selecionar(frm, "Cmb_Banco", Format(idPadrao, "00000"))
            Assert.Equal("False|", agencia.Enabled & "|" & agencia.Text)
            Selecionar(frm, "Cmb_Banco", Format(c.idBanco, "00000"))
            Assert.True(agencia.Enabled)
            Ctl(Of ComboBox)(frm, "Cmb_Grupo").SelectedIndex = 1
            Selecionar(frm, "Cmb_Classe", Format(c.idClasse, "0000"))
            Dim tarifa = Ctl(Of ComboBox)(frm, "cmb_Classe_Tarifaria")
            Assert.Equal(Format(c.idTarifa, "00000") & " - T" & c.d & "|False", tarifa.Text & "|" & tarifa.Enabled)
        End Sub)
    End Sub

    <Fact>
    Public Sub SorteioAneelEEmailAlternativo_LiberamELimpamSeusCampos()
        NaTela(Sub(frm)
            Dim sorteio = Ctl(Of CheckBox)(frm, "chkSorteioAneel"), medicao = Ctl(Of ComboBox)(frm, "Cmb_TipoMedicao")
            Dim email = Ctl(Of CheckBox)(frm, "chkEmailAlternativo"), txtEmail = Ctl(Of TextBox)(frm, "Txt_EmailAlternativo")
            Assert.Equal("False|False", medicao.Enabled & "|" & txtEmail.Enabled)
            sorteio.Checked = True
            email.Checked = True
            medicao.SelectedIndex = 0
            txtEmail.Text = "a@b.c"
            Assert.Equal("True|True", medicao.Enabled & "|" & txtEmail.Enabled)
            sorteio.Checked = False
            email.Checked = False
            Assert.Equal("False|-1|False|", medicao.Enabled & "|" & medicao.SelectedIndex & "|" & txtEmail.Enabled & "|" & txtEmail.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub Telefones_SoDigitosNaEdicaoEFormatadosAoSair()
        NaTela(Sub(frm)
            Dim fone = Ctl(Of TextBox)(frm, "Txt_Celular")
            fone.Text = "(48) 99999-1234"
            Evento(fone, "OnGotFocus", EventArgs.Empty)
            Assert.Equal("48999991234", fone.Text)
            Dim letra As New KeyPressEventArgs("a"c)
            Evento(fone, "OnKeyPress", letra)
            Assert.Equal(ChrW(0), letra.KeyChar)
            fone.Text = "32221234"
            Evento(fone, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("(48) 3222-1234", fone.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub Imprimir_ContratoDeLigacaoECargaInstaladaDaUCCarregada()
        Dim id = New Cenario().UC()
        NaTela(Sub(frm)
            Using closer As New DialogCloser()
                Botao(frm, "Tsp_Barra_Opcoes_Tsb_Imprimir")
                frm.LocalizarUC(id)
                Botao(frm, "Tsp_Barra_Opcoes_Tsb_Imprimir")
                Botao(frm, "btnImprimeCarga")
                Assert.Equal("Selecione uma UC para imprimir o Contrato de Ligação!", closer.Messages(0))
                Assert.Equal({strTituloMensagem, "Contrato de Ligação", "Consulta de Carga"}, closer.Captions)
            End Using
        End Sub)
    End Sub

End Class
