' Handles the toolbar, keyboard and button events of a consumer-unit registration form. The save
' handler runs its checks in a fixed order: required fields, CPF or CNPJ, billing grouping, the
' e-mail grouping rule, the post-office rule and numeric house numbers. The first check that fails
' shows a message and returns, so Salvar runs only when every check passes. The search buttons
' give frmPesquisaSimples this form and a method name such as LocalizarUC, LocalizarEndereco or
' LocalizarCnae, and the Enter-key handlers call those same methods directly with a typed id. When
' Chk_Endereco_Entrega is checked, the delivery-address fields are disabled and mirror the unit
' address; unchecking it empties them.
Imports Apoio.UI
Imports Relatorio.UI
Imports Modulos
Imports Modulos.classPrincipal

Partial Public Class frmCadastroUC
    Inherits Form

#Region " Barra de Opções "
    ''' <summary>
    ''' Every failed check shows a message and returns early, so each later check can assume the
    ''' earlier ones passed.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        Dim strMensagem As String = String.Empty
        Dim Campos() As Control = Nothing

        ' The required controls depend on the first letter of Txt_Situacao and the first two
        ' characters of Cmb_Classe. For example, situation "A…" with class "10…" gives five
        ' controls, including Txt_Id_Medidor. Situation "D…" or "I…", or any class starting with
        ' "64", gives four controls, leaving out the meter.
        If Strings.Left(Txt_Situacao.Text, 1) = "D" Or Strings.Left(Txt_Situacao.Text, 1) = "I" Then
            Campos = New Control() {Txt_Id_Consumidor, Txt_Id_Endereco, Cmb_Classe, Cmb_Conjunto}
        Else
            If Strings.Left(Cmb_Classe.Text, 2) <> "64" Then
                Campos = New Control() {Txt_Id_Consumidor, Txt_Id_Endereco, Txt_Id_Medidor, Cmb_Classe, Cmb_Conjunto}
            Else
                Campos = New Control() {Txt_Id_Consumidor, Txt_Id_Endereco, Cmb_Classe, Cmb_Conjunto}
            End If
        End If

        ' A non-empty result from TestarCampos is treated as the error text and stops the save.
        strMensagem = TestarCampos(Campos)

        If strMensagem.Length > 0 Then
            MessageBox.Show(strMensagem, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        Else
            ' These are exact text comparisons, so any other Txt_Tipo value, including an empty
            ' one, skips CPF/CNPJ validation entirely.
            If Txt_Tipo.Text = "Pessoa Física" Then
                If Not IsCpfValido(Txt_Cpf_Cnpj.Text) Then
                    MessageBox.Show("O CPF digitado não é válido!" & vbCrLf & vbCrLf & "Por favor, digite um CPF válido.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Txt_Cpf_Cnpj.Select()
                    Return
                End If
            ElseIf Txt_Tipo.Text = "Pessoa Jurídica" Then
                If Not IsCnpjValido(Txt_Cpf_Cnpj.Text) Then
                    MessageBox.Show("O CNPJ digitado não é válido!" & vbCrLf & vbCrLf & "Por favor, digite um CNPJ válido.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Txt_Cpf_Cnpj.Select()
                    Return
                End If
            End If

            ' A grouping method is required only when no grouping unit is given. A non-numeric or
            ' empty Txt_Id_Uc_Agrupamento counts as 0, so "" with nothing selected is rejected,
            ' while "123" passes even with no selection.
            If IIf(IsNumeric(Txt_Id_Uc_Agrupamento.Text), Txt_Id_Uc_Agrupamento.Text, 0) = 0 And Cmb_Agrupamento.SelectedIndex = -1 Then
                MessageBox.Show("Por favor, selecione a forma de agrupamento da fatura!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Cmb_Agrupamento.Select()
                Return
            End If

            ' The first five characters of the selected item are converted to an integer and
            ' compared with the configured e-mail grouping id; for example, an item starting
            ' "00007" gives 7. The SelectedIndex test is joined by AndAlso, so SelectedItem is
            ' never read when nothing is selected. When the ids match, EmailCadastro or the
            ' trimmed alternative e-mail must be non-empty.
            If Cmb_Agrupamento.SelectedIndex >= 0 AndAlso CInt(Strings.Left(Cmb_Agrupamento.SelectedItem.ToString, 5)) = GetConfig("id.agrupamento.email", Nothing, "", "") And EmailCadastro = "" And Txt_EmailAlternativo.Text.Trim = "" Then
                MessageBox.Show("É necessário que o consumidor tenha um e-mail cadastrado para o Agrupamento E-mail.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' The unit number is always checked; the delivery number only when the delivery
            ' address is not the unit's own.
            If Chk_Endereco_Entrega.Checked Then
                ' The match is case-insensitive and looks for "correio" anywhere in the combo
                ' text.
                If Cmb_Agrupamento.Text.ToLower.Contains("correio") Then
                    MessageBox.Show("O agrupamento CORREIO não pode ser selecionado quando o endereço de entrega de faturas é igual ao endereço da unidade consumidora!" & vbCrLf & vbCrLf & "Por favor, selecione outra forma de agrupamento.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Cmb_Agrupamento.Select()
                    Return
                End If
            End If
            ' An empty house number is allowed; only a non-empty one must pass IsNumeric.
            If Txt_Numero.Text <> "" Then
                If Not IsNumeric(Txt_Numero.Text) Then
                    MessageBox.Show("O campo 'Número' do endereço deve ser numérico!" & vbCrLf & vbCrLf & "Outros caracteres devem ser digitados no campo 'Complemento'.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Txt_Numero.Select()
                    Txt_Numero.SelectAll()
                    Return
                End If
            End If
            ' When the box is checked, this field is disabled and was copied from Txt_Numero by
            ' Chk_Endereco_Entrega_CheckedChanged.
            If Not Chk_Endereco_Entrega.Checked AndAlso Txt_Numero_Entrega.Text <> "" Then
                If Not IsNumeric(Txt_Numero_Entrega.Text) Then
                    MessageBox.Show("O campo 'Número' do endereço de entrega deve ser numérico!" & vbCrLf & vbCrLf & "Outros caracteres devem ser digitados no campo 'Complemento'.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Txt_Numero_Entrega.Select()
                    Txt_Numero_Entrega.SelectAll()
                    Return
                End If
            End If
        End If

        ' Reached only after every check above has passed.
        Salvar()
    End Sub

    ''' <summary>
    ''' The search form is shown modeless and owned by this form, so this handler returns at once
    ''' and no result comes back through it. The search runs over the uc table of the
    ''' strBD_LinkCenter database, using the shared uc column sets.
    ''' </summary>
    Private Sub Tsp_Barra_Opcoes_Tsb_Pesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Pesquisar.Click
        Dim f As New frmPesquisaSimples
        With f
            .p1FormOrigem = Me
            .p2MetodoOrigem = "LocalizarUC"
            .p3Tabela = strBD_LinkCenter & ".`uc`"
            .p4CriterioOpcional = ""
            .p5OrdemListagem = ""
            .p6Colunas = p6_uc_colunas
            .p7ColunasLista = p7_uc_colunasLista
            .p8ColunasFiltro = p8_uc_colunasFiltro
            .p9RetornarResultado = True

            .Show(Me)
        End With
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Imprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Imprimir.Click
        ' A non-numeric id counts as 0, so printing happens only for a positive numeric id, and
        ' only then does CInt convert the text.
        If IIf(IsNumeric(Txt_Principal_Id.Text), Txt_Principal_Id.Text, 0) <= 0 Then
            MessageBox.Show("Selecione uma UC para imprimir o Contrato de Ligação!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            modImpressao.ImprimirContratoNovaLigacao(Me, False, CInt(Txt_Principal_Id.Text), "uc", "consumidor")
        End If
    End Sub
#End Region

#Region " Eventos dos Controles "
    ''' <summary>
    ''' Lookup runs only when Enter is pressed and the typed id is a positive number; any other key
    ''' or value does nothing here.
    ''' </summary>
    Private Sub Txt_Id_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id.KeyDown
        If (IIf(IsNumeric(Txt_Id.Text), Txt_Id.Text, 0) > 0 And e.KeyCode = Keys.Enter) Then
            LocalizarUC(Txt_Id.Text, "")
        End If
    End Sub

    ''' <summary>
    ''' Each id box pairs this SomenteInteger KeyPress filter with a KeyDown handler that looks up
    ''' the id.
    ''' </summary>
    Private Sub Txt_Id_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id.KeyPress
        SomenteInteger(e.KeyChar, Txt_Id, False)
    End Sub

    Private Sub Txt_Id_Endereco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Endereco.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress stops Enter from also raising KeyPress and from reaching the text
            ' box. The key is suppressed even when the id is not positive and no lookup follows.
            e.SuppressKeyPress = True
            If IIf(IsNumeric(Txt_Id_Endereco.Text), Txt_Id_Endereco.Text, 0) > 0 Then
                LocalizarEndereco(Txt_Id_Endereco.Text, TipoEndereco.Principal)
            End If
        End If

        ' F3 goes through PerformClick, so the keyboard and the button open the same search with
        ' the same parameters.
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Btn_Localiza_Endereco.PerformClick()
        End If
    End Sub
    Private Sub Txt_Id_Endereco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id_Endereco.KeyPress
        SomenteInteger(e.KeyChar, Txt_Id_Endereco, False)
    End Sub

    Private Sub Txt_Id_Endereco_Entrega_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Endereco_Entrega.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If IIf(IsNumeric(Txt_Id_Endereco_Entrega.Text), Txt_Id_Endereco_Entrega.Text, 0) > 0 Then
                LocalizarEndereco(Txt_Id_Endereco_Entrega.Text, TipoEndereco.Entrega)
            End If
        End If

        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Btn_Localiza_Endereco_Entrega.PerformClick()
        End If
    End Sub
    Private Sub Txt_Id_Endereco_Entrega_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id_Endereco_Entrega.KeyPress
        SomenteInteger(e.KeyChar, Txt_Id_Endereco_Entrega, False)
    End Sub

    ''' <summary>
    ''' A checked box means delivery goes to the unit's own address; every delivery control is
    ''' disabled while it stays checked.
    ''' </summary>
    Private Sub Chk_Endereco_Entrega_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chk_Endereco_Entrega.CheckedChanged
        With Chk_Endereco_Entrega
            Txt_Id_Endereco_Entrega.Enabled = Not .Checked
            Btn_Localiza_Endereco_Entrega.Enabled = Not .Checked
            Btn_Limpar_Campos_Endereco_Entrega.Enabled = Not .Checked
            Txt_Endereco_Entrega.Enabled = Not .Checked
            Txt_Bairro_Entrega.Enabled = Not .Checked
            Txt_Cidade_Entrega.Enabled = Not .Checked
            Txt_Distrito_Entrega.Enabled = Not .Checked
            Txt_Uf_Entrega.Enabled = Not .Checked
            Txt_Numero_Entrega.Enabled = Not .Checked
            Txt_Cep_Entrega.Enabled = Not .Checked
            Txt_Complemento_Entrega.Enabled = Not .Checked
            Txt_Quadra_Entrega.Enabled = Not .Checked
            Txt_Lote_Entrega.Enabled = Not .Checked
        End With

        ' Only the id, number, complement, block, lot and principal id are copied. The remaining
        ' delivery fields come from LocalizarEndereco, which runs only when the copied id is
        ' positive.
        If Chk_Endereco_Entrega.Checked Then
            Txt_Id_Endereco_Entrega.Text = Txt_Id_Endereco.Text
            Txt_Complemento_Entrega.Text = Txt_Complemento.Text
            Txt_Quadra_Entrega.Text = Txt_Quadra.Text
            Txt_Lote_Entrega.Text = Txt_Lote.Text
            Txt_Numero_Entrega.Text = Txt_Numero.Text
            Txt_Principal_Id_Endereco_Entrega.Text = Txt_Principal_Id_Endereco.Text

            If IIf(IsNumeric(Txt_Id_Endereco_Entrega.Text), Txt_Id_Endereco_Entrega.Text, 0) > 0 Then
                LocalizarEndereco(Txt_Id_Endereco_Entrega.Text, TipoEndereco.Entrega)
            End If
        Else
            ' Unchecking also clears Txt_Principal_Id_Endereco_Entrega, so nothing copied from the
            ' unit address remains in the delivery block.
            Txt_Principal_Id_Endereco_Entrega.Clear()
            Txt_Id_Endereco_Entrega.Clear()
            Txt_Endereco_Entrega.Clear()
            Txt_Bairro_Entrega.Clear()
            Txt_Cidade_Entrega.Clear()
            Txt_Distrito_Entrega.Clear()
            Txt_Uf_Entrega.Clear()
            Txt_Numero_Entrega.Clear()
            Txt_Cep_Entrega.Clear()
            Txt_Complemento_Entrega.Clear()
            Txt_Quadra_Entrega.Clear()
            Txt_Lote_Entrega.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Without a positive consumer id, any key clears the sequence and moves focus to the consumer
    ''' box. With a consumer set, only Enter with a numeric sequence triggers LocalizarSequencia.
    ''' </summary>
    Private Sub Txt_Sequencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Sequencia.KeyDown
        If IIf(IsNumeric(Txt_Id_Consumidor.Text), Txt_Id_Consumidor.Text, 0) > 0 Then
            If e.KeyCode = Keys.Enter And IsNumeric(Txt_Sequencia.Text) Then
                LocalizarSequencia(Txt_Sequencia.Text)
            End If
        Else
            MessageBox.Show("Favor selecionar o consumidor!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Txt_Sequencia.Text = ""
            Txt_Id_Consumidor.Select()
        End If
    End Sub
    ''' <summary>
    ''' Enter adds the text only when something was typed; the button itself does not check for
    ''' empty text.
    ''' </summary>
    Private Sub Txt_Descricao_Historico_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Descricao_Historico.KeyDown
        If Txt_Descricao_Historico.Text.Length > 0 And e.KeyCode = Keys.Enter Then
            Btn_Adiciona_Historico.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same Enter/F3 pattern as the address boxes, but looks up the grouping unit.
    ''' </summary>
    Private Sub Txt_Id_Uc_Agrupamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Uc_Agrupamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If IIf(IsNumeric(Txt_Id_Uc_Agrupamento.Text), Txt_Id_Uc_Agrupamento.Text, 0) > 0 Then
                LocalizarUCagrupa(Txt_Id_Uc_Agrupamento.Text)
            End If
        End If

        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Btn_Localizar_Uc_Agrupamento.PerformClick()
        End If
    End Sub
    Private Sub Txt_Id_Uc_Agrupamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id_Uc_Agrupamento.KeyPress
        SomenteInteger(e.KeyChar, Txt_Id_Uc_Agrupamento, False)
    End Sub

    ''' <summary>
    ''' On focus, the phone text is reduced to its digits for editing; on losing focus,
    ''' FormatTelefone formats it again with "48" as its second argument. sender is late-bound, so
    ''' only controls with Text and SelectAll can be attached to these handlers.
    ''' </summary>
    Private Sub Txt_Fones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Telefone.GotFocus, Txt_Celular.GotFocus, Txt_Fax.GotFocus
        sender.Text = GetNumericFromString(sender.Text)
        sender.SelectAll()
    End Sub
    ''' <summary>
    ''' Shares the integer-only KeyPress filter used by the id boxes, applied to whichever phone box
    ''' raised the event.
    ''' </summary>
    Private Sub Txt_Fones_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Telefone.KeyPress, Txt_Celular.KeyPress, Txt_Fax.KeyPress
        SomenteInteger(e.KeyChar, sender, False)
    End Sub
    Private Sub Txt_Fones_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Telefone.LostFocus, Txt_Celular.LostFocus, Txt_Fax.LostFocus
        sender.Text = FormatTelefone(sender.Text, "48")
    End Sub

    ''' <summary>
    ''' Follows the same Enter/F3 pattern, calling LocalizarCnae for a positive numeric id.
    ''' </summary>
    Private Sub Txt_Id_Cnae_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Cnae.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If IIf(IsNumeric(Txt_Id_Cnae.Text), Txt_Id_Cnae.Text, 0) > 0 Then
                LocalizarCnae(Txt_Id_Cnae.Text)
            End If
        End If

        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Btn_Pesquisar_Cnae.PerformClick()
        End If
    End Sub
    Private Sub Txt_Id_Cnae_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id_Cnae.KeyPress
        SomenteInteger(e.KeyChar, Txt_Id_Cnae, False)
    End Sub

    ''' <summary>
    ''' Selects the whole text when any listed box gets focus, so typing replaces the old value. A
    ''' new text box gets this behaviour only if it is added to this Handles list, and the
    ''' late-bound call requires it to have SelectAll.
    ''' </summary>
    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    Txt_Id.GotFocus, Txt_Nome.GotFocus, Txt_Cpf_Cnpj.GotFocus, Txt_Rg.GotFocus, Txt_Ie.GotFocus, Txt_Conta_Corrente.GotFocus, Txt_Agencia.GotFocus, _
    Txt_Data_Instalacao_Medidor.GotFocus, Txt_Id_Medidor.GotFocus, Txt_Numero_Medidor.GotFocus, Txt_Constante_Medidor.GotFocus, Txt_Modelo_Medidor.GotFocus, Txt_Tipo.GotFocus, _
    Txt_Demanda_Contratada.GotFocus, Txt_Demanda_Contratada_Ponta.GotFocus, Txt_Demanda_Contratada_Fp.GotFocus, _
    Txt_Id_Endereco.GotFocus, Txt_Endereco.GotFocus, Txt_Numero.GotFocus, Txt_Complemento.GotFocus, Txt_Cidade.GotFocus, Txt_Distrito.GotFocus, Txt_Bairro.GotFocus, Txt_Uf.GotFocus, Txt_Cep.GotFocus, _
    Txt_Id_Endereco_Entrega.GotFocus, Txt_Endereco_Entrega.GotFocus, Txt_Numero_Entrega.GotFocus, Txt_Complemento_Entrega.GotFocus, Txt_Cidade_Entrega.GotFocus, Txt_Distrito_Entrega.GotFocus, Txt_Bairro_Entrega.GotFocus, Txt_Uf_Entrega.GotFocus, Txt_Cep_Entrega.GotFocus, _
    Txt_Id_Consumidor.GotFocus, Txt_Nome_Consumidor.GotFocus, _
    Txt_Id_Uc_Agrupamento.GotFocus, Txt_Nome_UC_Agrupamento.GotFocus, Txt_Sequencia_Uc_Agrupamento.GotFocus, Txt_Rota_Uc_Agrupamento.GotFocus, _
    Txt_Rota.GotFocus, Txt_Sequencia.GotFocus, Txt_Descricao_Historico.GotFocus, Txt_Perdas.GotFocus, Txt_Leitura_kWh.GotFocus, _
    Txt_Lote.GotFocus, Txt_Quadra.GotFocus, Txt_Lote_Entrega.GotFocus, Txt_Quadra_Entrega.GotFocus, _
    Txt_Codigo_Cnae.GotFocus, Txt_Id_Cnae.GotFocus, Txt_Descricao_Cnae.GotFocus
        sender.SelectAll()
    End Sub
#End Region

#Region " Botões "
    ''' <summary>
    ''' Opens the street search over logra_rua for the unit address; the chosen row is meant to be
    ''' handled by LocalizarEndereco.
    ''' </summary>
    Private Sub Btn_Localiza_Endereco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Localiza_Endereco.Click
        Dim f As New frmPesquisaSimples
        With f
            .p0TituloJanelaPesquisa = "Pesquisar Endereços"
            .p1FormOrigem = Me
            .p2MetodoOrigem = "LocalizarEndereco"
            .p3Tabela = strBD_LinkCenter & ".`logra_rua`"
            .p4CriterioOpcional = ""
            .p5OrdemListagem = ""
            .p6Colunas = p6_logra_rua_colunas
            .p7ColunasLista = p7_logra_rua_colunasLista
            .p8ColunasFiltro = p8_logra_rua_colunasFiltro
            .p9RetornarResultado = True

            ' This value is the only difference from the delivery-address search, which passes Entrega.
            .p12ParamOpcional = TipoEndereco.Principal

            .Show(Me)
        End With
    End Sub

    ''' <summary>
    ''' Identical to the unit-address search except for the Entrega value in p12ParamOpcional.
    ''' </summary>
    Private Sub Btn_Localiza_Endereco_Entrega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Localiza_Endereco_Entrega.Click
        Dim f As New frmPesquisaSimples
        With f
            .p0TituloJanelaPesquisa = "Pesquisar Endereços"
            .p1FormOrigem = Me
            .p2MetodoOrigem = "LocalizarEndereco"
            .p3Tabela = strBD_LinkCenter & ".`logra_rua`"
            .p4CriterioOpcional = ""
            .p5OrdemListagem = ""
            .p6Colunas = p6_logra_rua_colunas
            .p7ColunasLista = p7_logra_rua_colunasLista
            .p8ColunasFiltro = p8_logra_rua_colunasFiltro
            .p9RetornarResultado = True

            .p12ParamOpcional = TipoEndereco.Entrega

            .Show(Me)
        End With
    End Sub

    ''' <summary>
    ''' Clears the unit-address block, including registry and box number, which the delivery block
    ''' does not have. Txt_Principal_Id_Endereco and the delivery fields are left untouched, even
    ''' when the delivery box is checked.
    ''' </summary>
    Private Sub Btn_Limpar_Campos_Endereco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Limpar_Campos_Endereco.Click
        Txt_Id_Endereco.Clear()
        Txt_Endereco.Clear()
        Txt_Cidade.Clear()
        Txt_Distrito.Clear()
        Txt_Bairro.Clear()
        Txt_Uf.Clear()
        Txt_Cep.Clear()
        Txt_Numero.Clear()
        Txt_Complemento.Clear()
        Txt_Quadra.Clear()
        Txt_Lote.Clear()
        Txt_Registro_Imovel.Clear()
        Txt_Numero_Caixa.Clear()
    End Sub

    ''' <summary>
    ''' Txt_Principal_Id_Endereco_Entrega is not cleared here; only unchecking Chk_Endereco_Entrega
    ''' clears it.
    ''' </summary>
    Private Sub Btn_Limpar_Campos_Endereco_Entrega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Limpar_Campos_Endereco_Entrega.Click
        Txt_Id_Endereco_Entrega.Clear()
        Txt_Endereco_Entrega.Clear()
        Txt_Cidade_Entrega.Clear()
        Txt_Bairro_Entrega.Clear()
        Txt_Distrito_Entrega.Clear()
        Txt_Uf_Entrega.Clear()
        Txt_Cep_Entrega.Clear()
        Txt_Numero_Entrega.Clear()
        Txt_Complemento_Entrega.Clear()
        Txt_Quadra_Entrega.Clear()
        Txt_Lote_Entrega.Clear()
    End Sub

    ''' <summary>
    ''' Clears only Txt_Sequencia; Txt_Rota keeps its value.
    ''' </summary>
    Private Sub Btn_Limpar_Rota_Sequencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Limpar_Rota_Sequencia.Click
        Txt_Sequencia.Text = ""
    End Sub
    ''' <summary>
    ''' The route must parse as a Long after trimming, and the parsed number, not the raw text, goes
    ''' into the criterion. For example, " 15 " gives "`rota` = 15", while a blank " " passes the
    ''' length test, fails TryParse and shows the message.
    ''' </summary>
    Private Sub Btn_Busca_Rota_Sequencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Busca_Rota_Sequencia.Click
        Dim lngRota As Long
        If Txt_Rota.Text.Length > 0 AndAlso Long.TryParse(Txt_Rota.Text.Trim, lngRota) Then
            PesquisarUnidadeConsumidora(Me, "LocalizarSequencia", "`rota` = " & lngRota)
        Else
            MessageBox.Show("Favor selecionar a rota!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Every addition starts with a line break, so the first entry on an empty history begins with
    ''' a blank line. The button adds even empty text.
    ''' </summary>
    Private Sub Btn_Adiciona_Historico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Adiciona_Historico.Click
        Txt_Historico.Text &= vbCrLf & Txt_Descricao_Historico.Text
        Txt_Descricao_Historico.Text = ""
    End Sub

    ''' <summary>
    ''' The search runs with no criterion, so every consumer unit is listed for choosing the
    ''' grouping unit.
    ''' </summary>
    Private Sub Btn_Localizar_Uc_Agrupamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Localizar_Uc_Agrupamento.Click
        PesquisarUnidadeConsumidora(Me, "LocalizarUCagrupa", "")
    End Sub
    Private Sub Btn_Limpa_Uc_Agrupamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Limpa_Uc_Agrupamento.Click
        LimpaAgrupamento()
    End Sub

    ''' <summary>
    ''' Nothing happens, and no message is shown, unless Utilizar_fatwin is "S" and the billing unit
    ''' id is a positive number.
    ''' </summary>
    Private Sub Btn_Historico_Fatwin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Historico_Fatwin.Click
        Dim strSql As String = String.Empty

        If Utilizar_fatwin = "S" And IIf(IsNumeric(Txt_Unid_Id_Fatwin.Text), Txt_Unid_Id_Fatwin.Text, 0) > 0 Then
            ' Backticks are stripped from the billing database name before it is wrapped in
            ' backticks. The id text is inserted only after passing the IsNumeric test above.
            strSql = "SELECT `historico` FROM `" & strBD_FatWin.Replace("`", "") & "`.`uc_faturamento` " & _
                 "WHERE `id` = " & Txt_Unid_Id_Fatwin.Text

            ' The tab titles and queries are parallel arrays, here one "Histórico" tab for the one
            ' query, shown in an 800×600 window.
            Dim frm As New frmResultado( _
             "Informações do Faturamento", _
             New String() {"Histórico"}, _
             New String() {strSql}, _
             800, 600, FormWindowState.Normal)
            frm.Show(Me)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other searches, the columns are defined inline and the rows are limited to those
    ''' whose controle is 'Usuario'. The three display headers line up with the three listed and
    ''' filtered columns: id, codigo and descricao.
    ''' </summary>
    Private Sub Btn_Pesquisar_Cnae_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Pesquisar_Cnae.Click
        Dim f As New frmPesquisaSimples
        With f
            .p0TituloJanelaPesquisa = "Pesquisar CNAE"
            .p1FormOrigem = Me
            .p2MetodoOrigem = "LocalizarCnae"
            .p3Tabela = strBD_LinkCenter & ".`cnae`"
            .p4CriterioOpcional = "`controle` = 'Usuario'"
            .p5OrdemListagem = ""
            .p6Colunas = New String(,) {{"Código", "D"}, {"CNAE", "E"}, {"Descrição", "E"}}
            .p7ColunasLista = New String() {"`id` AS `id`", "`codigo`", "`descricao`"}
            .p8ColunasFiltro = New String() {"`id`", "`codigo`", "`descricao`"}
            .p9RetornarResultado = True
            .p10GroupBy = ""
            .Show(Me)
        End With
    End Sub

    ''' <summary>
    ''' This registration button always passes TipoEndereco.Principal; the delivery block has no
    ''' matching button.
    ''' </summary>
    Private Sub Btn_Cadastro_Endereco_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Cadastro_Endereco.Click
        ' The new street form calls back LocalizarEndereco on this form, passing back the address
        ' type given as its third argument.
        Dim frm = New Cadastro.UI.frmCadastroLograRua("LocalizarEndereco", Me, TipoEndereco.Principal)
        frm.Show(Me)
    End Sub
#End Region

End Class
