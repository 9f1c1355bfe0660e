''' <summary>The consumer screen, opened as the main window opens it, on the real database.</summary>
Public Class ConsumidorTests

    ''' <summary>
    ''' Each test connects to the test database in its constructor, so any Fact can run alone and in
    ''' any order.
    ''' </summary>
    Public Sub New()
        BancoDeTeste.Conectar()
    End Sub

    ''' <summary>
    ''' Inserts a street whose description ends in the current tick count, so repeated runs do not
    ''' reuse a description. It returns the value Inserir gives back, which the tests type into the
    ''' address code box as the street's id; the city LAGUNA and the CEP come from this row.
    ''' </summary>
    Private Shared Function NovaRua() As Integer
        Return Inserir("INSERT INTO `logra_rua` SET `descricao` = 'RUA TESTE " & Now.Ticks & "', `cep` = '88000000', `descricao_bairro` = 'CENTRO', `descricao_distrito` = 'SEDE', `descricao_municipio` = 'LAGUNA', `descricao_uf` = 'SC'")
    End Function

    <Fact>
    Public Sub Codigo_ComEnter_CarregaConsumidorEListaSuasUCs()
        ' The nationality and the bank are inserted before the consumer because the consumer row
        ' points at both by id. The bank sets usa_cad_cons_uc = 1, which is what lets it appear in
        ' the screen's bank combo.
        Dim idNacionalidade = Inserir("INSERT INTO `nacionalidade` SET `descricao` = 'NAC " & Now.Ticks & "'")
        Dim idBanco = Inserir("INSERT INTO `banco` SET `descricao` = 'BANCO TESTE', `tipo` = 'C', `usa_cad_cons_uc` = 1")
        ' Type 'J' makes the screen treat the consumer as a company, so the document label reads
        ' "CNPJ:" and the CNPJ keeps its mask; associado = 1 is what enables the association date
        ' picker.
        Dim id = Inserir("INSERT INTO `consumidor` SET `nome` = 'EMPRESA TESTE', `tipo` = 'J', `cpf_cnpj` = '11.222.333/0001-81', `ie` = '255', `estado_civil` = 'Casado', `conjuge` = 'MARIA', `id_nacionalidade` = " & idNacionalidade & ", `id_banco` = " & idBanco & ", `associado` = 1, `bairro` = 'CENTRO'")
        Dim uc1 = Inserir("INSERT INTO `uc` SET `id_consumidor` = " & id & ", `descricao_classe` = 'RESIDENCIAL', `endereco` = 'RUA A'")
        Dim uc2 = Inserir("INSERT INTO `uc` SET `id_consumidor` = " & id & ", `descricao_classe` = 'COMERCIAL', `endereco` = 'RUA B'")
        ' Every form interaction runs inside UiThread.Run, while database setup and the final
        ' checks on disk or rows run outside it.
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         ' Typing the code loads the consumer, and the code box is then rewritten
                         ' zero-padded to five digits: an id of 42 shows as "00042".
                         Digitar(tela, "txtCodigo", id)

                         Assert.Equal(Format(id, "00000"), Ctl(Of TextBox)(tela, "txtCodigo").Text)
                         Assert.Equal("EMPRESA TESTE", Ctl(Of TextBox)(tela, "txtNome").Text)
                         Assert.Equal("CNPJ:", Ctl(Of Label)(tela, "lblTipo").Text)
                         Assert.Equal("11.222.333/0001-81", Ctl(Of MaskedTextBox)(tela, "txtCpf_cnpj").Text)
                         Assert.Equal("255", Ctl(Of TextBox)(tela, "txtIE").Text)
                         Assert.Equal("MARIA", Ctl(Of TextBox)(tela, "txtConjuge").Text)
                         Dim nacionalidade = Ctl(Of ComboBox)(tela, "cmbNacionalidade")
                         ' Combo entries read "code - description", and the nationality
                         ' description carries a tick suffix, so only the start of the text is
                         ' compared.
                         Assert.StartsWith(Format(idNacionalidade, "00000") & " - NAC", nacionalidade.Text)
                         Assert.Equal(Format(idBanco, "00000") & " - BANCO TESTE", Ctl(Of ComboBox)(tela, "cmbBanco").Text)
                         ' The reload button lists a nationality registered meanwhile and keeps the chosen one.
                         Dim nova = Inserir("INSERT INTO `nacionalidade` SET `descricao` = 'NOVA " & Now.Ticks & "'")
                         ' The reload must add the nationality inserted after the screen opened
                         ' while keeping the one already chosen as the combo's text.
                         Ctl(Of Button)(tela, "btRefreshNacionalidade").PerformClick()
                         Assert.True(nacionalidade.FindString(Format(nova, "00000") & " - ") >= 0)
                         Assert.StartsWith(Format(idNacionalidade, "00000"), nacionalidade.Text)
                         Assert.True(Ctl(Of DateTimePicker)(tela, "dtpAssociacao").Enabled)
                         Dim lista = Ctl(Of ListView)(tela, "listUC")
                         ' The units are listed in insertion order with the unit id as the item
                         ' text; the second column holds the class description.
                         Assert.Equal({CStr(uc1), CStr(uc2)}, lista.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                         Assert.Equal("COMERCIAL", lista.Items(1).SubItems(1).Text)
                         ' Escape closes the screen, and the check that it is disposed proves the
                         ' form was really closed rather than hidden.
                         Tecla(tela, Keys.Escape)
                         Assert.True(tela.IsDisposed)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Salvar_InsereEDepoisAtualizaAMesmaLinha()
        Dim rua = NovaRua()
        Dim nome = "CONSUMIDOR " & Now.Ticks
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         ' btNovo starts a blank record, so the save that follows has to insert
                         ' rather than update.
                         Clicar(tela, "btNovo")
                         Ctl(Of TextBox)(tela, "txtNome").Text = nome
                         ' Index 1 is the company type: the row is stored with tipo 'J', and the
                         ' fourteen bare digits are stored with the CNPJ mask
                         ' "11.222.333/0001-81".
                         Ctl(Of ComboBox)(tela, "cmbTipo").SelectedIndex = 1
                         Ctl(Of MaskedTextBox)(tela, "txtCpf_cnpj").Text = "11222333000181"
                         Ctl(Of ComboBox)(tela, "cmbEstadoCivil").SelectedIndex = 1
                         Ctl(Of TextBox)(tela, "txtTelefone").Text = "33334444"
                         ' Losing focus formats an eight-digit phone with area code 48, so
                         ' "33334444" becomes "(48) 3333-4444".
                         Evento(Ctl(Of TextBox)(tela, "txtTelefone"), "OnLostFocus")
                         Assert.Equal("(48) 3333-4444", Ctl(Of TextBox)(tela, "txtTelefone").Text)
                         ' The expected registration number is computed before the button is
                         ' pressed as the largest stored value plus one; on an empty table IFNULL
                         ' gives 0 + 1 = 1.
                         Dim matricula = CInt(GetValorCampoTabela("IFNULL(MAX(`matricula`), 0) + 1", "`consumidor`", "1", 1))
                         Evento(Ctl(Of Button)(tela, "btGerarMatricula"), "OnClick")
                         Assert.Equal(CStr(matricula), Ctl(Of TextBox)(tela, "txtMatricula").Text)
                         ' Typing the street code fills the address, so the required "Código
                         ' Endereço" is satisfied and the saved municipality comes from the
                         ' street.
                         Digitar(tela, "txtCodigoEndereco", rua)
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "btSalvar")
                             Assert.Contains("gravado com sucesso", closer.Message)
                         End Using
                         ' After the first save the screen shows the new row's id, and every later
                         ' check on the database is keyed by that id.
                         Dim id = CInt(Ctl(Of TextBox)(tela, "txtCodigoPrincipal").Text)
                         Assert.Equal(nome, GetValorCampoTabela("`nome`", "`consumidor`", "`id` = " & id, ""))
                         Assert.Equal("LAGUNA", GetValorCampoTabela("`municipio`", "`consumidor`", "`id` = " & id, ""))
                         Assert.Equal("Casado|J|11.222.333/0001-81", GetValorCampoTabela("CONCAT_WS('|', `estado_civil`, `tipo`, `cpf_cnpj`)", "`consumidor`", "`id` = " & id, ""))
                         Assert.Equal(matricula, CInt(GetValorCampoTabela("`matricula`", "`consumidor`", "`id` = " & id, 0)))

                         ' The second save must update the same row. The id shown stays the same,
                         ' and exactly one row matches the name prefix, since LIKE 'nome%' would
                         ' match both the original and the altered name if a second row had been
                         ' inserted.
                         Ctl(Of TextBox)(tela, "txtNome").Text = nome & " ALTERADO"
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "btSalvar")
                         End Using
                         Assert.Equal(CStr(id), Ctl(Of TextBox)(tela, "txtCodigoPrincipal").Text)
                         Assert.Equal(1, CInt(GetValorCampoTabela("COUNT(*)", "`consumidor`", "`nome` LIKE '" & nome & "%'", 0)))
                         Assert.Equal(nome & " ALTERADO", GetValorCampoTabela("`nome`", "`consumidor`", "`id` = " & id, ""))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Salvar_SemCamposOuComCpfCnpjInvalido_RecusaENaoGrava()
        Dim rua = NovaRua()
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         Using closer As New DialogCloser("OK")
                             ' Ctrl+S on an empty screen raises one message listing the missing
                             ' fields, among them Nome and Código Endereço.
                             Tecla(tela, Keys.Control Or Keys.S)
                             Assert.Contains("Nome", closer.Message)
                             Assert.Contains("Código Endereço", closer.Message)

                             Ctl(Of TextBox)(tela, "txtNome").Text = "CPF INVALIDO"
                             Ctl(Of ComboBox)(tela, "cmbTipo").SelectedIndex = 0
                             ' Right check digits, but one digit repeated.
                             Ctl(Of MaskedTextBox)(tela, "txtCpf_cnpj").Text = "11111111111"
                             ' LocalizarEndereco fills the address directly, so the only thing
                             ' left for the save to refuse is the document number.
                             tela.LocalizarEndereco(rua)
                             Clicar(tela, "btSalvar")
                             ' The closer accumulates every message it answered, so the newest one
                             ' is read with Last.
                             Assert.Contains("O CPF digitado não é válido!", closer.Messages.Last())

                             ' A company is checked as a CNPJ: a valid CPF is not one.
                             Ctl(Of ComboBox)(tela, "cmbTipo").SelectedIndex = 1
                             ' This is a valid CPF, but with the company type selected it is
                             ' checked as a CNPJ and refused.
                             Ctl(Of MaskedTextBox)(tela, "txtCpf_cnpj").Text = "52998224725"
                             Clicar(tela, "btSalvar")
                             Assert.Contains("O CNPJ digitado não é válido!", closer.Messages.Last())
                             ' Exactly three messages means missing fields, bad CPF and bad CNPJ,
                             ' with no success message; the empty main code box confirms nothing
                             ' was saved.
                             Assert.Equal(3, closer.Messages.Count)
                         End Using
                         Assert.Equal("", Ctl(Of TextBox)(tela, "txtCodigoPrincipal").Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Endereco_PorCodigo_PreencheEDesconhecidoEsvazia()
        Dim rua = NovaRua()
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         Dim codigo = Ctl(Of TextBox)(tela, "txtCodigoEndereco")
                         codigo.Text = rua
                         ' Enter on the address code box loads the street, and the stored CEP
                         ' "88000000" is shown through its mask as "88000-000".
                         Tecla(codigo, Keys.Enter)
                         Assert.StartsWith("RUA TESTE", Ctl(Of TextBox)(tela, "txtEndereco").Text)
                         Assert.Equal("CENTRO", Ctl(Of TextBox)(tela, "txtBairro").Text)
                         Assert.Equal("SC", Ctl(Of TextBox)(tela, "txtUf").Text)
                         Assert.Equal("88000-000", Ctl(Of MaskedTextBox)(tela, "txtCep").Text)

                         ' An unknown code clears both the code box and the street instead of
                         ' leaving the previous address in place.
                         codigo.Text = "999999"
                         Tecla(codigo, Keys.Enter)
                         Assert.Equal("", codigo.Text)
                         Assert.Equal("", Ctl(Of TextBox)(tela, "txtEndereco").Text)

                         codigo.Text = rua
                         Tecla(codigo, Keys.Enter)
                         Ctl(Of TextBox)(tela, "txtNumero").Text = "12"
                         ' The clear button empties the code, street, neighborhood and number;
                         ' with the four values joined by "|", the text "|||" means all four are
                         ' empty.
                         Ctl(Of Button)(tela, "btLimparFormEndereco").PerformClick()
                         Assert.Equal("|||", codigo.Text & "|" & Ctl(Of TextBox)(tela, "txtEndereco").Text & "|" & Ctl(Of TextBox)(tela, "txtBairro").Text & "|" & Ctl(Of TextBox)(tela, "txtNumero").Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Documentos_SemConsumidorAvisaECarregadoCriaSuaPasta()
        Dim id = Inserir("INSERT INTO `consumidor` SET `nome` = 'COM DOCUMENTOS', `tipo` = 'F'")
        ' The expected folder is the configured documents path plus the zero-padded consumer id.
        Dim pasta = IO.Path.Combine(GetConfig("sistema.caminho.documentos"), Format(id, "00000"))
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         Using closer As New DialogCloser("OK")
                             ' With no consumer loaded, the documents button only warns.
                             Clicar(tela, "btDocumentos")
                             Assert.Contains("Selecione um consumidor", closer.Message)
                             ' Localizar loads the consumer, and the second click is the one
                             ' expected to create its folder.
                             tela.Localizar(id)
                             Clicar(tela, "btDocumentos")
                         End Using
                     End Sub)
        ' Directory.Delete without the recursive flag succeeds only while the folder is empty, so
        ' it also shows the button created an empty folder.
        Assert.True(IO.Directory.Exists(pasta))
        IO.Directory.Delete(pasta)
    End Sub

    <Fact>
    Public Sub Impressoes_FichaTermoELGPD_MostramOsDocumentosDoConsumidor()
        Dim nome = Unico("FICHA")
        Dim id = Inserir("INSERT INTO `consumidor` SET `nome` = '" & nome & "', `matricula` = 77, `tipo` = 'F', `estado_civil` = 'Casado', `conjuge` = 'ANA', `municipio` = 'LAGUNA'")
        ' The unit's alternative e-mail is what the adhesion term is expected to print.
        Inserir("INSERT INTO `uc` SET `id_consumidor` = " & id & ", `email_alternativo` = 'ficha@teste.br'")
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         Digitar(tela, "txtCodigo", id)
                         ' A unit is selected in the list before printing, since the adhesion term
                         ' prints the selected unit's e-mail.
                         Ctl(Of ListView)(tela, "listUC").Items(0).Selected = True
                         Dim aguarde As String = ""
                         ' The second delegate reads the message label of the one visible
                         ' frmAguarde while the print runs. Afterwards no frmAguarde may remain
                         ' open, so the wait window is shown during printing and closed after it.
                         Dim ficha = Previa(tela, Sub() Clicar(tela, "btImprimirFichaMatricula"),
                                            Sub() aguarde = Ctl(Of Label)(Application.OpenForms.OfType(Of Apoio.UI.frmAguarde)().Single(Function(f) f.Visible), "lblMensagem").Text)
                         Assert.Equal("Aguarde! Imprimindo ficha de matrícula...", aguarde)
                         Assert.Empty(Application.OpenForms.OfType(Of Apoio.UI.frmAguarde)())
                         Assert.Equal("Ficha de Matrícula", ficha.DocumentName)
                         ' The fields on this line of the sheet are separated by four spaces, and
                         ' the id is padded to five digits.
                         Assert.Contains("Matrícula: 77    Código: " & Format(id, "00000") & "    Data do cadastro: ", ficha.Linhas)
                         Assert.Contains("Consumidor: " & nome, ficha.Linhas)
                         Assert.Contains("Estado civil: Casado    Cônjuge: ANA", ficha.Linhas)
                         ' The sheet closes with the consumer's municipality and today's date in
                         ' dd/MM/yyyy.
                         Assert.Contains("LAGUNA, " & Format(Today, "dd/MM/yyyy"), ficha.Linhas)
                         Assert.Contains("E-mail: ficha@teste.br", Previa(tela, Sub() Clicar(tela, "btImprimirTermoAdesao")).Linhas)
                         Assert.Contains("Titular dos dados: " & nome, Previa(tela, Sub() Clicar(tela, "btImprimirLGPD")).Linhas)

                         ' After btNovo no consumer is loaded, so printing the sheet must only
                         ' warn.
                         Clicar(tela, "btNovo")
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "btImprimirFichaMatricula")
                             Assert.Contains("selecione um consumidor antes de imprimir a ficha", closer.Message)
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub EditarUC_SemUCSelecionadaAvisa()
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         Using closer As New DialogCloser("OK")
                             ' The edit item is reached through the list's context menu; with no
                             ' unit selected it only warns, with this exact text.
                             Ctl(Of ListView)(tela, "listUC").ContextMenuStrip.Items("EditarToolStripMenuItem").PerformClick()
                             Assert.Equal("Selecione uma UC para editar", closer.Message)
                         End Using
                     End Sub)
    End Sub
End Class
