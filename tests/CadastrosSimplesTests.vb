''' <summary>
''' Drives the screens of banks, HTML paths of the commercial classifications, electrical-damage
''' equipment families, disturbance causes, equipment, families and holidays as a user would:
''' opened from the main window's Cadastros menu (TelasPeloMenu.NaTela), clicks, typed text, keys
''' and the search dialog's pick.
''' </summary>
Public Module Tela
    ''' <summary>TelasPeloMenu.NaTela on the test database, every message answered by botao.</summary>
    Public Sub Abrir(Of T As Form)(ByVal corpo As Action(Of T, DialogCloser), Optional ByVal botao As String = "Yes")
        ' The connection comes first, so both the screen's own queries and the body's checks run
        ' against the test database.
        BancoDeTeste.Conectar()
        NaTela(corpo, botao)
    End Sub

    ''' <summary>Saving with the description empty: the message names the field and no row is written.</summary>
    Public Sub SalvarSemDescricao(Of T As Form)(ByVal tabela As String, ByVal salvar As String, ByVal rotulo As String)
        ' The count is taken before the screen opens, so only the refused save could change it.
        ' Tests run one at a time, so no other test writes to the table meanwhile.
        Dim antes = Valor("SELECT COUNT(*) FROM `" & tabela & "`")
        Abrir(Of T)(Sub(frm, closer)
                        ' No text is typed, so the save runs with the description the screen opens
                        ' with. rotulo is the field's name as the screen's message spells it, such
                        ' as "Ocorrência" for the disturbance causes.
                        Clicar(frm, salvar)
                        Assert.Contains(rotulo, closer.Message)
                        ' Both counts come from the same query, so they compare as the same type.
                        ' An unchanged count means the refused save wrote nothing.
                        Assert.Equal(antes, Valor("SELECT COUNT(*) FROM `" & tabela & "`"))
                    End Sub)
    End Sub

    ''' <summary>
    ''' The search opened by abrirPesquisa picks a new row of tabela into the form; then the delete button,
    ''' when named (its question answered Yes), removes the row and clears the form.
    ''' </summary>
    Public Sub Pesquisar(Of T As Form)(ByVal tabela As String, ByVal abrirPesquisa As Action(Of T), Optional ByVal excluir As String = Nothing, Optional ByVal campos As String = "")
        ' Escolher later picks the row by this text alone, so it must match no other row of
        ' tabela.
        Dim nome = Unico(tabela)
        ' campos is appended right after the description, so it must start with a comma, as in the
        ' holiday test's ", `data` = '2032-01-02'". Inserir gives the new id used by the delete
        ' check.
        Dim id = Inserir("INSERT INTO `" & tabela & "` SET `descricao` = '" & nome & "'" & campos)
        Abrir(Of T)(Sub(frm, closer)
                        abrirPesquisa(frm)
                        ' The pick is by the description inserted above. The description box then
                        ' shows that text, which proves the row was loaded into the form.
                        Escolher(nome)
                        Assert.Equal(nome, Item(Of TextBox)(frm, "txtDescricao").Text)
                        ' With no delete button named, the search check is the whole test, as for
                        ' the causes screen reached by Ctrl+L.
                        If excluir Is Nothing Then Exit Sub
                        ' The delete question is answered by Abrir's default "Yes", so the row
                        ' must go.
                        Clicar(frm, excluir)
                        ' Null is expected here, as for a query that finds no row, so the row with
                        ' that id is gone.
                        Assert.Null(Valor("SELECT `id` FROM `" & tabela & "` WHERE `id` = " & id))
                        Assert.Equal("", Item(Of TextBox)(frm, "txtDescricao").Text)
                    End Sub)
    End Sub

    ''' <summary>True when the control's KeyPress handler lets the character through.</summary>
    Public Function Aceita(ByVal ctl As Control, ByVal c As Char) As Boolean
        ' Evento runs the control's OnKeyPress, which raises KeyPress for its handlers, and gives
        ' back the event args they may have changed.
        Dim e = CType(Evento(ctl, "OnKeyPress", New KeyPressEventArgs(c)), KeyPressEventArgs)
        ' A handler refuses a character either by setting Handled or by replacing KeyChar, and
        ' both count as refused. A handler that turns 'x' into another character without setting
        ' Handled still makes this False.
        Return Not e.Handled AndAlso e.KeyChar = c
    End Function

End Module

Public Class CadastroBancoTests
    <Fact>
    Public Sub NovoSalvar_InsereDepoisAtualizaAMesmaLinha_EPadraoFicaSoNele()
        ' Another bank already marked as default lets the test check that saving a new default
        ' takes the flag off this one.
        Dim outro = Inserir("INSERT INTO `banco` SET `descricao` = 'outro padrão', `conta_padrao` = 1")
        Dim nome = Unico("Banco")
        Tela.Abrir(Of Cadastro.UI.frmCadastroBanco)(
            Sub(frm, closer)
                Clicar(frm, "btNovo")
                Item(Of TextBox)(frm, "txtCodigoFebraban").Text = "341"
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                Item(Of TextBox)(frm, "txtAgencia").Text = "0012"
                ' The apostrophe checks that the value reaches the table whole. The query below
                ' matches it as 'C''1', SQL's quoted form of C'1.
                Item(Of TextBox)(frm, "txtConvenio").Text = "C'1"
                Item(Of CheckBox)(frm, "chkBancoPadrao").Checked = True
                Item(Of CheckBox)(frm, "chkParcelamento").Checked = True
                Clicar(frm, "btSalvar")
                ' After the first save the code box shows the new row's id. The second save must
                ' update that id rather than insert another row.
                Dim id = CInt(Item(Of TextBox)(frm, "txtCodigo").Text)
                Assert.Equal("341", Valor("SELECT `codigo_febraban` FROM `banco` WHERE `id` = " & id & " AND `conta_padrao` = 1 AND `baixa_parcelamento` = 1 AND `convenio` = 'C''1'"))
                ' The earlier default bank lost its flag once this one was saved as default.
                Assert.Equal(0, CInt(Valor("SELECT `conta_padrao` FROM `banco` WHERE `id` = " & outro)))
                Item(Of TextBox)(frm, "txtAgencia").Text = "0099"
                Clicar(frm, "btSalvar")
                ' COUNT(*) comes back as a 64-bit value, hence 1L. One row with the new agency and
                ' the same id means the second save updated the row.
                Assert.Equal(1L, Valor("SELECT COUNT(*) FROM `banco` WHERE `descricao` = '" & nome & "' AND `agencia` = '0099' AND `id` = " & id))
                Assert.Contains("Banco gravado com sucesso!", closer.Message)
                ' The 'D' is written straight to the table, not through the screen, so the reload
                ' and save below show whether the screen keeps it.
                Assert.True(Executar("UPDATE `banco` SET `tipo` = 'D' WHERE `id` = " & id))
                Clicar(frm, "btNovo")
                ' Typing the id after New loads the saved row. The convention and the installment
                ' flag shown then come from the database, not from the controls' old contents.
                Digitar(frm, "txtCodigo", id)
                Assert.Equal("C'1", Item(Of TextBox)(frm, "txtConvenio").Text)
                Assert.True(Item(Of CheckBox)(frm, "chkParcelamento").Checked)
                ' The type, which the screen shows but does not let the user change, is saved as loaded.
                Clicar(frm, "btSalvar")
                Assert.Equal("D", Valor("SELECT `tipo` FROM `banco` WHERE `id` = " & id))
            End Sub)
    End Sub

    <Fact>
    Public Sub BancoCadastradoSemTipo_ChegaATelaDaUCEOPadraoValeLa()
        Dim nome = Unico("Banco")
        Tela.Abrir(Of Cadastro.UI.frmCadastroBanco)(
            Sub(frm, closer)
                Item(Of TextBox)(frm, "txtCodigoFebraban").Text = "1"
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                Item(Of TextBox)(frm, "txtAgencia").Text = "1"
                Item(Of TextBox)(frm, "txtConvenio").Text = "1"
                Item(Of CheckBox)(frm, "chkBancoPadrao").Checked = True
                Clicar(frm, "btSalvar")
                ' The UC billing screen opens from the menu after the bank was saved, while the
                ' bank screen stays open.
                Dim uc = AbrirPeloMenu(Of Cadastro.UI.frmCadastroUCFaturamento)()
                Dim banco = Ctl(Of ComboBox)(uc, "cmbBanco")
                ' Each entry is the id padded to five digits, " - " and the description. For
                ' example, id 42 with name X gives "00042 - X". FindString matches from the start
                ' of an entry.
                banco.SelectedIndex = banco.FindString(Format(CInt(Item(Of TextBox)(frm, "txtCodigo").Text), "00000") & " - " & nome)
                ' With this bank selected, the UC screen's agency box is disabled.
                Assert.False(Ctl(Of TextBox)(uc, "txtAgencia").Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub F3PesquisaEExcluirConfirmadoApaga()
        ' F3 is sent to the code box to open the search, and the delete question gets the default
        ' "Yes".
        Tela.Pesquisar(Of Cadastro.UI.frmCadastroBanco)("banco", Sub(frm) Tecla(Item(Of TextBox)(frm, "txtCodigo"), Keys.F3), "btExcluir")
    End Sub

    <Fact>
    Public Sub SalvarSemAgenciaNemConvenio_NomeiaOsCamposENaoGrava()
        Dim nome = Unico("Banco")
        Tela.Abrir(Of Cadastro.UI.frmCadastroBanco)(
            Sub(frm, closer)
                Item(Of TextBox)(frm, "txtCodigoFebraban").Text = "1"
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                Clicar(frm, "btSalvar")
                Assert.Contains("Agência", closer.Message)
                Assert.Contains("Convênio", closer.Message)
                ' The Febraban code was filled in above, so only the two empty fields may be
                ' named.
                Assert.DoesNotContain("Febraban", closer.Message)
                ' Null here means no row was written with this description.
                Assert.Null(Valor("SELECT `id` FROM `banco` WHERE `descricao` = '" & nome & "'"))
            End Sub)
    End Sub
End Class

Public Class CadastroCaminhoHtmlTests
    <Fact>
    Public Sub ListaAsClassificacoesDe10_EDuploCliqueGravaOCaminhoEscolhido()
        ' The id sits under classification 10, such as "10.482913". The random six-digit part
        ' gives each run its own folder and row.
        Dim id = "10." & New Random().Next(100000, 999999)
        Dim pasta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), id)).FullName
        ' The apostrophe in the file name checks that the path is stored whole.
        Dim arquivo = IO.Path.Combine(pasta, "info'1.html")
        IO.File.WriteAllText(arquivo, "<html/>")
        ' INSERT IGNORE leaves an existing '10' row as it is. The list must show the child but not
        ' 10 itself.
        Sql("INSERT IGNORE INTO `classificacao_comercial` (`id`, `descricao`) VALUES ('10', 'Informações'), ('" & id & "', 'Informação')")
        Tela.Abrir(Of Cadastro.UI.frmCadastroCaminhoHtmlInformacao)(
            Sub(frm, closer)
                Dim lv = Item(Of ListView)(frm, "lvInfo")
                Dim linha = lv.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = id)
                Assert.Equal("Informação", linha.SubItems(1).Text)
                Assert.DoesNotContain(lv.Items.Cast(Of ListViewItem)(), Function(i) i.Text = "10")
                ' This double-click is made before any row is selected and before the dialog is
                ' pointed at the folder.
                Evento(lv, "OnDoubleClick", EventArgs.Empty)
                linha.Selected = True
                Item(Of OpenFileDialog)(frm, "OpenFileDialog1").InitialDirectory = pasta
                ' The dialog opens in that folder with the name typed in; the closer clicks Open.
                Item(Of OpenFileDialog)(frm, "OpenFileDialog1").FileName = arquivo
                Evento(lv, "OnDoubleClick", EventArgs.Empty)
                ' Both the list's third column and the table hold the full path that was chosen.
                Assert.Equal(arquivo, linha.SubItems(2).Text)
                Assert.Equal(arquivo, Valor("SELECT `caminho_html` FROM `classificacao_comercial` WHERE `id` = '" & id & "'"))
            End Sub, "Open")
    End Sub
End Class

Public Class CadastroDanEleEqFamiliaTests
    <Fact>
    Public Sub NovoSalvar_MostraONovoIdESalvarDeNovoAtualiza()
        Dim nome = Unico("Família dano")
        Tela.Abrir(Of Cadastro.UI.frmCadastroDanEleEqFamilia)(
            Sub(frm, closer)
                Clicar(frm, "tsbNovo")
                ' A new record starts active.
                Assert.True(Item(Of CheckBox)(frm, "chkAtivo").Checked)
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                Clicar(frm, "tsbSalvar")
                ' The first save puts the new id in txtId. The second save, with Ativo unchecked,
                ' must update that row, as the COUNT below checks.
                Dim id = CInt(Item(Of TextBox)(frm, "txtId").Text)
                Assert.Equal(1, CInt(Valor("SELECT `ativo` FROM `fx_dan_ele_eq_familia` WHERE `id` = " & id & " AND `descricao` = '" & nome & "'")))
                Item(Of CheckBox)(frm, "chkAtivo").Checked = False
                Clicar(frm, "tsbSalvar")
                Assert.Equal(1L, Valor("SELECT COUNT(*) FROM `fx_dan_ele_eq_familia` WHERE `descricao` = '" & nome & "' AND `ativo` = 0 AND `id` = " & id))
                Assert.Contains("gravada com sucesso", closer.Message)
                Clicar(frm, "tsbNovo")
                ' Loading by id after New shows the unchecked flag was stored, not just left on
                ' screen.
                Digitar(frm, "txtId", id)
                Assert.Equal(nome, Item(Of TextBox)(frm, "txtDescricao").Text)
                Assert.False(Item(Of CheckBox)(frm, "chkAtivo").Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub F3PesquisaEExcluirApagaELimpa()
        Tela.Pesquisar(Of Cadastro.UI.frmCadastroDanEleEqFamilia)("fx_dan_ele_eq_familia", Sub(frm) Tecla(Item(Of TextBox)(frm, "txtId"), Keys.F3), "tsbExcluir")
    End Sub

    <Fact>
    Public Sub SalvarSemDescricao_NomeiaOCampoENaoGrava()
        ' "Descrição" is how this screen's message names the empty field.
        Tela.SalvarSemDescricao(Of Cadastro.UI.frmCadastroDanEleEqFamilia)("fx_dan_ele_eq_familia", "tsbSalvar", "Descrição")
    End Sub
End Class

Public Class CadastroCausaPerturbacaoTests
    <Fact>
    Public Sub NovoSalvar_InsereEAtualiza_EnterCarregaPeloCodigo()
        Dim nome = Unico("Causa")
        Tela.Abrir(Of Cadastro.UI.frmCadastroDanoEletricoCausaPerturbacao)(
            Sub(frm, closer)
                Clicar(frm, "btNovo")
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                Clicar(frm, "btSalvar")
                Dim txtCodigo = Item(Of TextBox)(frm, "txtCodigo")
                Dim id = CInt(txtCodigo.Text)
                Item(Of CheckBox)(frm, "chkAtivo").Checked = False
                Clicar(frm, "btSalvar")
                ' One row with that description, now inactive, under the same id means the second
                ' save updated the row.
                Assert.Equal(1L, Valor("SELECT COUNT(*) FROM `ocorrencia_causa` WHERE `descricao` = '" & nome & "' AND `ativo` = 0 AND `id` = " & id))
                Clicar(frm, "btNovo")
                Digitar(frm, "txtCodigo", id)
                Assert.Equal(nome, Item(Of TextBox)(frm, "txtDescricao").Text)
                Assert.False(Item(Of CheckBox)(frm, "chkAtivo").Checked)
                Assert.Contains("Causa de perturbação gravada com sucesso!", closer.Message)
            End Sub)
    End Sub

    <Fact>
    Public Sub CtrlLPesquisaECarregaOEscolhido()
        ' Ctrl+L goes to the form itself, not to a box. No delete button is named, so only the
        ' pick is checked.
        Tela.Pesquisar(Of Cadastro.UI.frmCadastroDanoEletricoCausaPerturbacao)("ocorrencia_causa", Sub(frm) Tecla(frm, Keys.Control Or Keys.L))
    End Sub

    <Fact>
    Public Sub SalvarSemDescricao_NomeiaOCampoENaoGrava()
        ' This screen names the empty description as "Ocorrência" in its message.
        Tela.SalvarSemDescricao(Of Cadastro.UI.frmCadastroDanoEletricoCausaPerturbacao)("ocorrencia_causa", "btSalvar", "Ocorrência")
    End Sub
End Class

Public Class CadastroEquipamentoTests
    <Fact>
    Public Sub NovoSalvar_InsereEAtualiza_EnterCarregaPeloCodigo()
        Dim nome = Unico("Equipamento")
        ' The family row is inserted straight into the table so the equipment can refer to it by
        ' id.
        Dim familia = Inserir("INSERT INTO `familia` SET `descricao` = 'Motores'")
        Tela.Abrir(Of Cadastro.UI.frmCadastroEquipamento)(
            Sub(frm, closer)
                Clicar(frm, "btNovo")
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                Item(Of TextBox)(frm, "txtPotencia").Text = "1500"
                Item(Of TextBox)(frm, "txtCodigoFamilia").Text = CStr(familia)
                ' Both family boxes are filled by hand instead of through the search.
                Item(Of TextBox)(frm, "txtDescricaoFamilia").Text = "Motores"
                Clicar(frm, "btSalvar")
                Dim txtCodigo = Item(Of TextBox)(frm, "txtCodigo")
                Dim id = CInt(txtCodigo.Text)
                ' The power is typed in Brazilian form, with a dot for thousands and a comma for
                ' decimals, and must be stored as 2000.5.
                Item(Of TextBox)(frm, "txtPotencia").Text = "2.000,50"
                Clicar(frm, "btSalvar")
                Assert.Equal(2000.5D, CDec(Valor("SELECT `potencia` FROM `carga_equipamento` WHERE `descricao` = '" & nome & "' AND `id_familia` = " & familia & " AND `id` = " & id)))
                Assert.Contains("Equipamento atualizado com sucesso!", closer.Message)
                Clicar(frm, "btNovo")
                Digitar(frm, "txtCodigo", id)
                Assert.Equal(nome, Item(Of TextBox)(frm, "txtDescricao").Text)
                ' On load the family code is padded to six digits, so 7 shows as "000007". The
                ' family search in the next test pads to five.
                Assert.Equal(Format(familia, "000000"), Item(Of TextBox)(frm, "txtCodigoFamilia").Text)
                ' The loaded power shows a comma and two decimals but no thousands dot, unlike the
                ' formatting applied when the box loses focus.
                Assert.Equal("2000,50", Item(Of TextBox)(frm, "txtPotencia").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Familia_SeAchaPeloCodigoLimpaEPesquisa()
        Dim familia = Unico("Família")
        Dim idFamilia = Inserir("INSERT INTO `familia` SET `descricao` = '" & familia & "'")
        Tela.Abrir(Of Cadastro.UI.frmCadastroEquipamento)(
            Sub(frm, closer)
                Dim txtCodigoFamilia = Item(Of TextBox)(frm, "txtCodigoFamilia")
                Dim txtDescricaoFamilia = Item(Of TextBox)(frm, "txtDescricaoFamilia")
                ' Typing an existing family id fills in its description.
                Digitar(frm, "txtCodigoFamilia", idFamilia)
                Assert.Equal(familia, txtDescricaoFamilia.Text)
                ' Appending a 9 gives another id, such as 12 becoming 129, which is expected not
                ' to exist. Both family boxes are then emptied.
                Digitar(frm, "txtCodigoFamilia", idFamilia & "9")
                Assert.Equal("", txtCodigoFamilia.Text & txtDescricaoFamilia.Text)
                Digitar(frm, "txtCodigoFamilia", idFamilia)
                ' The clear button empties both family boxes.
                Clicar(frm, "btExcluirFamilia")
                Assert.Equal("", txtCodigoFamilia.Text & txtDescricaoFamilia.Text)
                Clicar(frm, "btLocalizarFamilia")
                Escolher(familia)
                ' The search fills the code padded to five digits, so 7 shows as "00007".
                Assert.Equal(Format(idFamilia, "00000"), txtCodigoFamilia.Text)
                Assert.Equal(familia, txtDescricaoFamilia.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Potencia_AceitaSoNumeroEFormata_ZeroNaoGrava()
        Dim nome = Unico("Equipamento")
        Tela.Abrir(Of Cadastro.UI.frmCadastroEquipamento)(
            Sub(frm, closer)
                Dim txtPotencia = Item(Of TextBox)(frm, "txtPotencia")
                ' The power box's KeyPress handler refuses letters.
                Assert.False(Aceita(txtPotencia, "x"c))
                txtPotencia.Text = "1234,5"
                ' Losing focus formats the box: "1234,5" becomes "1.234,50", and an empty box
                ' becomes "0,00".
                Evento(txtPotencia, "OnLostFocus", EventArgs.Empty)
                Assert.Equal("1.234,50", txtPotencia.Text)
                txtPotencia.Text = ""
                Evento(txtPotencia, "OnLostFocus", EventArgs.Empty)
                Assert.Equal("0,00", txtPotencia.Text)
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                ' A zero power stops the save with a message, and no row is written.
                Clicar(frm, "btSalvar")
                Assert.Contains("A potência não pode ser zero!", closer.Message)
                Assert.Null(Valor("SELECT `id` FROM `carga_equipamento` WHERE `descricao` = '" & nome & "'"))
            End Sub)
    End Sub
End Class

Public Class CadastroFamiliaTests
    <Fact>
    Public Sub NovoSalvar_PerecivelComPrazo_DepoisNaoPerecivel_EnterCarrega()
        Dim nome = Unico("Família")
        Tela.Abrir(Of Cadastro.UI.frmCadastroFamilia)(
            Sub(frm, closer)
                Dim chkPerecivel = Item(Of CheckBox)(frm, "chkPerecivel")
                Dim txtPrazo = Item(Of TextBox)(frm, "txtPrazo")
                Clicar(frm, "btNovo")
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                ' Checking perishable enables the term box, and unchecking disables it.
                chkPerecivel.Checked = True
                Assert.True(txtPrazo.Enabled)
                txtPrazo.Text = "30"
                Clicar(frm, "btSalvar")
                Dim txtCodigo = Item(Of TextBox)(frm, "txtCodigo")
                Dim id = CInt(txtCodigo.Text)
                ' The term is stored as a number together with the perishable flag.
                Assert.Equal(30, CInt(Valor("SELECT `prazo_perecivel` FROM `familia` WHERE `perecivel` = 1 AND `id` = " & id)))
                Clicar(frm, "btNovo")
                Digitar(frm, "txtCodigo", id)
                Assert.True(chkPerecivel.Checked)
                Assert.Equal("30", txtPrazo.Text)
                chkPerecivel.Checked = False
                Assert.False(txtPrazo.Enabled)
                Clicar(frm, "btSalvar")
                ' One row with this description, now not perishable, shows the second save updated
                ' the existing row.
                Assert.Equal(1L, Valor("SELECT COUNT(*) FROM `familia` WHERE `descricao` = '" & nome & "' AND `perecivel` = 0"))
                ' Enter on the code box reloads the row. The term box is then empty for a
                ' non-perishable family.
                Tecla(txtCodigo, Keys.Enter)
                Assert.Equal("", txtPrazo.Text)
                Assert.Contains("Família gravada com sucesso!", closer.Message)
            End Sub)
    End Sub

    <Fact>
    Public Sub F3PesquisaEExcluirConfirmadoApaga()
        Tela.Pesquisar(Of Cadastro.UI.frmCadastroFamilia)("familia", Sub(frm) Tecla(Item(Of TextBox)(frm, "txtCodigo"), Keys.F3), "btExcluir")
    End Sub

    <Fact>
    Public Sub SalvarSemDescricao_NomeiaOCampoENaoGrava()
        Tela.SalvarSemDescricao(Of Cadastro.UI.frmCadastroFamilia)("familia", "btSalvar", "Descrição")
    End Sub
End Class

Public Class CadastroFeriadoTests
    <Fact>
    Public Sub NovoSalvar_PesquisaCarregaEAtualizaAMesmaLinha()
        Dim nome = Unico("Feriado")
        Dim municipio = Inserir("INSERT INTO `logra_municipio` SET `descricao` = 'Tubarão', `descricao_uf` = 'SC'")
        Tela.Abrir(Of Cadastro.UI.frmCadastroFeriado)(
            Sub(frm, closer)
                Clicar(frm, "btNovo")
                Item(Of DateTimePicker)(frm, "dtpData").Value = New Date(2031, 5, 27)
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                ' Index 2 shows as "MUNICIPAL" after the reload. Index 1, chosen later, is stored
                ' as type 'E'.
                Item(Of ComboBox)(frm, "cbxTipo").SelectedIndex = 2
                Item(Of TextBox)(frm, "txtIdMunicipio").Text = CStr(municipio)
                Clicar(frm, "btSalvar")
                ' This screen clears its fields after saving, so the row is found again through
                ' the search.
                Assert.Equal("", Item(Of TextBox)(frm, "txtDescricao").Text)
                Clicar(frm, "btPesquisar")
                Escolher(nome)
                ' Only the date part of the picker's value is compared.
                Assert.Equal(New Date(2031, 5, 27), Item(Of DateTimePicker)(frm, "dtpData").Value.Date)
                Assert.Equal("MUNICIPAL", Item(Of ComboBox)(frm, "cbxTipo").Text)
                Assert.Equal("Tubarão", Item(Of TextBox)(frm, "txtDescricaoMunicipio").Text)
                Item(Of ComboBox)(frm, "cbxTipo").SelectedIndex = 1
                Clicar(frm, "btSalvar")
                ' One row with this description, date, type 'E' and municipality shows the second
                ' save updated the loaded row.
                Assert.Equal(1L, Valor("SELECT COUNT(*) FROM `feriados` WHERE `descricao` = '" & nome & "' AND `data` = '2031-05-27' AND `tipo` = 'E' AND `id_municipio` = " & municipio))
                Assert.Contains("Feriado gravado com sucesso!", closer.Message)
            End Sub)
    End Sub

    <Fact>
    Public Sub Municipio_SoDigitos_CodigoDesconhecidoAvisa_PesquisaELimpa()
        Dim municipio = Unico("Município")
        Dim id = Inserir("INSERT INTO `logra_municipio` SET `descricao` = '" & municipio & "', `descricao_uf` = 'SC'")
        Tela.Abrir(Of Cadastro.UI.frmCadastroFeriado)(
            Sub(frm, closer)
                Dim txtIdMunicipio = Item(Of TextBox)(frm, "txtIdMunicipio")
                Dim txtDescricaoMunicipio = Item(Of TextBox)(frm, "txtDescricaoMunicipio")
                ' The municipality box's KeyPress handler lets digits through and refuses letters.
                Assert.False(Aceita(txtIdMunicipio, "a"c))
                Assert.True(Aceita(txtIdMunicipio, "7"c))
                ' Adding a million to an existing id gives a code expected to match no
                ' municipality.
                txtIdMunicipio.Text = CStr(id + 1000000)
                ' Enter looks up the code. An unknown one gives the message and empties the box.
                Tecla(txtIdMunicipio, Keys.Enter)
                Assert.Contains("Município não encontrado!", closer.Message)
                Assert.Equal("", txtIdMunicipio.Text)
                Tecla(txtIdMunicipio, Keys.F3)
                Escolher(municipio)
                ' The search fills the id padded to five digits, so 42 shows as "00042".
                Assert.Equal(Format(id, "00000"), txtIdMunicipio.Text)
                Assert.Equal(municipio, txtDescricaoMunicipio.Text)
                Clicar(frm, "btExcluirMunicipio")
                Assert.Equal("", txtIdMunicipio.Text & txtDescricaoMunicipio.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PesquisaEExcluirConfirmadoApaga()
        ' A holiday row also needs a date, so campos adds one to the insert.
        Tela.Pesquisar(Of Cadastro.UI.frmCadastroFeriado)("feriados", Sub(frm) Clicar(frm, "btPesquisar"), "btExcluir", ", `data` = '2032-01-02'")
    End Sub

    <Fact>
    Public Sub CopiarDoFatWin_InsereAsDatasQueFaltam_FederalSemMunicipio()
        ' Next(800) gives 0 to 799, so the year falls between 2100 and 2899 and keeps these dates
        ' apart from other runs.
        Dim ano = 2100 + New Random().Next(800)
        ' The FatWin source holds three holidays: a federal one carrying municipality 5, a
        ' municipal one with 7, and one whose date is already in feriados.
        Sql("INSERT INTO `fatwin`.`feriados` (`data`, `descricao`, `tipo`, `municipio`) VALUES ('" & ano & "-03-01', 'Federal', 'F', 5), ('" & ano & "-03-02', 'Municipal', 'M', 7), ('" & ano & "-03-03', 'Repetido', 'F', NULL)")
        Sql("INSERT INTO `feriados` (`data`, `descricao`, `tipo`) VALUES ('" & ano & "-03-03', 'Já existe', 'F')")
        Tela.Abrir(Of Cadastro.UI.frmCadastroFeriado)(
            Sub(frm, closer)
                Clicar(frm, "btCopiarFw")
                ' The federal holiday is copied without its municipality, so id_municipio reads as
                ' DBNull.Value.
                Assert.Equal(DBNull.Value, Valor("SELECT `id_municipio` FROM `feriados` WHERE `data` = '" & ano & "-03-01' AND `descricao` = 'Federal' AND `tipo` = 'F'"))
                ' The municipal holiday keeps municipality 7.
                Assert.Equal(7, CInt(Valor("SELECT `id_municipio` FROM `feriados` WHERE `data` = '" & ano & "-03-02' AND `descricao` = 'Municipal'")))
                ' GROUP_CONCAT over that date gives only the existing description, so the repeated
                ' date was not copied.
                Assert.Equal("Já existe", Valor("SELECT GROUP_CONCAT(`descricao`) FROM `feriados` WHERE `data` = '" & ano & "-03-03'"))
                ' The wait window shown during the copy is closed once the copy ends.
                Assert.Empty(Application.OpenForms.OfType(Of Apoio.UI.frmAguarde)())
            End Sub)
    End Sub

    <Fact>
    Public Sub SalvarSemDescricao_NomeiaOCampoENaoGrava()
        Tela.SalvarSemDescricao(Of Cadastro.UI.frmCadastroFeriado)("feriados", "btSalvar", "Descrição")
    End Sub
End Class
