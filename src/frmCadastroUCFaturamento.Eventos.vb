' Event handlers for a Windows Forms screen that registers a consumer unit for billing, with its
' consumer, addresses, meter, grouping unit, CNAE, tariff class, bank and tax flags. The
' constructor fills the combo boxes, and the toolbar buttons (new, save, search, print, cancel)
' are driven by clicks or by keyboard shortcuts. Each code box shares one pair of handlers: Enter
' looks the typed code up with the matching Localizar method, and F3 clicks the search button
' beside the box. Search windows are given this form and the name of one of those same Localizar
' methods. Check boxes enable or lock whole group boxes and clear what no longer applies, so
' Salvar only meets consistent values.
Imports Modulos
Imports Modulos.classPrincipal
Partial Public Class frmCadastroUCFaturamento
    Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Read from the configuration once per instance; the FatWin history button only acts when it is
   ''' exactly "S".
   ''' </summary>
   Private Utilizar_fatwin As String = CStr(classPrincipal.GetConfig("bd.utilizar.fatwin", Nothing, "", ""))
   ''' <summary>
   ''' Set once, by the constructor, from its argument.
   ''' </summary>
   Private Protocolo As Double = 0

   ''' <summary>
   ''' InitializeComponent must run first, because the combo boxes filled below are created by it
   ''' and would still be Nothing before. The "C" given to CarregaBanco is the same one
   ''' cmbBanco_SelectedIndexChanged passes when it asks for the default bank.
   ''' </summary>
   Public Sub New(ByVal pProtocolo As Double)
      InitializeComponent()
      Protocolo = pProtocolo

      CarregaBanco(cmbBanco, "C")
      CarregaComboClasse(cmbClasse, True)
      CarregaComboConjunto()
      CarregaComboTensao()
      CarregaComboAgrupamento()

   End Sub


   Private Sub btFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCancelar.Click
      ' Closing raises FormClosed, which brings the owner forward and disposes this instance.
      Me.Close()
   End Sub

   Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbSalvar.Click

      Salvar()

   End Sub

   Private Sub frmCadastroUCFaturamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
      ' The icon is copied only when the form was shown with an owner; otherwise it keeps its own.
      If Owner IsNot Nothing Then Me.Icon = Owner.Icon
   End Sub

   Private Sub frmCadastroUCFaturamento_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
      ' The calling screen comes back to the front; this instance is not shown again.
      If Owner IsNot Nothing Then Owner.BringToFront()
      ' Disposing here means a closed screen is never reopened; a new one must be constructed.
      Dispose()
   End Sub

   ''' <summary>
   ''' Ctrl+N, S, P and L run the toolbar's buttons, Esc its Cancel (KeyPreview is on).
   ''' </summary>
   Private Sub frmCadastroUCFaturamento_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
      Dim Botao As ToolStripItem = Nothing
      ' The Ctrl branch is tested first, so Esc only cancels when Ctrl is not held, and Ctrl+Esc
      ' does nothing.
      If e.Control Then
         Select Case e.KeyCode
            Case Keys.N : Botao = tsbNovo
            Case Keys.S : Botao = tsbSalvar
            Case Keys.P : Botao = tsbImprimir
            Case Keys.L : Botao = tsbPesquisar
         End Select
      ElseIf e.KeyCode = Keys.Escape Then
         Botao = tsbCancelar
      End If
      If Botao IsNot Nothing Then
         ' Swallowing the key keeps it from reaching the focused control, so Ctrl+S types nothing
         ' and Enter or Esc do not beep.
         e.SuppressKeyPress = True
         Botao.PerformClick()
      End If
   End Sub

   ''' <summary>
   ''' Empties the screen for a new unit, whose consumer and meter can then be chosen.
   ''' </summary>
   Private Sub tsbNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNovo.Click
      LimparForm(Me)
      ' The four number boxes restart at "0" rather than empty, matching Numeros_LostFocus, so
      ' Salvar finds a number even if they are never visited.
      txtPerdas.Text = "0"
      txtDemandaContratada.Text = "0"
      txtDemandaPonta.Text = "0"
      txtDemandaFP.Text = "0"
      ModoNovo(True)
      ' The consumer code is the first thing asked for on a new unit.
      txtCodigoConsumidor.Select()
   End Sub

   Private Sub tsbPesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPesquisar.Click
      PesquisarUnidadeConsumidora(Me, "LocalizarUC")
   End Sub

   Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
      ' A unit counts as loaded only when txtCodigoPrincipal holds a positive number; "" or text
      ' gives 0 and shows the message instead.
      If Val(txtCodigoPrincipal.Text) <= 0 Then
         MsgBox("Selecione uma UC para imprimir o Contrato de Ligação!", MsgBoxStyle.Information, strTituloMensagem)
      Else
         Relatorio.UI.modImpressao.ImprimirContratoNovaLigacao(Me, False, CInt(txtCodigo.Text), "uc", "consumidor")
      End If
   End Sub

   ''' <summary>
   ''' In a code box, Enter looks the typed code up and F3 opens the box's search.
   ''' </summary>
   Private Sub Codigos_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtCodigo.KeyDown, txtCodigoConsumidor.KeyDown, txtCodigoEndereco.KeyDown, txtCodigoEnderecoEntrega.KeyDown, txtCodigoMedidor.KeyDown, txtCodigoUCAgrupamento.KeyDown, txtIdCnae.KeyDown
      ' Val reads only the leading number, so "12abc" gives 12 and an empty or non-numeric box
      ' gives 0.
      Dim Id As Integer = CInt(Val(sender.Text))
      If e.KeyCode = Keys.Enter Then
         ' Enter is swallowed even when the code is 0, so it never beeps; with no positive code
         ' nothing is looked up.
         e.SuppressKeyPress = True
         If Id <= 0 Then Exit Sub
         If sender Is txtCodigo Then
            LocalizarUC(Id)
         ElseIf sender Is txtCodigoConsumidor Then
            LocalizarConsumidor(Id)
         ElseIf sender Is txtCodigoEndereco Then
            ' The same lookup serves both address blocks; TipoEndereco chooses whether the unit's
            ' address or the delivery block is filled.
            LocalizarEndereco(Id, TipoEndereco.Principal)
         ElseIf sender Is txtCodigoEnderecoEntrega Then
            LocalizarEndereco(Id, TipoEndereco.Entrega)
         ElseIf sender Is txtCodigoMedidor Then
            LocalizarMedidor(Id)
         ElseIf sender Is txtCodigoUCAgrupamento Then
            LocalizarUCAgrupamento(Id)
         ElseIf sender Is txtIdCnae Then
            LocalizarCnae(Id)
         End If
      ElseIf e.KeyCode = Keys.F3 Then
         ' F3 opens the search tied to the box; for the unit code that is the toolbar search, so
         ' it behaves like Ctrl+L.
         e.SuppressKeyPress = True
         If sender Is txtCodigo Then
            tsbPesquisar.PerformClick()
         ElseIf sender Is txtCodigoConsumidor Then
            btnPesquisarConsumidor.PerformClick()
         ElseIf sender Is txtCodigoEndereco Then
            btnLocalizaEndereco.PerformClick()
         ElseIf sender Is txtCodigoEnderecoEntrega Then
            btnLocalizaEnderecoEntrega.PerformClick()
         ElseIf sender Is txtCodigoMedidor Then
            btnLocalizarMedidor.PerformClick()
         ElseIf sender Is txtCodigoUCAgrupamento Then
            btnLocalizarUCAgrupamento.PerformClick()
         ElseIf sender Is txtIdCnae Then
            btnPesquisarCnae.PerformClick()
         End If
      End If
   End Sub

   Private Sub Inteiros_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtCodigo.KeyPress, txtCodigoConsumidor.KeyPress, txtCodigoEndereco.KeyPress, txtCodigoEnderecoEntrega.KeyPress, txtCodigoMedidor.KeyPress, txtCodigoUCAgrupamento.KeyPress, txtIdCnae.KeyPress, txtNumero.KeyPress, txtNumeroEntrega.KeyPress, txtTelefone.KeyPress, txtCelular.KeyPress, txtFax.KeyPress
      ' The code boxes, street numbers and phones all share one key filter.
      SomenteInteger(e.KeyChar, sender, False)
   End Sub

   Private Sub txtDescr_historico_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtDescr_historico.KeyDown
      ' Enter on an empty note adds nothing; the box only feeds the history through the add
      ' button.
      If e.KeyCode = Keys.Enter And txtDescr_historico.Text.Length > 0 Then btnAdicionaHistorico.PerformClick()
   End Sub

   Private Sub txtSequencia_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtSequencia.KeyDown
      If e.KeyCode = Keys.Enter Then btnBuscaRotaSequencia.PerformClick()
   End Sub

   Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
   txtCodigo.GotFocus, txtNome.GotFocus, txtCpfCnpj.GotFocus, txtRg.GotFocus, txtIE.GotFocus, txtTipoPessoa.GotFocus, txtAgencia.GotFocus, txtContaCorrente.GotFocus, _
   txtCodigoConsumidor.GotFocus, txtNomeConsumidor.GotFocus, txtSequencia.GotFocus, txtPerdas.GotFocus, txtDescr_historico.GotFocus, _
   txtIdCnae.GotFocus, txtCodigoCnae.GotFocus, txtDescricaoCnae.GotFocus, txtDemandaContratada.GotFocus, txtDemandaPonta.GotFocus, txtDemandaFP.GotFocus, _
   txtCodigoEndereco.GotFocus, txtEndereco.GotFocus, txtNumero.GotFocus, txtComplemento.GotFocus, txtQuadra.GotFocus, txtLote.GotFocus, _
   txtBairro.GotFocus, txtDistrito.GotFocus, txtMunicipio.GotFocus, txtUf.GotFocus, txtCep.GotFocus, _
   txtCodigoEnderecoEntrega.GotFocus, txtEnderecoEntrega.GotFocus, txtNumeroEntrega.GotFocus, txtComplementoEntrega.GotFocus, txtQuadraEntrega.GotFocus, txtLoteEntrega.GotFocus, _
   txtBairroEntrega.GotFocus, txtDistritoEntrega.GotFocus, txtMunicipioEntrega.GotFocus, txtUfEntrega.GotFocus, txtCepEntrega.GotFocus, _
   txtCodigoMedidor.GotFocus, txtNumeroMedidor.GotFocus, txtConstanteMedidor.GotFocus, txtModeloMedidor.GotFocus, txtDataInstalacaoMedidor.GotFocus, txtLeiturakWh.GotFocus, _
   txtCodigoUCAgrupamento.GotFocus, txtNomeUCAgrupamento.GotFocus, txtRotaUCAgrupamento.GotFocus
      ' sender is late bound to the TextBox; selecting all makes typing replace the whole value
      ' instead of appending to it.
      sender.SelectAll()
   End Sub

   ''' <summary>
   ''' A phone is edited as digits and shown formatted, with the local area code when it has none.
   ''' </summary>
   Private Sub Fones_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefone.GotFocus, txtCelular.GotFocus, txtFax.GotFocus
      ' While editing, the phone holds only its digits; LostFocus formats it again, so a box left
      ' by the user shows the formatted text.
      sender.Text = GetNumericFromString(sender.Text)
      sender.SelectAll()
   End Sub

   Private Sub Fones_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefone.LostFocus, txtCelular.LostFocus, txtFax.LostFocus
      sender.Text = FormatTelefone(sender.Text, "48")
   End Sub

   ''' <summary>
   ''' Salvar writes losses and demands as numbers: what is not one becomes 0.
   ''' </summary>
   Private Sub Numeros_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPerdas.LostFocus, txtDemandaContratada.LostFocus, txtDemandaPonta.LostFocus, txtDemandaFP.LostFocus
      ' Empty text is not numeric either, so clearing one of these boxes and leaving it puts "0"
      ' back.
      If Not IsNumeric(sender.Text) Then sender.Text = "0"
   End Sub

   ''' <summary>
   ''' The class gives the tariff class, "NNNNN - descrição" as Salvar reads it.
   ''' </summary>
   Private Sub cmbClasse_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbClasse.SelectedIndexChanged, cmbClasse.LostFocus
      Dim IdTarifa As String = ""
      ' With no selection the tariff box is emptied; otherwise the first four characters of the
      ' item are read as the class number, e.g. an item starting "0012" gives 12.
      If cmbClasse.SelectedIndex >= 0 Then IdTarifa = GetIdClasseTarifaria(CInt(Strings.Left(cmbClasse.Text, 4)))
      ' The description is fetched with the id as a query parameter; the box ends as the id, " - "
      ' and that description. Running on LostFocus as well refreshes it after typing in the combo.
      txtClasseTarifaria.Text = If(IdTarifa = "", "", IdTarifa & " - " & PrimeiroValor("SELECT `descricao` FROM `classe_tarifaria` WHERE `id` = ?", IdTarifa))
   End Sub

   ''' <summary>
   ''' The default bank takes no agency or account.
   ''' </summary>
   Private Sub cmbBanco_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBanco.SelectedIndexChanged
      Dim BancoPadrao As Integer = 0, DescricaoPadrao As String = ""
      ' With no bank selected the agency and account boxes keep their current state.
      If cmbBanco.SelectedIndex < 0 Then Exit Sub
      GetInfoBancoPadrao(BancoPadrao, DescricaoPadrao, "C")
      ' The first five characters of the item are compared with the default bank's number; e.g. an
      ' item starting "00001" is the default when BancoPadrao is 1.
      Dim Padrao As Boolean = CInt(Strings.Left(cmbBanco.Text, 5)) = BancoPadrao
      txtAgencia.Enabled = Not Padrao
      txtContaCorrente.Enabled = Not Padrao
      If Padrao Then
         ' A default bank cannot keep an old agency or account, so both are emptied as well as
         ' locked.
         txtAgencia.Clear()
         txtContaCorrente.Clear()
      End If
   End Sub

   ''' <summary>
   ''' Checked, the bills go to the unit's own address: the delivery block takes it and is locked.
   ''' </summary>
   Private Sub chkEnderecoEntrega_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEnderecoEntrega.CheckedChanged
      For Each ctl As Control In gbxEnderecoEntrega.Controls
         ' The check box is skipped so it stays usable to undo the choice.
         If ctl IsNot chkEnderecoEntrega Then ctl.Enabled = Not chkEnderecoEntrega.Checked
      Next
      If chkEnderecoEntrega.Checked Then
         ' Number, complement, block and lot are copied from the unit's own address; the street
         ' comes from looking up the unit's address code, which Val turns into 0 when empty.
         txtNumeroEntrega.Text = txtNumero.Text
         txtComplementoEntrega.Text = txtComplemento.Text
         txtQuadraEntrega.Text = txtQuadra.Text
         txtLoteEntrega.Text = txtLote.Text
         LocalizarEndereco(Val(txtCodigoEndereco.Text), TipoEndereco.Entrega)
      Else
         ' Unchecking empties the delivery block so it must be filled again by hand.
         LimparForm(gbxEnderecoEntrega)
      End If
   End Sub

   ''' <summary>
   ''' An exempt tax has no base: the other boxes of that tax are cleared and locked.
   ''' </summary>
   Private Sub chkIsento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPisIsento.CheckedChanged, chkCofinsIsento.CheckedChanged, chkIcmsIsento.CheckedChanged
      ' The tax is taken from the sender's name: "chkPisIsento" gives "chkPis", and every other
      ' check box in gbxTritubos starting with that prefix is affected.
      Dim Tributo As String = sender.Name.Replace("Isento", "")
      For Each chk As CheckBox In gbxTritubos.Controls
         If chk IsNot sender AndAlso chk.Name.StartsWith(Tributo) Then
            chk.Enabled = Not sender.Checked
            ' Unchecking the exemption only unlocks the other boxes; their earlier checks are not
            ' restored.
            If sender.Checked Then chk.Checked = False
         End If
      Next
   End Sub

   ''' <summary>
   ''' Only a free consumer has a kind (special, partly free) and a tariff (blue or green).
   ''' </summary>
   Private Sub chkLivre_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLivre.CheckedChanged
      For Each ctl As Control In gbxLivres.Controls
         ' The check box itself is skipped so it can always be unchecked again.
         If ctl IsNot chkLivre Then ctl.Enabled = chkLivre.Checked
      Next
      If Not chkLivre.Checked Then
         ' The two kinds are cleared so a consumer that is not free never keeps one; the tariff
         ' controls are only locked here.
         chkLivreEspecial.Checked = False
         chkLivreParcialmente.Checked = False
      End If
   End Sub

   Private Sub btnAdicionaHistorico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdicionaHistorico.Click
      ' The note is kept by the next save.
      txtHistorico.Text &= vbCrLf & txtDescr_historico.Text
      ' Each note is appended after a line break, so the first note into an empty history leaves
      ' an empty first line.
      txtDescr_historico.Clear()
   End Sub

   Private Sub btnHistoricoFatwin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHistoricoFatwin.Click
      ' Both conditions are needed: FatWin in use and a positive FatWin unit id.
      If Utilizar_fatwin = "S" And Val(txtUnidIdFatwin.Text) > 0 Then
         ' Backticks are removed from the database name so it stays one quoted identifier; the id
         ' is written as the number Val returns, e.g. "57x" gives 57.
         Dim strSql As String = "SELECT `historico` FROM `" & strBD_FatWin.Replace("`", "") & "`.`uc_faturamento` WHERE `id` = " & Val(txtUnidIdFatwin.Text)
         ' One tab, "Histórico", filled by this single query in an 800 by 600 window shown without
         ' blocking this screen.
         Dim frm As New Apoio.UI.frmResultado("Informações do Faturamento", {"Histórico"}, {strSql}, 800, 600, FormWindowState.Normal)
         frm.Show(Me)
      End If
   End Sub

   Private Sub btnAdicionaLogradouro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdicionaLogradouro.Click
      ' The new street comes back as the unit's address.
      Dim frm As New frmCadastroLograRua("LocalizarEndereco", Me, TipoEndereco.Principal)
      ' Shown without blocking, so this screen stays usable while the street is registered.
      frm.Show(Me)
   End Sub

   Private Sub btnPesquisarCnae_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPesquisarCnae.Click
      ' Only the CNAE rows whose controle is 'Usuario' can be chosen.
      Dim Pesquisa As New Apoio.UI.frmPesquisaSimples With {.p0TituloJanelaPesquisa = "Pesquisar CNAE", .p1FormOrigem = Me, .p2MetodoOrigem = "LocalizarCnae",
         .p3Tabela = "`cnae`", .p4CriterioOpcional = "`controle` = 'Usuario'", .p6Colunas = {{"Código", "D"}, {"CNAE", "E"}, {"Descrição", "E"}},
         .p7ColunasLista = {"`id`", "`codigo`", "`descricao`"}, .p8ColunasFiltro = {"`id`", "`codigo`", "`descricao`"}}
      ' The callback named is the same LocalizarCnae that Enter in txtIdCnae uses; the list shows
      ' and filters by id, code and description.
      Pesquisa.Show(Me)
   End Sub

   Private Sub btnLocalizarMedidor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLocalizarMedidor.Click
      ' The columns come from the shared medidor definitions, so this search lists meters like the
      ' other meter searches that use them.
      Dim Pesquisa As New Apoio.UI.frmPesquisaSimples With {.p0TituloJanelaPesquisa = "Pesquisar Medidores", .p1FormOrigem = Me, .p2MetodoOrigem = "LocalizarMedidor",
         .p3Tabela = "`medidor`", .p6Colunas = p6_medidor_colunas, .p7ColunasLista = p7_medidor_colunasLista, .p8ColunasFiltro = p8_medidor_colunasFiltro}
      Pesquisa.Show(Me)
   End Sub

   Private Sub btnLocalizarUCAgrupamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLocalizarUCAgrupamento.Click
      ' The same unit search as the toolbar, but the chosen unit goes to LocalizarUCAgrupamento
      ' instead of replacing the unit on screen.
      PesquisarUnidadeConsumidora(Me, "LocalizarUCAgrupamento")
   End Sub

   Private Sub btnBuscaRotaSequencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscaRotaSequencia.Click
      ' The units of the route, to take the place of one of them.
      If IsNumeric(cmbRota.Text) Then
         ' The search is limited to units whose route equals the selected route; a non-numeric
         ' route is refused first, so CLng only sees a number.
         PesquisarUnidadeConsumidora(Me, "LocalizarSequencia", "`rota` = " & CLng(cmbRota.Text))
      Else
         MsgBox("Favor selecionar a rota!", MsgBoxStyle.Exclamation, strTituloMensagem)
      End If
   End Sub

   ''' <summary>
   ''' Each of these buttons empties the group box it stands in.
   ''' </summary>
   Private Sub Limpar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimparFormEndereco.Click, btnLimpaEnderecoEntrega.Click, btnLimparFormMedidor.Click, btnExcluirUCAgrupamento.Click
      ' sender is late bound, and its Parent is the group box holding the button, so one handler
      ' empties the address, delivery, meter or grouping block.
      LimparForm(sender.Parent)
      If sender Is btnLimparFormMedidor Then txtDataInstalacaoMedidor.Clear()
   End Sub

   Private Sub btnLimpaConsumidor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimpaConsumidor.Click
      ' Only the consumer's code and name are cleared; the unit's other data stay.
      txtCodigoConsumidor.Clear()
      txtNomeConsumidor.Clear()
   End Sub

   Private Sub btnLimparRotaSequencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimparRotaSequencia.Click
      ' Only the sequence is cleared; the route stays selected for another search.
      txtSequencia.Clear()
   End Sub

End Class
