''' <summary>
''' The city, district, neighbourhood, street, document-type and DEC/FEC and DIC/FIC limit screens,
''' opened from the main window's menu and driven through their controls on the real database.
''' </summary>
Public Class LograDocumentoLimitesTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the database connection is opened before every
    ''' test in this class.
    ''' </summary>
    Public Sub New()
        BancoDeTeste.Conectar()
    End Sub

    <Fact>
    Public Sub Cidade_SalvaLocalizaPesquisaRecusaDuplicadaEEmUsoEExclui()
        ' The apostrophe and the backslash are written and compared as typed.
        Dim u = Unico(), nome = "CIDADE D'ÁVILA \ " & u
        ' The search at Escolher(u) relies on u appearing only in this test's city name.
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroLograCidade)()
                         Dim txtId = Ctl(Of TextBox)(tela, "Txt_Id"), txtDescricao = Ctl(Of TextBox)(tela, "Txt_Descricao")
                         ' Saving before anything is typed must stop at the required description
                         ' and name the municipality description field.
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("Descrição do Município", closer.Message)
                         End Using
                         txtDescricao.Text = nome
                         Ctl(Of TextBox)(tela, "Txt_Descricao_Uf").Text = "MG"
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("salvo com sucesso", closer.Message)
                         End Using
                         ' Txt_Id holds the new key once the save succeeds; it drives the database
                         ' checks and the lookups below.
                         Dim id = txtId.Text
                         Assert.Equal(nome, Valor("SELECT `descricao` FROM `logra_municipio` WHERE `id` = " & id))
                         ' Novo empties the form, so the next save is a new city and must hit the
                         ' duplicate check.
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Novo")
                         Assert.Equal("", txtDescricao.Text)
                         ' A second city of the same name and state is refused.
                         txtDescricao.Text = nome
                         Ctl(Of TextBox)(tela, "Txt_Descricao_Uf").Text = "MG"
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("já está cadastrado", closer.Message)
                         End Using
                         ' Typing the key and pressing Enter reloads the saved city into the form.
                         txtId.Text = id
                         Tecla(txtId, Keys.Enter)
                         Assert.Equal(nome, txtDescricao.Text)
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Novo")
                         ' Pesquisar opens a result list, and Escolher picks the row matching u
                         ' from it; the list must bring back the same key.
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Pesquisar")
                         Escolher(u)
                         Assert.Equal(id, txtId.Text)
                         ' The city is no copy of itself: saved unchanged, it is saved again.
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("salvo com sucesso", closer.Message)
                         End Using
                         ' A district is inserted straight into the table, so the city becomes
                         ' referenced without using the district screen.
                         Assert.True(Executar("INSERT INTO `logra_distrito` (`descricao`, `id_municipio`) VALUES ('D', " & id & ")"))
                         txtDescricao.Text = nome & " B"
                         ' Both clicks share one closer. The rename is refused as in use (first
                         ' message) and the delete as still being used (second), so a referenced
                         ' city can be neither renamed nor deleted.
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Excluir")
                             Assert.Contains("em uso", closer.Messages(0))
                             Assert.Contains("sendo utilizado", closer.Messages(1))
                         End Using
                         ' Once its only district is gone, the city is free and the delete goes
                         ' through, which the final query confirms by finding no row.
                         Assert.True(Executar("DELETE FROM `logra_distrito` WHERE `id_municipio` = " & id))
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Excluir")
                             Assert.Contains("excluído", closer.Message)
                         End Using
                         Assert.Null(Valor("SELECT `id` FROM `logra_municipio` WHERE `id` = " & id))
                     End Sub)
    End Sub

    <Fact>
    Public Sub Distrito_AchaMunicipioSalvaLocalizaPesquisaExcluiEAbreCidade()
        ' There are two municipalities: the first is looked up and chosen, and the second is later
        ' typed in without Enter to test the save.
        Dim u = Unico(), idMunicipio = NovoMunicipio("MUN " & u), idOutro = NovoMunicipio("MUN2 " & u)
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroLograDistrito)()
                         Dim txtId = Ctl(Of TextBox)(tela, "Txt_Id"), txtMunicipio = Ctl(Of TextBox)(tela, "Txt_Id_Municipio")
                         ' Enter on an empty municipality box warns instead of looking anything
                         ' up.
                         Using closer As New DialogCloser("OK")
                             Tecla(txtMunicipio, Keys.Enter)
                             Assert.Contains("Informe o município", closer.Message)
                         End Using
                         txtMunicipio.Text = idMunicipio
                         Tecla(txtMunicipio, Keys.Enter)
                         Assert.Equal("MUN " & u, Ctl(Of TextBox)(tela, "Txt_Descricao_Municipio").Text)
                         ' The box is cleared, then the search button picks the municipality by
                         ' name; its state comes back as SP, as NovoMunicipio inserted it.
                         Ctl(Of Button)(tela, "Btn_Limpar_Municipio").PerformClick()
                         Ctl(Of Button)(tela, "Btn_Pesq_Muncipio").PerformClick()
                         Escolher("MUN " & u)
                         Assert.Equal("SP", Ctl(Of TextBox)(tela, "Txt_Descricao_Uf").Text)
                         Ctl(Of TextBox)(tela, "Txt_Descricao").Text = "DIST " & u
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("salvo com sucesso", closer.Message)
                         End Using
                         Dim id = txtId.Text
                         ' The district is found by its description, which u makes unique, to
                         ' check that it was linked to the first municipality.
                         Assert.Equal(CInt(idMunicipio), CInt(Valor("SELECT `id_municipio` FROM `logra_distrito` WHERE `descricao` = 'DIST " & u & "'")))
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Novo")
                         txtId.Text = id
                         ' Enter on the key reloads the district together with its municipality
                         ' name.
                         Tecla(txtId, Keys.Enter)
                         Assert.Equal("MUN " & u, Ctl(Of TextBox)(tela, "Txt_Descricao_Municipio").Text)
                         ' A municipality code typed without Enter is saved with its own name.
                         txtMunicipio.Text = idOutro
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("salvo com sucesso", closer.Message)
                         End Using
                         ' The stored municipality name follows the code in the box (MUN2), not
                         ' the MUN still shown, so the name is taken from the code at save time.
                         Assert.Equal("MUN2 " & u, Valor("SELECT `descricao_municipio` FROM `logra_distrito` WHERE `id` = " & id))
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Novo")
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Pesquisar")
                         Escolher("DIST " & u)
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Excluir")
                             Assert.Contains("excluído", closer.Message)
                         End Using
                         Assert.Null(Valor("SELECT `id` FROM `logra_distrito` WHERE `id` = " & id))
                         ' After the delete, the form can still open the city screen; Single also
                         ' requires that exactly one city screen is open and that the district
                         ' screen owns it.
                         Ctl(Of Button)(tela, "Btn_Chama_Cidade").PerformClick()
                         Assert.Same(tela, Application.OpenForms.OfType(Of frmCadastroLograCidade)().Single().Owner)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Bairro_MunicipioTrazPrimeiroDistritoSalvaLocalizaPesquisaEAbreCidadeEDistrito()
        Dim u = Unico(), idMunicipio = NovoMunicipio("MUN " & u)
        ' Two districts of one municipality are inserted, DIST before DIST2; choosing the
        ' municipality is expected to fill in DIST.
        Assert.True(Executar("INSERT INTO `logra_distrito` (`descricao`, `id_municipio`, `descricao_uf`) VALUES ('DIST " & u & "', " & idMunicipio & ", 'SP'), ('DIST2 " & u & "', " & idMunicipio & ", 'SP')"))
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroLograBairro)()
                         Dim txtId = Ctl(Of TextBox)(tela, "Txt_Id"), txtDistrito = Ctl(Of TextBox)(tela, "Txt_Descricao_Distrito")
                         ' F3 on the district code before any municipality is chosen warns for the
                         ' municipality.
                         Using closer As New DialogCloser("OK")
                             Tecla(Ctl(Of TextBox)(tela, "Txt_Id_Distrito"), Keys.F3)
                             Assert.Contains("Informe o município", closer.Message)
                         End Using
                         Ctl(Of Button)(tela, "Btn_Pesq_Muncipio").PerformClick()
                         Escolher("MUN " & u)
                         Assert.Equal("DIST " & u, txtDistrito.Text)
                         ' Enter in the emptied district box looks nothing up.
                         Digitar(tela, "Txt_Id_Distrito", "")
                         ' The district search button then lists districts, and DIST2 is picked
                         ' over the one filled in.
                         Ctl(Of Button)(tela, "Btn_Pesq_Distrito").PerformClick()
                         Escolher("DIST2 " & u)
                         Assert.Equal("DIST2 " & u, txtDistrito.Text)
                         Ctl(Of TextBox)(tela, "Txt_Descricao").Text = "BAIRRO " & u
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("salvo com sucesso", closer.Message)
                         End Using
                         Dim id = txtId.Text
                         ' The saved row keeps the chosen district, DIST2, not the one the
                         ' municipality filled in.
                         Assert.Equal("DIST2 " & u, Valor("SELECT `descricao_distrito` FROM `logra_bairro` WHERE `id` = " & id))
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Novo")
                         txtId.Text = id
                         Tecla(txtId, Keys.Enter)
                         Assert.Equal("BAIRRO " & u, Ctl(Of TextBox)(tela, "Txt_Descricao").Text)
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Novo")
                         Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Pesquisar")
                         Escolher("BAIRRO " & u)
                         ' Loading through the search brings back DIST2, so the stored district is
                         ' what the form shows.
                         Assert.Equal("DIST2 " & u, txtDistrito.Text)
                         ' The neighbourhood is no copy of itself: saved unchanged, it is saved again.
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             Assert.Contains("salvo com sucesso", closer.Message)
                         End Using
                         ' Each button opens its screen owned by the neighbourhood screen, and
                         ' each kind of screen is open only once.
                         Ctl(Of Button)(tela, "Btn_Chama_Cidade").PerformClick()
                         Ctl(Of Button)(tela, "Btn_Chama_Distrito").PerformClick()
                         Assert.Same(tela, Application.OpenForms.OfType(Of frmCadastroLograCidade)().Single().Owner)
                         Assert.Same(tela, Application.OpenForms.OfType(Of frmCadastroLograDistrito)().Single().Owner)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Rua_PedidaPeloBotaoDaTelaDoConsumidor_SoComOBairroAchadoGravaEVoltaComoSeuEndereco()
        ' NovoBairro builds the neighbourhood, district and municipality chain, all named with u.
        Dim u = Unico(), idBairro = NovoBairro(u)
        UiThread.Run(Sub()
                         Dim consumidor = AbrirPeloMenu(Of frmCadastroConsumidor)()
                         ' The add-street button on the consumer screen opens the street screen
                         ' with the consumer screen as its owner.
                         Clicar(consumidor, "btAddLogra")
                         Dim tela = Application.OpenForms.OfType(Of frmCadastroLograRua)().Single()
                         Assert.Same(consumidor, tela.Owner)
                         Ctl(Of TextBox)(tela, "Txt_Descricao").Text = "RUA " & u
                         Ctl(Of TextBox)(tela, "Txt_Cep").Text = "35500-000"
                         ' F3 on the neighbourhood code opens its search; choosing a neighbourhood
                         ' fills in the municipality from its chain.
                         Tecla(Ctl(Of TextBox)(tela, "Txt_Id_Bairro"), Keys.F3)
                         Escolher("BAIRRO " & u)
                         Assert.Equal("MUN " & u, Ctl(Of TextBox)(tela, "Txt_Descricao_Municipio").Text)
                         ' Another code, not looked up: the neighbourhood is asked for and nothing is written.
                         Ctl(Of TextBox)(tela, "Txt_Id_Bairro").Text = idBairro & "9"
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             ' The message lists only Bairro, so the description and CEP count as
                             ' filled and the wrong code is what blocks the save.
                             Assert.Equal("Preencha os campos obrigatórios:" & vbCrLf & "- Bairro", closer.Message)
                         End Using
                         ' With the found code back in the box, the save goes through.
                         Digitar(tela, "Txt_Id_Bairro", idBairro)
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "Tsp_Barra_Opcoes_Tsb_Salvar")
                             ' The code in the success message is the one held by the consumer
                             ' screen's address code box after the save.
                             Assert.Equal("Rua salva com sucesso! Código: " & Ctl(Of TextBox)(consumidor, "txtCodigoEndereco").Text, closer.Message)
                         End Using
                         ' The street screen closes itself once saved.
                         Assert.True(tela.IsDisposed)
                         ' Textos joins the boxes with '|'; the four consumer boxes get the new
                         ' street's key and the street, neighbourhood and municipality names.
                         Assert.Equal(Valor("SELECT `id` FROM `logra_rua` WHERE `descricao` = 'RUA " & u & "'") & "|RUA " & u & "|BAIRRO " & u & "|MUN " & u,
                                      Textos(consumidor, "txtCodigoEndereco", "txtEndereco", "txtBairro", "txtMunicipio"))
                     End Sub)
        ' This is checked after the UI work. The CEP is stored as typed, with its hyphen; the
        ' district, municipality and state names are copied from the neighbourhood's chain; and
        ' the district and municipality ids are above zero.
        Assert.Equal("35500-000|BAIRRO " & u & "|DIST " & u & "|MUN " & u & "|SP", Valor("SELECT CONCAT_WS('|', `cep`, `descricao_bairro`, `descricao_distrito`, `descricao_municipio`, `descricao_uf`) FROM `logra_rua` WHERE `descricao` = 'RUA " & u & "' AND `id_bairro` = " & idBairro & " AND `id_distrito` > 0 AND `id_municipio` > 0"))
    End Sub

    <Fact>
    Public Sub TipoDocumento_AtalhosSalvamLocalizamPesquisamEExcluem_NaoNaoDeixaTransacaoAberta()
        Dim nome = "DOC " & Unico()
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroTipoDocumento)()
                         Dim txtCodigo = Ctl(Of TextBox)(tela, "txtCodigo"), txtDescricao = Ctl(Of TextBox)(tela, "txtDescricao")
                         ' Ctrl+S on an empty form warns for the description before anything is
                         ' written.
                         Using closer As New DialogCloser("OK")
                             Tecla(tela, Keys.Control Or Keys.S)
                             Assert.Contains("Descrição", closer.Message)
                         End Using
                         txtDescricao.Text = nome
                         Using closer As New DialogCloser("OK")
                             Tecla(tela, Keys.Control Or Keys.S)
                             Assert.Contains("gravada com sucesso", closer.Message)
                         End Using
                         Dim id = txtCodigo.Text
                         Assert.Equal(nome, Valor("SELECT `descricao` FROM `tipo_documento` WHERE `id` = " & id))
                         ' Ctrl+N empties the form; the key plus Enter then reloads the saved
                         ' type.
                         Tecla(tela, Keys.Control Or Keys.N)
                         Assert.Equal("", txtDescricao.Text)
                         txtCodigo.Text = id
                         Tecla(txtCodigo, Keys.Enter)
                         Assert.Equal(nome, txtDescricao.Text)
                         Tecla(tela, Keys.Control Or Keys.N)
                         ' Ctrl+L opens the search list, and picking the name brings back the same
                         ' key.
                         Tecla(tela, Keys.Control Or Keys.L)
                         Escolher(nome)
                         Assert.Equal(id, txtCodigo.Text)
                         ' The first Ctrl+E is declined with No. Afterwards @@in_transaction,
                         ' MySQL's session flag that is 1 while a transaction is open, must read
                         ' 0.
                         Using New DialogCloser("No")
                             Tecla(tela, Keys.Control Or Keys.E)
                         End Using
                         Assert.Equal(0, CInt(Valor("SELECT @@in_transaction")))
                         ' The second Ctrl+E is confirmed with Yes, and then the row is gone.
                         Using closer As New DialogCloser("Yes")
                             Tecla(tela, Keys.Control Or Keys.E)
                             Assert.Contains("excluído com sucesso", closer.Message)
                         End Using
                         Assert.Null(Valor("SELECT `id` FROM `tipo_documento` WHERE `id` = " & id))
                         ' Escape closes and disposes the screen.
                         Tecla(tela, Keys.Escape)
                         Assert.True(tela.IsDisposed)
                     End Sub)
    End Sub

    <Fact>
    Public Sub LimitesDecFec_ConjuntoSalvaPesquisaEExclui()
        Dim u = Unico()
        ' The electrical set lives in the falcon schema and is read back by its sigla, made unique
        ' by u, to get its id.
        Assert.True(Executar("INSERT INTO `falcon`.`conjunto_eletrico` (`sigla`, `descricao`) VALUES ('" & u & "', 'CONJ " & u & "')"))
        Dim idConjunto = CInt(Valor("SELECT `id` FROM `falcon`.`conjunto_eletrico` WHERE `sigla` = '" & u & "'"))
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroLimitesDecFec)()
                         Dim txtConjunto = Ctl(Of TextBox)(tela, "txtcodconjunto"), txtNome = Ctl(Of TextBox)(tela, "txtnomeconjunto")
                         ' Saving with no set chosen warns for the set.
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "btSalvar")
                             Assert.Contains("digite o conjunto", closer.Message)
                         End Using
                         ' A code with a letter in front finds no set, so the name stays empty.
                         Digitar(tela, "txtcodconjunto", "A" & idConjunto)
                         Assert.Equal("", txtNome.Text)
                         txtConjunto.Text = idConjunto
                         Tecla(txtConjunto, Keys.Enter)
                         Assert.Equal("CONJ " & u, txtNome.Text)
                         ' Clicking this button empties the set name.
                         Ctl(Of Button)(tela, "btRemoverContato").PerformClick()
                         Assert.Equal("", txtNome.Text)
                         Ctl(Of Button)(tela, "btProcurarConjunto").PerformClick()
                         Escolher("CONJ " & u)
                         ' A set chosen from the search is written back zero-padded to five
                         ' digits; for example, id 42 becomes "00042".
                         Assert.Equal(Format(idConjunto, "00000"), txtConjunto.Text)
                         Ctl(Of ComboBox)(tela, "cmbperiodo").Text = "Mensal"
                         ' Decimals are typed with a comma; the stored row reads 1.50 and 2.25,
                         ' with two decimals and a point.
                         Ctl(Of TextBox)(tela, "txtDec").Text = "1,5"
                         Ctl(Of TextBox)(tela, "txtfec").Text = "2,25"
                         Using closer As New DialogCloser("OK")
                             Clicar(tela, "btSalvar")
                             Assert.Contains("gravado com sucesso", closer.Message)
                         End Using
                         ' CInt turns the control key text into a plain number for the queries.
                         Dim id = Ctl(Of TextBox)(tela, "txtCodigoControle").Text
                         Assert.Equal("1.50|2.25|Mensal", Valor("SELECT CONCAT_WS('|', `dec`, `fec`, `periodo`) FROM `dec_fec_limites` WHERE `id` = " & CInt(id)))
                         Clicar(tela, "btNovo")
                         ' Searching by the set name after Novo reloads the same limit record and
                         ' its set.
                         Clicar(tela, "btPesquisar")
                         Escolher("CONJ " & u)
                         Assert.Equal(id, Ctl(Of TextBox)(tela, "txtCodigoControle").Text)
                         Assert.Equal("CONJ " & u, txtNome.Text)
                         ' Yes confirms the delete, after which the row is gone.
                         Using New DialogCloser("Yes")
                             Clicar(tela, "btExcluir")
                         End Using
                         Assert.Null(Valor("SELECT `id` FROM `dec_fec_limites` WHERE `id` = " & CInt(id)))
                     End Sub)
    End Sub

    <Fact>
    Public Sub LimitesDicFic_NovoLimpaEFecharFecha()
        UiThread.Run(Sub()
                         Dim tela = AbrirPeloMenu(Of frmCadastroLimitesDicFic)()
                         Ctl(Of TextBox)(tela, "txtcodconjunto").Text = "00001"
                         Ctl(Of TextBox)(tela, "txtDic").Text = "1,00"
                         ' Novo empties both the set code and the DIC box; Fechar disposes the
                         ' screen.
                         Clicar(tela, "btNovo")
                         Assert.Equal("", Ctl(Of TextBox)(tela, "txtcodconjunto").Text)
                         Assert.Equal("", Ctl(Of TextBox)(tela, "txtDic").Text)
                         Clicar(tela, "btFechar")
                         Assert.True(tela.IsDisposed)
                     End Sub)
    End Sub

    ''' <summary>
    ''' Returns the key of a municipality in SP; the district and neighbourhood tests expect that
    ''' state.
    ''' </summary>
    Private Shared Function NovoMunicipio(ByVal nome As String) As String
        Return Inserir("INSERT INTO `logra_municipio` (`descricao`, `descricao_uf`) VALUES ('" & nome & "', 'SP')")
    End Function

    ''' <summary>A neighbourhood "BAIRRO u" of district "DIST u" of municipality "MUN u" (SP).</summary>
    Private Shared Function NovoBairro(ByVal u As String) As String
        Dim idMunicipio = NovoMunicipio("MUN " & u)
        Assert.True(Executar("INSERT INTO `logra_distrito` (`descricao`, `id_municipio`, `descricao_municipio`, `descricao_uf`) VALUES ('DIST " & u & "', " & idMunicipio & ", 'MUN " & u & "', 'SP')"))
        ' LAST_INSERT_ID() in the INSERT ... SELECT takes the district key inserted just before,
        ' which holds only while both statements run on the same MySQL session.
        Return Inserir("INSERT INTO `logra_bairro` (`descricao`, `id_municipio`, `descricao_municipio`, `id_distrito`, `descricao_distrito`, `descricao_uf`) SELECT 'BAIRRO " & u & "', " & idMunicipio & ", 'MUN " & u & "', LAST_INSERT_ID(), 'DIST " & u & "', 'SP'")
    End Function
End Class
