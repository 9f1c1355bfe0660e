''' <summary>The helpers of Modulos.classPrincipal and modPrincipal, on the real database.</summary>
Public Class ClassPrincipalTests

    Public Sub New()
        BancoDeTeste.Conectar()
    End Sub

    ''' <summary>Types each character as the window system does: a WM_CHAR message to the control.</summary>
    Private Shared Sub Teclar(ByVal ctl As Control, ByVal texto As String)
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each c In texto
            wndProc.Invoke(ctl, {Message.Create(ctl.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    Private Shared Function Unico() As String
        Return "t" & Guid.NewGuid().ToString("N").Substring(0, 12)
    End Function

    <Fact>
    Public Sub SetStringMySqlESetDoubleMySql_GravamOTextoEONumeroComoDigitados()
        Dim chave = Unico(), texto = "D'Ávila \ 'x'\'"
        Assert.True(Executar("INSERT INTO `config` (`chave`, `valor`) VALUES ('" & chave & "', '" & SetStringMySql(texto, True) & "')"))
        Assert.Equal(texto, GetConfig(chave, Nothing, "", ""))
        Assert.Equal("sem", GetConfig(Unico(), Nothing, "sem", ""))
        Assert.Equal("1234.50", SetDoubleMySql("1.234,50"))
        Assert.Equal("0.5", SetDoubleMySql(CDbl("0,5")))
        Assert.Equal("0", SetDoubleMySql(""))
    End Sub

    <Fact>
    Public Sub GetLastInsertID_DaOIdDaTabelaEmCadaGrafia_MesmoDepoisDeOutraInsercao()
        Dim d = Unico()
        Assert.True(Executar("START TRANSACTION"))
        Executar("INSERT INTO `banco` (`descricao`) VALUES ('" & d & "')")
        Dim id = CLng(GetValorCampoTabela("`id`", "`banco`", "`descricao` = '" & d & "'", 0, False, ""))
        Executar("INSERT INTO `atendimento_comercial` (`observacao`) VALUES ('" & d & "')")
        For Each tabela In {"banco", "`banco`", strBD_LinkCenter & ".`banco`", "`" & strBD_LinkCenter & "`.`banco`"}
            Assert.Equal(id, GetLastInsertID(tabela))
        Next
        Assert.True(Executar("COMMIT"))
    End Sub

    <Fact>
    Public Sub VerificaRegistroTabelaEGetValorCampoTabela_AchamOuDevolvemOPadrao()
        Dim chave = Unico()
        Executar("INSERT INTO `config` (`chave`, `valor`) VALUES ('" & chave & "', 'v')")
        Assert.True(VerificaRegistroTabela("`chave`", strBD_LinkCenter & ".`config`", "`chave` = '" & chave & "'"))
        Assert.False(VerificaRegistroTabela("`chave`", "`config`", "`chave` = '" & Unico() & "'"))
        Assert.False(VerificaRegistroTabela("`x`", "`tabela_que_nao_existe`", "1"))
        Assert.Equal("v", GetValorCampoTabela("`valor`", "`config`", "`chave` = '" & chave & "' LIMIT 0, 1", "", False, ""))
        Assert.Equal(0, GetValorCampoTabela("`valor`", "`config`", "`chave` = '" & Unico() & "'", 0, False, ""))
        Assert.Equal(0, GetValorCampoTabela("NULL", "`config`", "`chave` = '" & chave & "'", 0, False, ""))
    End Sub

    <Fact>
    Public Sub IsCpfValidoEIsCnpjValido_ConferemOsDigitos()
        Assert.True(IsCpfValido("529.982.247-25"))
        Assert.False(IsCpfValido("529.982.247-24"))
        Assert.False(IsCpfValido("111.111.111-11"))
        Assert.True(IsCnpjValido("11.222.333/0001-81"))
        Assert.False(IsCnpjValido("11.222.333/0001-80"))
        Assert.False(IsCnpjValido("529.982.247-25"))
    End Sub

    <Fact>
    Public Sub CombosDeClasseEBanco_TrazemOsItensQueAsTelasLeemPeloPrefixo()
        Dim d = Unico(), idClasse = New Random().Next(1000, 9999)
        Executar("INSERT INTO `classe_tarifaria` (`descricao`, `grupo`) VALUES ('" & d & "', 'B')")
        Dim idTarifa = GetLastInsertID("classe_tarifaria")
        Executar("REPLACE INTO `classe` (`id`, `descricao`, `id_classe_tarifaria`) VALUES (" & idClasse & ", '" & d & "', " & idTarifa & ")")
        Executar("INSERT INTO `banco` (`descricao`, `tipo`, `conta_padrao`, `usa_cad_cons_uc`) VALUES ('" & d & "', 'Z', 1, 1), ('" & d & "x', 'Z', 0, 0)")
        Dim idBanco = GetLastInsertID("banco") - 1
        Dim cmb As New ComboBox
        CarregaComboClasseTarifaria(cmb, "B")
        Assert.Contains(Format(idTarifa, "00000") & " - " & d, cmb.Items.Cast(Of String))
        Assert.Equal(Format(idTarifa, "00000"), GetIdClasseTarifaria(idClasse))
        CarregaComboClasse(cmb, True)
        Assert.Contains(Format(idClasse, "0000") & " - " & d, cmb.Items.Cast(Of String))
        CarregaBancoNovo(cmb, "Z")
        Assert.Contains(Format(idBanco, "00000") & " - " & d, cmb.Items.Cast(Of String))
        Assert.DoesNotContain(Format(idBanco + 1, "00000") & " - " & d & "x", cmb.Items.Cast(Of String))
        CarregaBanco(cmb, "Z")
        Assert.Contains(Format(idBanco + 1, "00000") & " - " & d & "x", cmb.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub AbrirOSEConcluirOS_GravamAOrdemNoProtocolo()
        Dim protocolo As Double = CDbl(DateTime.Now.Ticks Mod 1000000000000L)
        Dim id1 = AbrirOS(protocolo, "7", "30.04", "FULANO", "ALTERAÇÃO CADASTRAL", "", "", 0, "", 0, "", 0, 0, 3, "POSTO", "")
        Dim id2 = AbrirOS(protocolo, "7", "30.04", "FULANO", "ALTERAÇÃO CADASTRAL", "12", "", 0, "", 0, "", 0, 0, 3, "POSTO", "")
        Assert.True(id1 > 0 AndAlso id2 > id1)
        ConcluirOS(protocolo, "Concluída", "Aprovada", id2)
        Dim rs As New ADODB.Recordset
        Assert.True(Consultar("SELECT * FROM `atendimento_comercial` WHERE `protocolo` = " & protocolo & " ORDER BY `id`", rs))
        Assert.Equal({"1 Aberta  ", "2 Concluída Aprovada 12"}, {rs, rs}.Select(Function(r, i)
                                                                                     If i = 1 Then r.MoveNext()
                                                                                     Return r!sub_protocolo.Value & " " & r!situacao.Value & " " & r!parecer.Value.ToString & " " & r!id_uc.Value.ToString
                                                                                 End Function).ToArray())
        Assert.Equal("30.04", rs!codigo_classificacao_comercial.Value)
    End Sub

    <Fact>
    Public Sub LimparFormTestarCamposESomenteInteger_NumFormulario()
        UiThread.Run(Sub()
                         Dim frm As New Form, grupo As New GroupBox, abas As New TabControl, aba As New TabPage
                         Dim txtCodigo As New TextBox With {.Name = "txtCodigo", .AccessibleDescription = "Código", .Text = "12"}
                         Dim txtOculto As New TextBox With {.Text = "9", .Visible = False, .ReadOnly = True}
                         Dim chk As New CheckBox With {.Checked = True}
                         Dim cmb As New ComboBox With {.Name = "cmbTipo", .DropDownStyle = ComboBoxStyle.DropDownList}
                         cmb.Items.AddRange({"A", "B"})
                         cmb.SelectedIndex = 1
                         grupo.Controls.AddRange({txtCodigo, chk})
                         aba.Controls.Add(cmb)
                         abas.TabPages.Add(aba)
                         frm.Controls.AddRange({grupo, abas, txtOculto})
                         frm.Show()
                         Assert.Equal("", TestarCampos(txtCodigo, cmb))
                         LimparForm(frm)
                         Assert.Equal({"", "", "False", "-1", "2"}, {txtCodigo.Text, txtOculto.Text, chk.Checked.ToString, cmb.SelectedIndex.ToString, cmb.Items.Count.ToString})
                         Assert.Equal("Preencha os campos obrigatórios:" & vbCrLf & "- Código" & vbCrLf & "- cmbTipo", TestarCampos(New Control() {txtCodigo, cmb}))
                         AddHandler txtCodigo.KeyPress, Sub(s, e) SomenteInteger(e.KeyChar, s, False)
                         Teclar(txtCodigo, "4a-2")
                         Assert.Equal("42", txtCodigo.Text)
                         frm.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub ModPrincipal_InsereAlteraERelêPelosNomesDosControles()
        UiThread.Run(Sub()
                         Const tabela As String = "`fx_dan_ele_eq_familia`"
                         Dim frm As New Form, grupo As New GroupBox
                         Dim txtId As New TextBox With {.Name = "txtId", .Text = "0"}
                         Dim txtDescricao As New TextBox With {.Name = "txtDescricao"}
                         Dim chkAtivo As New CheckBox With {.Name = "chkAtivo", .Checked = True}
                         grupo.Controls.AddRange({txtId, txtDescricao, chkAtivo})
                         frm.Controls.Add(grupo)
                         Assert.Equal({txtDescricao}, modPrincipal.GetCamposObrigatoriosCadastro(frm, tabela))
                         Dim erro As String = ""
                         txtDescricao.Text = "D'" & Unico()
                         Assert.True(Executar(modPrincipal.PreparaQuerySalvarDadosCadastro(frm, tabela, False, erro)))
                         Assert.Equal("", erro)
                         txtId.Text = GetLastInsertID(tabela)
                         txtDescricao.Text &= " novo"
                         chkAtivo.Checked = False
                         Assert.True(Executar(modPrincipal.PreparaQuerySalvarDadosCadastro(frm, tabela, True, erro)))
                         Dim esperado = txtDescricao.Text
                         LimparForm(frm)
                         Dim rs As New ADODB.Recordset
                         Assert.True(Consultar("SELECT * FROM " & tabela & " WHERE `id` = " & GetLastInsertID(tabela), rs))
                         chkAtivo.Checked = True
                         modPrincipal.PreencheCamposCadastro(frm, rs)
                         Assert.Equal({GetLastInsertID(tabela).ToString, esperado, "False"}, {txtId.Text, txtDescricao.Text, chkAtivo.Checked.ToString})
                         Executar("CREATE TABLE IF NOT EXISTS `teste_usa_familia` (`id_fx_dan_ele_eq_familia` INT)")
                         Executar("INSERT INTO `teste_usa_familia` VALUES (" & txtId.Text & ")")
                         Assert.Equal("teste_usa_familia", VerificaResgistroChaveEstrangeira(txtId.Text, tabela))
                         Assert.Equal("", VerificaResgistroChaveEstrangeira("0", tabela))
                         Assert.Equal("", modPrincipal.PreparaQuerySalvarDadosCadastro(frm, "`tabela_que_nao_existe`", False, erro))
                         Assert.NotEqual("", erro)
                     End Sub)
    End Sub
End Class
