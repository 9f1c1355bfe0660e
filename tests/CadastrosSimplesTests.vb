Imports System.Reflection

''' <summary>
''' Drives issue 6's screens as a user would: opened from the main window's Cadastros menu,
''' toolbar clicks, typed text, keys and the search dialog's pick.
''' </summary>
Public Module Tela
    ''' <summary>Shows a main window, opens the screen from its menu and runs corpo with every MsgBox answered by botao (Nothing: none expected).</summary>
    Public Sub Abrir(Of T As Form)(ByVal corpo As Action(Of T, DialogCloser), Optional ByVal botao As String = "Yes")
        BancoDeTeste.Conectar()
        UiThread.Run(Sub()
                         Using closer As DialogCloser = If(botao Is Nothing, Nothing, New DialogCloser(botao))
                             Dim principal As New Cadastro.UI.frmPrincipal()
                             principal.Show()
                             CType(principal.MainMenuStrip.Items("mnuCadastros"), ToolStripMenuItem).DropDownItems("mnu" & GetType(T).Name).PerformClick()
                             Dim frm = Application.OpenForms.OfType(Of T)().Single()
                             Assert.Same(principal, frm.Owner)
                             Pump(100)
                             corpo(frm, closer)
                             If Not frm.IsDisposed Then frm.Close()
                             principal.Close()
                         End Using
                     End Sub)
    End Sub

    ''' <summary>A control or toolbar button of the form, by its designer name.</summary>
    Public Function Item(Of T)(ByVal frm As Form, ByVal nome As String) As T
        Return CType(frm.GetType().GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm), T)
    End Function

    Public Sub Clicar(ByVal frm As Form, ByVal nome As String)
        Item(Of Object)(frm, nome).PerformClick()
        Pump(50)
    End Sub

    ''' <summary>Raises a control's KeyDown, KeyPress or LostFocus as the keyboard would.</summary>
    Public Function Evento(ByVal ctl As Control, ByVal metodo As String, ByVal e As EventArgs) As EventArgs
        GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {e})
        Pump(50)
        Return e
    End Function

    Public Sub Tecla(ByVal ctl As Control, ByVal k As Keys)
        Evento(ctl, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>True when the control's KeyPress handler lets the character through.</summary>
    Public Function Aceita(ByVal ctl As Control, ByVal c As Char) As Boolean
        Dim e = CType(Evento(ctl, "OnKeyPress", New KeyPressEventArgs(c)), KeyPressEventArgs)
        Return Not e.Handled AndAlso e.KeyChar = c
    End Function

    ''' <summary>In the open search dialog: filters by texto and picks the first row found.</summary>
    Public Sub Escolher(ByVal texto As String)
        Dim p = Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)().Single()
        Pump(50)
        Ctl(Of TextBox)(p, "txtFiltro").Text = texto
        Ctl(Of Button)(p, "btPesquisar").PerformClick()
        Dim g = Ctl(Of DataGridView)(p, "dgvResultado")
        Assert.True(g.Rows.Count > 0, "nothing found for " & texto)
        g.CurrentCell = g.Rows(0).Cells(0)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, 0)})
        Pump(50)
    End Sub

    ''' <summary>Answers the next file dialog with that file (Mono's dialog takes the name in its editable combo).</summary>
    Public Sub ResponderArquivo(ByVal arquivo As String)
        Dim t As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Modal AndAlso x.Text = "Open")
                               If f Is Nothing Then Exit Sub
                               t.Stop()
                               Dim todos = f.Controls.Cast(Of Control)().ToList()
                               todos.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = arquivo
                               todos.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                           End Sub
        t.Start()
    End Sub

    Public Function Valor(ByVal sql As String) As Object
        Dim rs As New ADODB.Recordset
        Assert.True(Consultar(sql, rs, False, False), sql)
        Return If(rs.EOF, Nothing, rs.Fields(0).Value)
    End Function

    Public Sub Sql(ByVal comando As String)
        BancoDeTeste.Conectar()
        Assert.True(Executar(comando, False, False, 0), comando)
    End Sub

    Public Function Inserir(ByVal tabela As String, ByVal campos As String) As Integer
        Sql("INSERT INTO `" & tabela & "` SET " & campos)
        Return CInt(Valor("SELECT LAST_INSERT_ID()"))
    End Function

    ''' <summary>A text no other test row holds.</summary>
    Public Function Unico(ByVal prefixo As String) As String
        Return prefixo & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Module

