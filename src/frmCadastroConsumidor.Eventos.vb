Partial Public Class frmCadastroConsumidor
    Inherits System.Windows.Forms.Form

#Region "Formulário"

    Private Sub frmCadastroConsumidor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The designer leaves three blank rows in the UC list; only a consumer's UCs belong there.
        listUC.Items.Clear()
        CarregaNacionalidade()
        CarregaBancoNovo(cmbBanco, "C")

        ' Opened for one consumer (and one of its UCs), the screen shows them at once.
        If IdConsumidor > 0 Then
            Localizar(IdConsumidor)
            For Each item As ListViewItem In listUC.Items
                item.Selected = (Val(item.Text) = IdUc)
            Next
        End If
    End Sub

    Private Sub frmCadastroConsumidor_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Not Owner Is Nothing Then
            Owner.BringToFront()
        End If
        Dispose()
    End Sub

    Private Sub frmCadastroConsumidor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N
                    e.SuppressKeyPress = True
                    btNovo.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    btSalvar.PerformClick()
                Case Keys.L
                    e.SuppressKeyPress = True
                    btPesquisar.PerformClick()
            End Select
        ElseIf e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            btCancelar.PerformClick()
        End If
    End Sub

#End Region

#Region "Barra de Opções"

    Private Sub btNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btNovo.Click
        ' Clearing empties txtCodigoPrincipal too, so the next save inserts.
        LimparForm(Me)
        listUC.Items.Clear()
        txtMatricula.Text = "0"
        ' LimparForm unticks chkAssociar without a Click, so the date follows it here.
        dtpAssociacao.Enabled = False
        txtNome.Select()
    End Sub

    Private Sub btSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Dim strMensagem As String = TestarCampos(New Control() {txtNome, cmbTipo, txtCodigoEndereco})

        If strMensagem.Length > 0 Then
            MessageBox.Show(strMensagem, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf cmbTipo.SelectedIndex = 0 And Not IsCpfValido(txtCpf_cnpj.Text) Then
            MessageBox.Show("O CPF digitado não é válido!" & vbCrLf & vbCrLf & "Por favor, digite um CPF válido.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtCpf_cnpj.Select()
        ElseIf cmbTipo.SelectedIndex = 1 And Not IsCnpjValido(txtCpf_cnpj.Text) Then
            MessageBox.Show("O CNPJ digitado não é válido!" & vbCrLf & vbCrLf & "Por favor, digite um CNPJ válido.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtCpf_cnpj.Select()
        Else
            Salvar()
        End If
    End Sub

    Private Sub btCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCancelar.Click
        Me.Close()
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        PesquisarConsumidor(Me, "Localizar", "consumidor")
    End Sub

    ''' <summary>
    ''' A consumer's documents are the files in a folder of its own, named by its code, under the
    ''' folder of the setting sistema.caminho.documentos; the folder is made the first time.
    ''' </summary>
    Private Sub btDocumentos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDocumentos.Click
        If Val(txtCodigoPrincipal.Text) <= 0 Then
            MessageBox.Show("Selecione um consumidor para ver os seus documentos!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim strPasta As String = IO.Path.Combine(GetConfig("sistema.caminho.documentos", Nothing, "", ""), txtCodigo.Text)
        IO.Directory.CreateDirectory(strPasta)
        AbrirNoSistema(strPasta)
    End Sub

#End Region

#Region "Botões"

    Private Sub btLinkConsultaCPF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLinkConsultaCPF.Click
        AbrirNoSistema(GetConfig("sistema.link.consulta.cpf", Nothing, "", ""))
    End Sub

    Private Sub btRefreshNacionalidade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRefreshNacionalidade.Click
        CarregaNacionalidade()
    End Sub

    Private Sub btGerarMatricula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btGerarMatricula.Click
        ' The number after the highest one given so far; the save stores it.
        txtMatricula.Text = GetValorCampoTabela("IFNULL(MAX(`matricula`), 0) + 1", "`consumidor`", "1", 1)
    End Sub

    Private Sub btZerarMatricula_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btZerarMatricula.Click
        txtMatricula.Text = "0"
    End Sub

    Private Sub btLocalizaEndereco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLocalizaEndereco.Click
        With New Apoio.UI.frmPesquisaSimples
            .p0TituloJanelaPesquisa = "Pesquisar Endereços"
            .p1FormOrigem = Me
            .p2MetodoOrigem = "LocalizarEndereco"
            .p3Tabela = strBD_LinkCenter & ".`logra_rua`"
            .p6Colunas = p6_logra_rua_colunas
            .p7ColunasLista = p7_logra_rua_colunasLista
            .p8ColunasFiltro = p8_logra_rua_colunasFiltro
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub

    Private Sub btAddLogra_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAddLogra.Click
        ' The street screen hands the new street back through LocalizarEndereco.
        Dim frm = New frmCadastroLograRua("LocalizarEndereco", Me, 0)
        frm.Show(Me)
    End Sub

    Private Sub btLimparFormEndereco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLimparFormEndereco.Click
        LimparForm(gbxEndereco)
    End Sub

    ''' <summary>
    ''' Opens the selected UC in the UC screen, which knows this screen as Owner and FormQueChamou:
    ''' after a save there it records the change and offers the debit authorization.
    ''' </summary>
    Private Sub EditarUC(ByVal sender As Object, ByVal e As System.EventArgs) Handles btEditaUC.Click, EditarToolStripMenuItem.Click, listUC.DoubleClick
        If listUC.SelectedItems.Count = 0 Then
            MessageBox.Show("Selecione uma UC para editar", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Dim frm As New frmCadastroUC(Val(protocolo), 0, codigoClassificacaoComercial, emailCadastro)
        frm.FormQueChamou = Me
        frm.Show(Me)
        frm.LocalizarUC(listUC.SelectedItems(0).Text, "")
    End Sub

#End Region

#Region "Eventos dos Controles"

    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        ' A person has a CPF and an RG, a company a CNPJ and a state registration (IE).
        Dim blnJuridica As Boolean = (cmbTipo.SelectedIndex = 1)
        txtCpf_cnpj.Enabled = (cmbTipo.SelectedIndex >= 0)
        txtCpf_cnpj.Mask = IIf(blnJuridica, "00,000,000/0000-00", "000,000,000-00")
        lblTipo.Text = IIf(blnJuridica, "CNPJ:", "CPF:")
        lblRegistroGeral.Visible = Not blnJuridica
        txtRg.Visible = Not blnJuridica
        lblInscricaoEstadual.Visible = blnJuridica
        txtIE.Visible = blnJuridica
        txtIE.Enabled = blnJuridica
    End Sub

    Private Sub cmbEstadoCivil_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEstadoCivil.SelectedIndexChanged
        GroupBoxConjuge.Visible = (cmbEstadoCivil.Text = "Casado")
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If Val(txtCodigo.Text) > 0 Then Localizar(Val(txtCodigo.Text))
        ElseIf e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            btPesquisar.PerformClick()
        End If
    End Sub

    Private Sub txtCodigoEndereco_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigoEndereco.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            LocalizarEndereco(Val(txtCodigoEndereco.Text))
        ElseIf e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            btLocalizaEndereco.PerformClick()
        End If
    End Sub

    Private Sub txtCodigoEndereco_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoEndereco.LostFocus
        ' Leaving the code looks it up too, unless it is the street already shown.
        If txtCodigoEndereco.Text <> txtCodPrincipalEnd.Text Then LocalizarEndereco(Val(txtCodigoEndereco.Text))
    End Sub

    Private Sub txtCpf_cnpj_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCpf_cnpj.KeyDown
        ' F3 opens the lookup page of the button beside the box, as F3 opens the search elsewhere.
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            btLinkConsultaCPF.PerformClick()
        End If
    End Sub

    Private Sub Numeros_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCodigo.KeyPress, txtCodigoEndereco.KeyPress, txtNumero.KeyPress, txtTelefone.KeyPress, txtCelular.KeyPress, txtFax.KeyPress
        SomenteInteger(e.KeyChar, sender, False)
    End Sub

    Private Sub Fones_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefone.LostFocus, txtCelular.LostFocus, txtFax.LostFocus
        sender.Text = FormatTelefone(sender.Text, "48")
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus, txtMatricula.GotFocus, txtNome.GotFocus, txtCpf_cnpj.GotFocus,
        txtRg.GotFocus, txtIE.GotFocus, txtUf_nascimento.GotFocus, txtProfissao.GotFocus, txtObservacao.GotFocus, txtCodigoEndereco.GotFocus,
        txtEmail.GotFocus, txtTelefone.GotFocus, txtCelular.GotFocus, txtFax.GotFocus, txtNomeMae.GotFocus, txtNomePai.GotFocus
        sender.SelectAll()
    End Sub

#End Region

#Region "Localizar e Salvar"

    ''' <summary>
    ''' The fields stored as their text, each with its column of `consumidor`.
    ''' </summary>
    Private Function CamposTexto() As Dictionary(Of String, Control)
        Return New Dictionary(Of String, Control) From {
            {"nome", txtNome}, {"cpf_cnpj", txtCpf_cnpj}, {"rg", txtRg}, {"ie", txtIE}, {"emissor_rg", txtEmissorRG},
            {"uf_nascimento", txtUf_nascimento}, {"estado_civil", cmbEstadoCivil}, {"conjuge", txtConjuge}, {"sexo", cmbSexo},
            {"profissao", txtProfissao}, {"observacao", txtObservacao}, {"id_endereco", txtCodigoEndereco},
            {"endereco", txtEndereco}, {"numero", txtNumero}, {"complemento", txtComplemento}, {"cep", txtCep},
            {"bairro", txtBairro}, {"distrito", txtDistrito}, {"municipio", txtMunicipio}, {"uf", txtUf},
            {"email", txtEmail}, {"telefone", txtTelefone}, {"celular", txtCelular}, {"fax", txtFax},
            {"nome_mae", txtNomeMae}, {"nome_pai", txtNomePai}, {"agencia", txtAgencia}, {"conta_corrente", txtContaCorrente}}
    End Function

    ''' <summary>
    ''' Loads the consumer of that code and lists its UCs. The search dialog calls it back by name.
    ''' </summary>
    Public Sub Localizar(ByVal pIdConsumidor As Integer)
        Dim rs As New ADODB.Recordset

        ' Cleared first, so an unknown code leaves an empty form and key, and the next save inserts.
        LimparForm(Me)
        listUC.Items.Clear()
        dtpAssociacao.Enabled = False
        If Not ConsultarComando("SELECT * FROM `consumidor` WHERE `id` = ?", rs, pIdConsumidor) OrElse rs.RecordCount = 0 Then Return

        With rs
            txtCodigoPrincipal.Text = pIdConsumidor
            txtCodigo.Text = Format(pIdConsumidor, "00000")
            txtMatricula.Text = Val(.Fields("matricula").Value.ToString)
            ' The type first: it sets the mask the CPF/CNPJ is shown in.
            cmbTipo.SelectedIndex = IIf(.Fields("tipo").Value.ToString = "J", 1, 0)
            For Each campo In CamposTexto()
                campo.Value.Text = .Fields(campo.Key).Value.ToString
            Next
            txtCodPrincipalEnd.Text = txtCodigoEndereco.Text
            If Not IsDBNull(.Fields("data_cadastro").Value) Then dtpCadastro.Value = .Fields("data_cadastro").Value
            If Not IsDBNull(.Fields("data_nascimento").Value) Then dtpDataNascimento.Value = .Fields("data_nascimento").Value
            If Not IsDBNull(.Fields("data_associacao").Value) Then dtpAssociacao.Value = .Fields("data_associacao").Value
            chkAssociar.Checked = (Val(.Fields("associado").Value.ToString) = 1)
            dtpAssociacao.Enabled = chkAssociar.Checked
            cmbNacionalidade.SelectedIndex = cmbNacionalidade.FindString(Format(Val(.Fields("id_nacionalidade").Value.ToString), "00000") & " - ")
            cmbBanco.SelectedIndex = cmbBanco.FindString(Format(Val(.Fields("id_banco").Value.ToString), "00000") & " - ")
            emailCadastro = txtEmail.Text
            .Close()
        End With

        If ConsultarComando("SELECT `id`, `descricao_classe`, `endereco`, `bairro`, `numero`, `zlc` FROM `uc` WHERE `id_consumidor` = ? ORDER BY `id`", rs, pIdConsumidor) Then
            While Not rs.EOF
                Dim item As New ListViewItem(rs.Fields(0).Value.ToString)
                For i As Integer = 1 To 5
                    item.SubItems.Add(rs.Fields(i).Value.ToString)
                Next
                listUC.Items.Add(item)
                rs.MoveNext()
            End While
            rs.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the address from the street of that code. The street search and the street screen
    ''' call it back by name, with their parameter, which has no use here (one address).
    ''' </summary>
    Public Sub LocalizarEndereco(ByVal Id_Endereco As Integer, Optional ByVal Parametro As Object = Nothing)
        Dim rs As New ADODB.Recordset
        ' An unknown code empties the address, code included, so the save asks for it.
        Dim blnAchou As Boolean = ConsultarComando("SELECT * FROM " & strBD_LinkCenter & ".`logra_rua` WHERE `id` = ?", rs, Id_Endereco) AndAlso rs.RecordCount > 0
        Dim colunas As New Dictionary(Of String, Control) From {
            {"descricao", txtEndereco}, {"cep", txtCep}, {"descricao_bairro", txtBairro},
            {"descricao_distrito", txtDistrito}, {"descricao_municipio", txtMunicipio}, {"descricao_uf", txtUf}}

        txtCodigoEndereco.Text = If(blnAchou, CStr(Id_Endereco), "")
        txtCodPrincipalEnd.Text = txtCodigoEndereco.Text
        For Each campo In colunas
            campo.Value.Text = If(blnAchou, rs.Fields(campo.Key).Value.ToString, "")
        Next
    End Sub

    ''' <summary>
    ''' Inserts the consumer when txtCodigoPrincipal is empty, otherwise updates that row; the new
    ''' id goes into txtCodigoPrincipal, so the next save updates the same row.
    ''' </summary>
    Private Sub Salvar()
        Dim blnNovo As Boolean = Val(txtCodigoPrincipal.Text) = 0
        Dim valores As New Dictionary(Of String, Object)
        Dim cmd As New ADODB.Command
        Dim strCampos As String = ""

        For Each campo In CamposTexto()
            valores(campo.Key) = campo.Value.Text
        Next
        valores("tipo") = IIf(cmbTipo.SelectedIndex = 1, "J", "F")
        valores("matricula") = Val(txtMatricula.Text)
        valores("data_cadastro") = dtpCadastro.Value.Date
        valores("data_nascimento") = dtpDataNascimento.Value.Date
        valores("associado") = IIf(chkAssociar.Checked, 1, 0)
        valores("data_associacao") = IIf(chkAssociar.Checked, dtpAssociacao.Value.Date, DBNull.Value)
        ' The combos' items are "00000 - descrição": the id is the first five characters.
        valores("id_nacionalidade") = IIf(cmbNacionalidade.SelectedIndex >= 0, Val(Strings.Left(cmbNacionalidade.Text, 5)), DBNull.Value)
        valores("id_banco") = IIf(cmbBanco.SelectedIndex >= 0, Val(Strings.Left(cmbBanco.Text, 5)), DBNull.Value)
        valores("id_usuario") = usuario.id

        cmd.ActiveConnection = dbConnection
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each valor In valores
            strCampos &= "`" & valor.Key & "` = ?, "
            cmd.Parameters.Append(cmd.CreateParameter(valor.Key, ADODB.DataTypeEnum.adLongVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Convert.ToString(valor.Value).Length, 1), valor.Value))
        Next
        cmd.CommandText = IIf(blnNovo, "INSERT INTO `consumidor` SET ", "UPDATE `consumidor` SET ") & strCampos & "`data_hora_usuario` = CURRENT_TIMESTAMP()" & IIf(blnNovo, "", " WHERE `id` = ?")
        If Not blnNovo Then cmd.Parameters.Append(cmd.CreateParameter("id", ADODB.DataTypeEnum.adLongVarWChar, ADODB.ParameterDirectionEnum.adParamInput, -1, Val(txtCodigoPrincipal.Text)))

        Try
            cmd.Execute()
            If blnNovo Then
                txtCodigoPrincipal.Text = GetLastInsertID("`consumidor`")
                txtCodigo.Text = Format(Val(txtCodigoPrincipal.Text), "00000")
            End If
            emailCadastro = txtEmail.Text
            MessageBox.Show("Consumidor gravado com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Items are "00000 - descrição", as in the bank combo; a reload keeps the chosen one.
    ''' </summary>
    Private Sub CarregaNacionalidade()
        Dim strSelecionada As String = cmbNacionalidade.Text

        CarregarCombo(cmbNacionalidade, "00000", "SELECT `id`, `descricao` FROM `nacionalidade` ORDER BY `descricao`")
        cmbNacionalidade.SelectedIndex = cmbNacionalidade.FindStringExact(strSelecionada)
    End Sub

    ''' <summary>Opens a page or a folder with the program the system has for it.</summary>
    Private Sub AbrirNoSistema(ByVal strCaminho As String)
        Try
            Process.Start(strCaminho)
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
