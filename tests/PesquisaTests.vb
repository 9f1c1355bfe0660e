''' <summary>Apoio.UI's dialogs, opened as the screens open them (the presets of modPesquisaSimples/modPesquisaUnion).</summary>
Public Class PesquisaTests

    ''' <summary>An owner screen with the callbacks the dialogs call by name.</summary>
    Public Class DonoDaPesquisa
        Inherits Form
        Public Chamadas As New List(Of String)
        Public Sub Localizar(ByVal pId As Integer)
            Chamadas.Add(CStr(pId))
        End Sub
        Public Sub LocalizarEndereco(ByVal pId As Integer, ByVal pTipo As Integer)
            Chamadas.Add(pId & "/" & pTipo)
        End Sub
    End Class

    ''' <summary>A unique text for the rows a test makes; connects first.</summary>
    Private Shared Function NovaMarca(ByVal prefixo As String) As String
        BancoDeTeste.Conectar()
        Return prefixo & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    Private Shared Function NovoDono() As DonoDaPesquisa
        Dim dono As New DonoDaPesquisa
        dono.Show()
        Return dono
    End Function

    Private Shared Function Inserir(ByVal sql As String) As Integer
        Assert.True(classMySQL.Executar(sql, False, False))
        Dim rs As New ADODB.Recordset
        Assert.True(classMySQL.Consultar("SELECT LAST_INSERT_ID()", rs, False, False))
        Return CInt(rs.Fields(0).Value)
    End Function

    ''' <summary>Types the filter in the open dialog T and clicks Pesquisar; returns its grid.</summary>
    Private Shared Function Pesquisar(Of T As Apoio.UI.frmPesquisaSimples)(ByVal filtro As String) As DataGridView
        Dim dlg = Application.OpenForms.OfType(Of T)().Single()
        UiThread.Ctl(Of TextBox)(dlg, "txtFiltro").Text = filtro
        UiThread.Ctl(Of Button)(dlg, "btPesquisar").PerformClick()
        Return UiThread.Ctl(Of DataGridView)(dlg, "dgvResultado")
    End Function

    ''' <summary>A key pressed on the control, handed on as the message loop does.</summary>
    Private Shared Sub Tecla(ByVal ctl As Control, ByVal tecla As Keys)
        Dim msg = Message.Create(ctl.Handle, &H100, New IntPtr(CInt(tecla)), IntPtr.Zero)
        If Not ctl.PreProcessMessage(msg) Then GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ctl, {msg})
    End Sub

    <Fact>
    Public Sub PesquisarCargaEquipamento_ListaAoAbrirFiltraEDevolveOIdComEnter()
        Dim marca = NovaMarca("Equip")
        Dim id1 = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('" & marca & " A', 100)")
        Dim id2 = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('" & marca & " B', 250.5)")
        UiThread.Run(Sub()
                         Dim dono = NovoDono()
                         Cadastro.UI.modPesquisaSimples.PesquisarCargaEquipamento(dono, "Localizar")
                         Dim dlg = Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)().Single()
                         Assert.Same(dono, dlg.Owner)
                         Assert.Equal("Pesquisar Cargas de Equipamento", dlg.Text)
                         Dim grade = UiThread.Ctl(Of DataGridView)(dlg, "dgvResultado")
                         Assert.True(grade.Rows.Count >= 2)
                         Assert.Equal(DataGridViewContentAlignment.MiddleRight, grade.Columns(2).DefaultCellStyle.Alignment)

                         grade = Pesquisar(Of Apoio.UI.frmPesquisaSimples)(marca & " nada")
                         Assert.Equal(0, grade.Rows.Count)
                         Tecla(grade, Keys.Enter)
                         Assert.Empty(dono.Chamadas)

                         grade = Pesquisar(Of Apoio.UI.frmPesquisaSimples)(marca)
                         Assert.Equal({id1, id2}, grade.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)))
                         grade.CurrentCell = grade.Rows(1).Cells(0)
                         Tecla(grade, Keys.Enter)
                         Assert.Equal({CStr(id2)}, dono.Chamadas)
                         Assert.True(dlg.IsDisposed)
                         dono.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub PesquisarConsumidor_ComParametro_DuploCliqueChamaODonoComDoisArgumentos()
        Dim marca = NovaMarca("Cons")
        Dim id = Inserir("INSERT INTO `consumidor` (`nome`) VALUES ('" & marca & "')")
        UiThread.Run(Sub()
                         Dim dono = NovoDono()
                         Cadastro.UI.modPesquisaSimples.PesquisarConsumidor(dono, "LocalizarEndereco", "`consumidor`", "", 1)
                         Dim grade = Pesquisar(Of Apoio.UI.frmPesquisaSimples)(marca)
                         Assert.Equal(1, grade.Rows.Count)
                         GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grade, {New DataGridViewCellEventArgs(1, 0)})
                         Assert.Equal({id & "/1"}, dono.Chamadas)
                         dono.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub PesquisarConsumidorReclamante_ListaAsLinhasDasDuasTabelas()
        Dim marca = NovaMarca("Recl")
        Dim idC = Inserir("INSERT INTO `consumidor` (`nome`) VALUES ('" & marca & " B')")
        Dim idR = Inserir("INSERT INTO `reclamante` (`nome`) VALUES ('" & marca & " A')")
        UiThread.Run(Sub()
                         Dim dono = NovoDono()
                         Cadastro.UI.modPesquisaUnion.PesquisarConsumidorReclamante(dono, "Localizar", "`consumidor`", "`reclamante`")
                         Dim grade = Pesquisar(Of Apoio.UI.frmPesquisaUnion)(marca)
                         Assert.Equal({idR & "R", idC & "C"}, grade.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value & r.Cells(12).Value))
                         Tecla(grade, Keys.Enter)
                         Assert.Equal({CStr(idR)}, dono.Chamadas)
                         dono.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub frmResultado_MostraAsLinhasDeCadaConsultaEAvisaOErro()
        BancoDeTeste.Conectar()
        Dim id = New Random().Next(1, Integer.MaxValue)
        Assert.True(classMySQL.Executar("INSERT INTO `fatwin`.`uc_faturamento` (`id`, `historico`) VALUES (" & id & ", 'linha 1\r\nlinha 2')", False, False))
        UiThread.Run(Sub()
                         Dim dono = NovoDono()
                         Using closer As New DialogCloser("OK")
                             Dim frm As New Apoio.UI.frmResultado("Informações do Faturamento", {"Histórico", "Outro"},
                                                                  {"SELECT `historico` FROM `fatwin`.`uc_faturamento` WHERE `id` = " & id, "SELECT * FROM `fatwin`.`nao_existe`"},
                                                                  800, 600, FormWindowState.Normal)
                             frm.Show(dono)
                             Assert.Contains("nao_existe", closer.Message)
                             Dim abas = UiThread.Ctl(Of TabControl)(frm, "tabConsultas")
                             Assert.Equal({"Histórico", "Outro"}, abas.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                             Dim grade = CType(abas.TabPages(0).Controls(0), DataGridView)
                             Assert.Equal("linha 1" & vbCrLf & "linha 2", grade.Rows(0).Cells(0).Value)
                             Assert.Equal(New Size(800, 600), frm.Size)
                         End Using
                         dono.Close()
                     End Sub)
    End Sub

    <Fact>
    Public Sub frmAguarde_PintaAMensagemAoSerMostrado()
        UiThread.Run(Sub()
                         Dim dono = NovoDono()
                         Dim frm As New Apoio.UI.frmAguarde("Aguarde! Imprimindo ficha de matrícula...")
                         Dim rotulo = UiThread.Ctl(Of Label)(frm, "lblMensagem")
                         Dim pintou As Boolean = False
                         AddHandler rotulo.Paint, Sub() pintou = True
                         frm.Show(dono)
                         Assert.True(pintou)
                         Assert.Equal("Aguarde! Imprimindo ficha de matrícula...", rotulo.Text)
                         frm.Close()
                         dono.Close()
                     End Sub)
    End Sub
End Class