Public Class CadastroBancoTests
    <Fact>
    Public Sub NovoSalvar_InsereDepoisAtualizaAMesmaLinha_EPadraoFicaSoNele()
        Dim outro = Inserir("banco", "`descricao` = 'outro padrão', `conta_padrao` = 1")
        Dim nome = Unico("Banco")
        Tela.Abrir(Of Cadastro.UI.frmCadastroBanco)(
            Sub(frm, closer)
                Clicar(frm, "btNovo")
                Item(Of TextBox)(frm, "txtCodigoFebraban").Text = "341"
                Item(Of TextBox)(frm, "txtDescricao").Text = nome
                Item(Of TextBox)(frm, "txtAgencia").Text = "0012"
                Item(Of TextBox)(frm, "txtConvenio").Text = "C'1"
                Item(Of CheckBox)(frm, "chkBancoPadrao").Checked = True
                Item(Of CheckBox)(frm, "chkParcelamento").Checked = True
                Clicar(frm, "btSalvar")
                Dim id = CInt(Item(Of TextBox)(frm, "txtCodigo").Text)
                Assert.Equal("341", Valor("SELECT `codigo_febraban` FROM `banco` WHERE `id` = " & id & " AND `conta_padrao` = 1 AND `baixa_parcelamento` = 1 AND `convenio` = 'C''1'"))
                Assert.Equal(0, CInt(Valor("SELECT `conta_padrao` FROM `banco` WHERE `id` = " & outro)))
                Item(Of TextBox)(frm, "txtAgencia").Text = "0099"
                Clicar(frm, "btSalvar")
                Assert.Equal(1L, Valor("SELECT COUNT(*) FROM `banco` WHERE `descricao` = '" & nome & "' AND `agencia` = '0099' AND `id` = " & id))
                Assert.Contains("Banco gravado com sucesso!", closer.Message)
            End Sub)
    End Sub

    <Fact>
    Public Sub EnterCarregaPeloCodigo_F3PesquisaEExcluirConfirmadoApaga()
        Dim nome = Unico("Banco")
        Dim id = Inserir("banco", "`descricao` = '" & nome & "', `codigo_febraban` = '001', `agencia` = '1', `convenio` = '2', `usa_cad_cons_uc` = 1")
        Tela.Abrir(Of Cadastro.UI.frmCadastroBanco)(
            Sub(frm, closer)
                Dim txtCodigo = Item(Of TextBox)(frm, "txtCodigo")
                txtCodigo.Text = CStr(id)
                Tecla(txtCodigo, Keys.Enter)
                Assert.Equal(nome, Item(Of TextBox)(frm, "txtDescricao").Text)
                Assert.True(Item(Of CheckBox)(frm, "chkCadastroConsumidor").Checked)
                Clicar(frm, "btNovo")
                Tecla(txtCodigo, Keys.F3)
                Escolher(nome)
                Assert.Equal(Format(id, "00000"), txtCodigo.Text)
                Clicar(frm, "btExcluir")
                Assert.Contains("excluir o banco `" & nome & "`", closer.Message)
                Assert.Null(Valor("SELECT `id` FROM `banco` WHERE `id` = " & id))
                Assert.Equal("", txtCodigo.Text)
            End Sub)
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
                Assert.DoesNotContain("Febraban", closer.Message)
                Assert.Null(Valor("SELECT `id` FROM `banco` WHERE `descricao` = '" & nome & "'"))
            End Sub)
    End Sub
End Class

Public Class CadastroCaminhoHtmlTests
    <Fact>
    Public Sub ListaAsClassificacoesDe10_EDuploCliqueGravaOCaminhoEscolhido()
        Dim id = "10." & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim pasta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), id)).FullName
        Dim arquivo = IO.Path.Combine(pasta, "info'1.html")
        IO.File.WriteAllText(arquivo, "<html/>")
        Sql("INSERT INTO `classificacao_comercial` (`id`, `descricao`) VALUES ('" & id & "', 'Informação'), ('2" & id & "', 'Outra')")
        Tela.Abrir(Of Cadastro.UI.frmCadastroCaminhoHtmlInformacao)(
            Sub(frm, closer)
                Dim lv = Item(Of ListView)(frm, "lvInfo")
                Dim linha = lv.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = id)
                Assert.Equal("Informação", linha.SubItems(1).Text)
                Assert.DoesNotContain(lv.Items.Cast(Of ListViewItem)(), Function(i) i.Text = "2" & id)
                Evento(lv, "OnDoubleClick", EventArgs.Empty)
                linha.Selected = True
                Item(Of OpenFileDialog)(frm, "OpenFileDialog1").InitialDirectory = pasta
                ResponderArquivo(arquivo)
                Evento(lv, "OnDoubleClick", EventArgs.Empty)
                Assert.Equal(arquivo, linha.SubItems(2).Text)
                Assert.Equal(arquivo, Valor("SELECT `caminho_html` FROM `classificacao_comercial` WHERE `id` = '" & id & "'"))
            End Sub, Nothing)
    End Sub
End Class
