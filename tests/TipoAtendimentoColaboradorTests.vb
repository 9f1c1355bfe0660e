''' <summary>How the tests of the service-type and staff screens drive the program.</summary>
Public Module TelasPeloMenu
    ''' <summary>
    ''' Inside UiThread.Run: the screen of class T opened from the main window's menu
    ''' (UiThread.AbrirPeloMenu), then the body; a DialogCloser clicking resposta answers every
    ''' message meanwhile.
    ''' </summary>
    Public Sub NaTela(Of T As Form)(ByVal corpo As Action(Of T, DialogCloser), Optional ByVal resposta As String = "OK")
        UiThread.Run(Sub()
                         Using closer As New DialogCloser(resposta)
                             ' The DialogCloser already exists when the menu click opens the
                             ' screen, so messages shown while the screen opens are answered and
                             ' recorded too. When the screen closes itself, AbrirPeloMenu gives
                             ' Nothing and corpo receives a Nothing form, as
                             ' Abrir_SemOBancoDoAlmoxarifado expects.
                             corpo(AbrirPeloMenu(Of T)(), closer)
                         End Using
                     End Sub)
    End Sub
End Module

''' <summary>frmCadastroTipoAtendimento, opened from the main window, on the real database.</summary>
Public Class TipoAtendimentoTests
    ''' <summary>
    ''' Every instance shares one generator, so codes for instances built in quick succession come
    ''' from one sequence rather than from separately seeded generators.
    ''' </summary>
    Private Shared ReadOnly sorteio As New Random()
    ''' <summary>A group code of this test alone (never starting with 30, the linked-OS group).</summary>
    Private ReadOnly g As String = CStr(sorteio.Next(40000, 89999))

    Public Sub New()
        ' The program start (run only while no database is set) must happen before any test body
        ' runs SQL through Classificacoes or Valor.
        BancoDeTeste.Conectar()
    End Sub

    ''' <summary>Rows of classificacao_comercial: "id|descricao|more columns = values".</summary>
    Private Sub Classificacoes(ByVal ParamArray linhas() As String)
        For Each l In linhas
            Dim p = l.Split("|"c)
            ' INSERT IGNORE skips a row whose id already exists, such as the "30" group shared by
            ' every run, instead of failing the statement. The values are concatenated as they
            ' are, so none may contain a quote.
            Assert.True(Executar("INSERT IGNORE INTO `classificacao_comercial` SET `id` = '" & p(0) & "', `descricao` = '" & p(1) & "'" & If(p.Length > 2, ", " & p(2), ""), True, True, 0))
        Next
    End Sub

    ''' <summary>Selects the node of that code and double-clicks it.</summary>
    Private Sub Carregar(ByVal frm As Form, ByVal id As String)
        Dim tvw = Ctl(Of TreeView)(frm, "tvwTiposAnexoI")
        ' Nodes.Find with True searches every level by node key, so the tree must key each node by
        ' its code. Single fails if the code is missing or appears twice.
        tvw.SelectedNode = tvw.Nodes.Find(id, True).Single()
        ' The form's double-click handler loads whichever node is selected, so the selection must
        ' be set first.
        Evento(tvw, "OnDoubleClick")
    End Sub

    <Fact>
    Public Sub Abrir_CarregaArvoreECombos_DuploCliqueCarregaClassificacao_EscFecha()
        Assert.True(Executar("INSERT INTO `setor_clas_comercial` (`descricao`) VALUES ('Setor " & g & "')", True, True, 0))
        ' The "00" format only pads, so id 7 gives "07" and id 123 stays "123"; that is the prefix
        ' the combo items carry.
        Dim setor As String = Format(CInt(Valor("SELECT MAX(`id`) FROM `setor_clas_comercial` WHERE `descricao` = 'Setor " & g & "'")), "00")
        ' These rows build a chain: group "30", its child "30.g", a grandchild "30.g.01", and type
        ' g linked to "30.g" with the new sector.
        Classificacoes("30|Serviços", "30." & g & "|OS " & g, "30." & g & ".01|OS filha " & g,
                       g & "|Tipo " & g & "|`abre_os_vinculada` = '30." & g & "', `id_setor` = " & setor & ", `empresa` = 1")
        NaTela(Of Cadastro.UI.frmCadastroTipoAtendimento)(
            Sub(frm, closer)
                Assert.Empty(Application.OpenForms.OfType(Of Apoio.UI.frmAguarde)())
                Assert.Contains(setor & " - Setor " & g, Ctl(Of ComboBox)(frm, "Cmb_Setor").Items.Cast(Of String)())
                Carregar(frm, g)
                Assert.Equal(g, Ctl(Of TextBox)(frm, "txtId").Text)
                Assert.Equal("Tipo " & g, Ctl(Of TextBox)(frm, "txtDescricao").Text)
                ' The stored "30.g" selects its own item, not "30.g.01" after it.
                Assert.Equal("30." & g & " - OS " & g, Ctl(Of ComboBox)(frm, "Cmb_Abre_Os_Vinculada").Text)
                Assert.Equal(setor & " - Setor " & g, Ctl(Of ComboBox)(frm, "Cmb_Setor").Text)
                ' Tecla goes through ProcessKeyMessage, so a form with KeyPreview sees the Escape
                ' before the box does.
                Tecla(Ctl(Of TextBox)(frm, "txtDescricao"), Keys.Escape)
                Assert.True(frm.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub NovoESalvar_InsereEAtualiza_OProximoNovoTomaOCodigoSeguinte()
        ' Group g and subgroup g.01 (inclui_subgrupo 1, id_grupo g, id_subgrupo 1) are the parents
        ' under which New proposes the next code.
        Classificacoes(g & "|Grupo " & g, g & ".01|Subgrupo " & g & "|`inclui_subgrupo` = 1, `id_grupo` = " & g & ", `id_subgrupo` = 1")
        NaTela(Of Cadastro.UI.frmCadastroTipoAtendimento)(
            Sub(frm, closer)
                Dim tvw = Ctl(Of TreeView)(frm, "tvwTiposAnexoI")
                ' This only selects the node, without loading it: tsbNovo takes the selected node
                ' as the parent of the code it proposes.
                tvw.SelectedNode = tvw.Nodes.Find(g & ".01", True).Single()
                Clicar(frm, "tsbNovo")
                Assert.Equal(g & ".01.01", Ctl(Of TextBox)(frm, "txtId").Text)
                Ctl(Of TextBox)(frm, "txtDescricao").Text = "Primeiro"
                Clicar(frm, "tsbSalvar")
                Ctl(Of TextBox)(frm, "txtDescricao").Text = "Alterado"
                ' Both saves run on the same screen. The first inserts g.01.01 and the second must
                ' update that row, which the two messages, in order, and the stored "Alterado"
                ' show.
                Clicar(frm, "tsbSalvar")
                Assert.Equal({"Registro adicionado com sucesso!", "Registro atualizado com sucesso!"}, closer.Messages)
                Assert.Equal("Alterado", Valor("SELECT `descricao` FROM `classificacao_comercial` WHERE `id` = '" & g & ".01.01'"))
                ' The new code kept its sequence, so the next one under the subgroup is 02.
                tvw.SelectedNode = tvw.Nodes.Find(g & ".01", True).Single()
                Clicar(frm, "tsbNovo")
                Assert.Equal(g & ".01.02", Ctl(Of TextBox)(frm, "txtId").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub NovoEmCodigoSemSubgrupo_ESalvarSemDescricao_Avisam()
        Classificacoes(g & "|Grupo " & g)
        NaTela(Of Cadastro.UI.frmCadastroTipoAtendimento)(
            Sub(frm, closer)
                Carregar(frm, g)
                ' A group with no subgroup is refused as a parent, giving the first message. The
                ' save below then fails on the empty description, so both clicks leave the group
                ' row as it was.
                Clicar(frm, "tsbNovo")
                Ctl(Of TextBox)(frm, "txtDescricao").Text = ""
                Clicar(frm, "tsbSalvar")
                Assert.Equal({"Você não pode cadastrar código com esse nível!", "Descrição da classificação comercial é um campo obrigatório, favor informar!"}, closer.Messages)
                Assert.Equal("Grupo " & g, Valor("SELECT `descricao` FROM `classificacao_comercial` WHERE `id` = '" & g & "'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Excluir_RecusaCodigosDaAneelDoSistemaEEmUso_EApagaOLivre()
        ' Four children of g, each with a different property. Only .04 carries no flag and no use,
        ' so it is the only one that may be deleted.
        Classificacoes(g & "|Grupo " & g, g & ".01|Aneel|`aneel` = 1", g & ".02|Sistema|`sistema` = 1", g & ".03|Em uso|`empresa` = 1", g & ".04|Livre|`empresa` = 1")
        ' A service record pointing at g.03 puts that code in use.
        Assert.True(Executar("INSERT INTO `atendimento_comercial` (`codigo_classificacao_comercial`) VALUES ('" & g & ".03')", True, True, 0))
        NaTela(Of Cadastro.UI.frmCadastroTipoAtendimento)(
            Sub(frm, closer)
                ' The three refusals come without a question; only .04 asks for confirmation,
                ' which the closer answers "Yes", and then reports the deletion. That makes the
                ' five messages in order.
                For Each n In {"01", "02", "03", "04"}
                    Carregar(frm, g & "." & n)
                    Clicar(frm, "tsbExcluir")
                Next
                Assert.Equal({"Você não pode excluir este código de domínio da ANEEL!", "Você não pode excluir este código de domínio do sistema!",
                              "Não será possível excluir este código pois existe registros o utilizando!",
                              "Tem certeza de que deseja excluir este registro?", "Registro excluído com sucesso!"}, closer.Messages)
                ' g.01 to g.03 remain. The pattern 'g.%' leaves out group g itself, so the count
                ' is 3.
                Assert.Equal(3L, CLng(Valor("SELECT COUNT(*) FROM `classificacao_comercial` WHERE `id` LIKE '" & g & ".%'")))
                Assert.Empty(Ctl(Of TreeView)(frm, "tvwTiposAnexoI").Nodes.Find(g & ".04", True))
            End Sub, "Yes")
    End Sub

    <Fact>
    Public Sub LocalizarTaxa_CadaBotaoPreencheSuaTaxaComOCodigoEscolhidoNoFatWin()
        ' The code sits in the separate fatwin database. With g = 51234 it is "904051234", unique
        ' to this test.
        Dim codigo As String = "9040" & g
        Assert.True(Executar("INSERT INTO `fatwin`.`codigos` (`num`, `descri`, `valor`) VALUES ('" & codigo & "', 'Taxa " & g & "', 12.5)", True, True, 0))
        NaTela(Of Cadastro.UI.frmCadastroTipoAtendimento)(
            Sub(frm, closer)
                ' Each of the four taxes has its own button and boxes, named with the same suffix.
                ' Each click opens the search, and Escolher picks the single matching code.
                For Each taxa In {"Monofasico", "Bifasico", "Trifasico", "Grupo_A"}
                    Ctl(Of Button)(frm, "btnLocaliza_Id_Taxa_" & taxa).PerformClick()
                    Escolher(codigo)
                    Assert.Equal(codigo, Ctl(Of TextBox)(frm, "txtId_Taxa_" & taxa).Text)
                    Assert.Equal("Taxa " & g, Ctl(Of TextBox)(frm, "txtDescricao_Taxa_" & taxa).Text)
                    ' The value is compared as a number, so the check doesn't depend on how many
                    ' decimals the box shows.
                    Assert.Equal(12.5, CDbl(Ctl(Of TextBox)(frm, "txtValor_" & taxa).Text))
                Next
                ' Every pick must have closed its search dialog.
                Assert.Empty(Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)())
            End Sub)
    End Sub
End Class

''' <summary>frmCadastroColaborador, opened from the main window, on the real database.</summary>
Public Class ColaboradorTests
    ''' <summary>
    ''' This unique name identifies the staff row and also names the sector made in the first test.
    ''' </summary>
    Private ReadOnly nome As String = Unico("Colaborador")

    Public Sub New()
        BancoDeTeste.Conectar()
    End Sub

    ''' <summary>A staff row of this test, with no sector; its code typed in and Enter pressed when the screen is given.</summary>
    Private Function NovoColaborador(Optional ByVal frm As Form = Nothing) As Integer
        ' With no screen, a row is inserted. With a screen, nothing is inserted; the latest row of
        ' this name must already exist, and its code is typed in.
        If frm Is Nothing Then Assert.True(Executar("INSERT INTO `veiculos`.`colaborador` (`nome`, `cpf`) VALUES ('" & nome & "', '123')", True, True, 0))
        ' MAX picks the newest row when several share the name, such as the one saved through the
        ' screen.
        Dim id = CInt(Valor("SELECT MAX(`id`) FROM `veiculos`.`colaborador` WHERE `nome` = '" & nome & "'"))
        If frm IsNot Nothing Then Digitar(frm, "txtCodigo", id)
        Return id
    End Function

    <Fact>
    Public Sub Abrir_Novo_SalvarInsereEAtualizaAMesmaLinha_EnterCarregaPeloCodigo()
        Assert.True(Executar("INSERT INTO `almox`.`setor` (`descricao`) VALUES ('" & nome & "')", True, True, 0))
        ' Format "000" pads the sector id, so id 5 gives "005 - " followed by the name, the exact
        ' combo item the screen must list.
        Dim setor As String = Format(CInt(Valor("SELECT MAX(`id`) FROM `almox`.`setor` WHERE `descricao` = '" & nome & "'")), "000") & " - " & nome
        NaTela(Of Cadastro.UI.frmCadastroColaborador)(
            Sub(frm, closer)
                Dim cmbSetor = Ctl(Of ComboBox)(frm, "cmbSetor")
                Assert.Contains(setor, cmbSetor.Items.Cast(Of String)())
                Clicar(frm, "btNovo")
                Ctl(Of TextBox)(frm, "txtNome").Text = nome
                Clicar(frm, "btSalvar")
                ' After the first save, the screen shows the code of the row it inserted.
                Dim id As String = Ctl(Of TextBox)(frm, "txtCodigo").Text
                Assert.Equal(nome, Valor("SELECT `nome` FROM `veiculos`.`colaborador` WHERE `id` = " & id))
                cmbSetor.SelectedItem = setor
                Ctl(Of TextBox)(frm, "txtProfissão").Text = "Eletricista"
                ' This second save must update that same row: the count below expects exactly one
                ' row with the name, the profession and the sector description.
                Clicar(frm, "btSalvar")
                Assert.Equal({"Colaborador gravado com sucesso!", "Colaborador gravado com sucesso!"}, closer.Messages)
                Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM `veiculos`.`colaborador` WHERE `nome` = '" & nome & "' AND `profissao` = 'Eletricista' AND `descricao_setor` = '" & nome & "'")))
                Clicar(frm, "btNovo")
                ' After New clears the screen, typing the saved code and pressing Enter must bring
                ' back the profession and the sector chosen before.
                NovoColaborador(frm)
                ' Both sides are the box's text, so the code must come back formatted as it was
                ' right after the save.
                Assert.Equal(id, Ctl(Of TextBox)(frm, "txtCodigo").Text)
                Assert.Equal("Eletricista", Ctl(Of TextBox)(frm, "txtProfissão").Text)
                Assert.Equal(setor, cmbSetor.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub F3NoCodigo_PesquisaECarregaOEscolhido()
        Dim id = NovoColaborador()
        NaTela(Of Cadastro.UI.frmCadastroColaborador)(
            Sub(frm, closer)
                Tecla(Ctl(Of TextBox)(frm, "txtCodigo"), Keys.F3)
                Escolher(nome)
                ' The loaded code is padded to five digits, so id 42 shows as "00042".
                Assert.Equal(Format(id, "00000"), Ctl(Of TextBox)(frm, "txtCodigo").Text)
                Assert.Equal(nome, Ctl(Of TextBox)(frm, "txtNome").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Excluir_ConfirmadoApagaALinhaELimpaATela()
        NovoColaborador()
        NaTela(Of Cadastro.UI.frmCadastroColaborador)(
            Sub(frm, closer)
                Dim id = NovoColaborador(frm)
                Clicar(frm, "btExcluir")
                Assert.Equal({"Deseja excluir o registro selecionado?", "Colaborador excluído com sucesso!"}, closer.Messages)
                ' Valor gives Nothing when the query finds no row, which is how the deletion is
                ' confirmed.
                Assert.Null(Valor("SELECT `id` FROM `veiculos`.`colaborador` WHERE `id` = " & id))
                Assert.Equal("", Ctl(Of TextBox)(frm, "txtNome").Text)
            End Sub, "Yes")
    End Sub

    <Fact>
    Public Sub Abrir_SemOBancoDoAlmoxarifado_AvisaEFecha()
        ' strBD_Almox is shared program state, so its value is kept here and restored in Finally
        ' even when an assertion fails.
        Dim almox = classPrincipal.strBD_Almox
        Try
            classPrincipal.strBD_Almox = "almox_inexistente"
            NaTela(Of Cadastro.UI.frmCadastroColaborador)(
                Sub(frm, closer)
                    ' The screen closes itself while opening, so no form is returned; only the
                    ' recorded message remains to check.
                    Assert.Null(frm)
                    Assert.StartsWith("Não existe o banco de dados almox_inexistente!", closer.Message)
                End Sub)
        Finally
            classPrincipal.strBD_Almox = almox
        End Try
    End Sub
End Class
