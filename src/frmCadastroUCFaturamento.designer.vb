Partial Class frmCadastroUCFaturamento
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroUCFaturamento))
        Me.txtCodigoPrincipal = New System.Windows.Forms.TextBox()
        Me.btnPesquisarCnae = New System.Windows.Forms.Button()
        Me.txtCodigoCnae = New System.Windows.Forms.TextBox()
        Me.GroupCombo = New System.Windows.Forms.GroupBox()
        Me.txtIdCnae = New System.Windows.Forms.TextBox()
        Me.txtDescricaoCnae = New System.Windows.Forms.TextBox()
        Me.lblCnae = New System.Windows.Forms.Label()
        Me.txtPerdas = New System.Windows.Forms.TextBox()
        Me.lblPerdas = New System.Windows.Forms.Label()
        Me.lblRegiao = New System.Windows.Forms.Label()
        Me.lblTipoLigacao = New System.Windows.Forms.Label()
        Me.lblTensao = New System.Windows.Forms.Label()
        Me.lblTipoFase = New System.Windows.Forms.Label()
        Me.lblFaseLigacao = New System.Windows.Forms.Label()
        Me.lblConjunto = New System.Windows.Forms.Label()
        Me.cmbRegiao = New System.Windows.Forms.ComboBox()
        Me.cmbTensao = New System.Windows.Forms.ComboBox()
        Me.cmbTipoFase = New System.Windows.Forms.ComboBox()
        Me.cmbFaseLigacao = New System.Windows.Forms.ComboBox()
        Me.cmbTipoLigacao = New System.Windows.Forms.ComboBox()
        Me.cmbConjunto = New System.Windows.Forms.ComboBox()
        Me.txtLoteEntrega = New System.Windows.Forms.TextBox()
        Me.lblLoteEntrega = New System.Windows.Forms.Label()
        Me.tpbInformacoes = New System.Windows.Forms.TabPage()
        Me.txtDemandaPonta = New System.Windows.Forms.TextBox()
        Me.txtDemandaContratada = New System.Windows.Forms.TextBox()
        Me.lblDemandaContradaForaPonta = New System.Windows.Forms.Label()
        Me.txtQuadraEntrega = New System.Windows.Forms.TextBox()
        Me.lblDemandaContradaPonta = New System.Windows.Forms.Label()
        Me.lblDemandaContrada = New System.Windows.Forms.Label()
        Me.lblQuadraEntrega = New System.Windows.Forms.Label()
        Me.lblDistritoEntrega = New System.Windows.Forms.Label()
        Me.txtDistritoEntrega = New System.Windows.Forms.TextBox()
        Me.chkEnderecoEntrega = New System.Windows.Forms.CheckBox()
        Me.txtEnderecoEntrega = New System.Windows.Forms.TextBox()
        Me.btnLimpaEnderecoEntrega = New System.Windows.Forms.Button()
        Me.btnLocalizaEnderecoEntrega = New System.Windows.Forms.Button()
        Me.txtCodigoEnderecoEntrega = New System.Windows.Forms.TextBox()
        Me.lblEnderecoEntrega = New System.Windows.Forms.Label()
        Me.lblComplementoEntrega = New System.Windows.Forms.Label()
        Me.txtComplementoEntrega = New System.Windows.Forms.TextBox()
        Me.txtNumeroEntrega = New System.Windows.Forms.TextBox()
        Me.lblNumeroEntrega = New System.Windows.Forms.Label()
        Me.txtBairroEntrega = New System.Windows.Forms.TextBox()
        Me.lblBairroEntrega = New System.Windows.Forms.Label()
        Me.txtCepEntrega = New System.Windows.Forms.MaskedTextBox()
        Me.txtCodPrincipalAgrupa = New System.Windows.Forms.TextBox()
        Me.txtSequenciaUCAgrupamento = New System.Windows.Forms.TextBox()
        Me.lblSequenciaUCAgrupamento = New System.Windows.Forms.Label()
        Me.tpgHistorico = New System.Windows.Forms.TabPage()
        Me.gbxHistorico = New System.Windows.Forms.GroupBox()
        Me.btnHistoricoFatwin = New System.Windows.Forms.Button()
        Me.btnAdicionaHistorico = New System.Windows.Forms.Button()
        Me.lblDescricaoHistorico = New System.Windows.Forms.Label()
        Me.txtDescr_historico = New System.Windows.Forms.TextBox()
        Me.txtHistorico = New System.Windows.Forms.TextBox()
        Me.txtRotaUCAgrupamento = New System.Windows.Forms.TextBox()
        Me.lblRotaUCAgrupamento = New System.Windows.Forms.Label()
        Me.txtNomeUCAgrupamento = New System.Windows.Forms.TextBox()
        Me.gbxAgrupamento = New System.Windows.Forms.GroupBox()
        Me.btnExcluirUCAgrupamento = New System.Windows.Forms.Button()
        Me.btnLocalizarUCAgrupamento = New System.Windows.Forms.Button()
        Me.txtCodigoUCAgrupamento = New System.Windows.Forms.TextBox()
        Me.lblCodigoUCAgrupamento = New System.Windows.Forms.Label()
        Me.tssSeparador001 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPesquisar = New System.Windows.Forms.ToolStripButton()
        Me.tssSeparador002 = New System.Windows.Forms.ToolStripSeparator()
        Me.tpgMedicao = New System.Windows.Forms.TabPage()
        Me.gbxMedidor = New System.Windows.Forms.GroupBox()
        Me.txtLeiturakWh = New System.Windows.Forms.TextBox()
        Me.lblUltimaLeituaMedidor = New System.Windows.Forms.Label()
        Me.txtNumeroMedidor = New System.Windows.Forms.TextBox()
        Me.btnLimparFormMedidor = New System.Windows.Forms.Button()
        Me.btnLocalizarMedidor = New System.Windows.Forms.Button()
        Me.txtCodigoMedidor = New System.Windows.Forms.TextBox()
        Me.txtConstanteMedidor = New System.Windows.Forms.TextBox()
        Me.lblContanteMedidor = New System.Windows.Forms.Label()
        Me.txtModeloMedidor = New System.Windows.Forms.TextBox()
        Me.lblModeloMedidor = New System.Windows.Forms.Label()
        Me.lblNumeroMedidor = New System.Windows.Forms.Label()
        Me.lblCodigoMedidor = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtDataInstalacaoMedidor = New System.Windows.Forms.TextBox()
        Me.lblDataInstalacaoMedidor = New System.Windows.Forms.Label()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tsbExcluir = New System.Windows.Forms.ToolStripButton()
        Me.tsbNovo = New System.Windows.Forms.ToolStripButton()
        Me.txtUnidIdFatwin = New System.Windows.Forms.TextBox()
        Me.tsMenuPrincipal = New System.Windows.Forms.ToolStrip()
        Me.tsbSalvar = New System.Windows.Forms.ToolStripButton()
        Me.tsbCancelar = New System.Windows.Forms.ToolStripButton()
        Me.cmbAgrupamento = New System.Windows.Forms.ComboBox()
        Me.gpxGrupoAgrupamento = New System.Windows.Forms.GroupBox()
        Me.tpgAgrupamento = New System.Windows.Forms.TabPage()
        Me.txtDemandaFP = New System.Windows.Forms.TextBox()
        Me.txtClasseTarifaria = New System.Windows.Forms.TextBox()
        Me.dtpDataContrato = New System.Windows.Forms.DateTimePicker()
        Me.txtIE = New System.Windows.Forms.TextBox()
        Me.txtSituacao = New System.Windows.Forms.TextBox()
        Me.txtCpfCnpj = New System.Windows.Forms.MaskedTextBox()
        Me.cmbRota = New System.Windows.Forms.ComboBox()
        Me.txtTipoPessoa = New System.Windows.Forms.TextBox()
        Me.lblSequencia = New System.Windows.Forms.Label()
        Me.lblIE = New System.Windows.Forms.Label()
        Me.btnLimparRotaSequencia = New System.Windows.Forms.Button()
        Me.btnBuscaRotaSequencia = New System.Windows.Forms.Button()
        Me.lblCpfCnpj = New System.Windows.Forms.Label()
        Me.txtSequencia = New System.Windows.Forms.TextBox()
        Me.lblRg = New System.Windows.Forms.Label()
        Me.txtNomeConsumidor = New System.Windows.Forms.TextBox()
        Me.txtRg = New System.Windows.Forms.TextBox()
        Me.btnLimpaConsumidor = New System.Windows.Forms.Button()
        Me.btnPesquisarConsumidor = New System.Windows.Forms.Button()
        Me.lblTipoPessoa = New System.Windows.Forms.Label()
        Me.txtCodigoConsumidor = New System.Windows.Forms.TextBox()
        Me.lblCodigoConsumidor = New System.Windows.Forms.Label()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.cmbGrupo = New System.Windows.Forms.ComboBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.lblCelular = New System.Windows.Forms.Label()
        Me.cmbClasse = New System.Windows.Forms.ComboBox()
        Me.lblClasseTarifaria = New System.Windows.Forms.Label()
        Me.lblClasse = New System.Windows.Forms.Label()
        Me.txtTelefone = New System.Windows.Forms.TextBox()
        Me.lblRota = New System.Windows.Forms.Label()
        Me.lblSituacao = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtCelular = New System.Windows.Forms.TextBox()
        Me.lblDataCadastro = New System.Windows.Forms.Label()
        Me.dtpCadastro = New System.Windows.Forms.DateTimePicker()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.lblCodigoUC = New System.Windows.Forms.Label()
        Me.tclDadosUC = New System.Windows.Forms.TabControl()
        Me.tpgDados = New System.Windows.Forms.TabPage()
        Me.gpxIdentificacao = New System.Windows.Forms.GroupBox()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.lblNome = New System.Windows.Forms.Label()
        Me.lblTelefone = New System.Windows.Forms.Label()
        Me.gpxDadosBancarios = New System.Windows.Forms.GroupBox()
        Me.cmbBanco = New System.Windows.Forms.ComboBox()
        Me.txtContaCorrente = New System.Windows.Forms.TextBox()
        Me.txtAgencia = New System.Windows.Forms.TextBox()
        Me.lblContaCorrente = New System.Windows.Forms.Label()
        Me.lblAgencia = New System.Windows.Forms.Label()
        Me.lblBanco = New System.Windows.Forms.Label()
        Me.tpgEnderecos = New System.Windows.Forms.TabPage()
        Me.gbxEnderecoUC = New System.Windows.Forms.GroupBox()
        Me.btnAdicionaLogradouro = New System.Windows.Forms.Button()
        Me.txtLote = New System.Windows.Forms.TextBox()
        Me.lblLote = New System.Windows.Forms.Label()
        Me.txtQuadra = New System.Windows.Forms.TextBox()
        Me.lblQuadra = New System.Windows.Forms.Label()
        Me.lblComplemento = New System.Windows.Forms.Label()
        Me.lblDistrito = New System.Windows.Forms.Label()
        Me.txtDistrito = New System.Windows.Forms.TextBox()
        Me.txtEndereco = New System.Windows.Forms.TextBox()
        Me.btnLimparFormEndereco = New System.Windows.Forms.Button()
        Me.lblEndereco = New System.Windows.Forms.Label()
        Me.btnLocalizaEndereco = New System.Windows.Forms.Button()
        Me.txtCodigoEndereco = New System.Windows.Forms.TextBox()
        Me.txtComplemento = New System.Windows.Forms.TextBox()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.lblNumero = New System.Windows.Forms.Label()
        Me.txtBairro = New System.Windows.Forms.TextBox()
        Me.lblBairro = New System.Windows.Forms.Label()
        Me.txtCep = New System.Windows.Forms.MaskedTextBox()
        Me.txtUf = New System.Windows.Forms.TextBox()
        Me.txtMunicipio = New System.Windows.Forms.TextBox()
        Me.lblUF = New System.Windows.Forms.Label()
        Me.lblMuncipio = New System.Windows.Forms.Label()
        Me.lblCEP = New System.Windows.Forms.Label()
        Me.txtCodPrincipalEnd = New System.Windows.Forms.TextBox()
        Me.gbxEnderecoEntrega = New System.Windows.Forms.GroupBox()
        Me.txtUfEntrega = New System.Windows.Forms.TextBox()
        Me.txtMunicipioEntrega = New System.Windows.Forms.TextBox()
        Me.lblUFEntrega = New System.Windows.Forms.Label()
        Me.lblMunicipioEntrega = New System.Windows.Forms.Label()
        Me.lblCepEntrega = New System.Windows.Forms.Label()
        Me.txtCodPrincipalEndEntrega = New System.Windows.Forms.TextBox()
        Me.tpgContratos = New System.Windows.Forms.TabPage()
        Me.gbxContratos = New System.Windows.Forms.GroupBox()
        Me.lblDataContrato = New System.Windows.Forms.Label()
        Me.tpgParametros = New System.Windows.Forms.TabPage()
        Me.gbxLivres = New System.Windows.Forms.GroupBox()
        Me.chkLivreEspecial = New System.Windows.Forms.CheckBox()
        Me.chkLivre = New System.Windows.Forms.CheckBox()
        Me.gbxTritubos = New System.Windows.Forms.GroupBox()
        Me.chkCofinsTUSDkWLido = New System.Windows.Forms.CheckBox()
        Me.chkCofinsTUSDkWFaturado = New System.Windows.Forms.CheckBox()
        Me.chkCofinsTUSDMWh = New System.Windows.Forms.CheckBox()
        Me.chkCofinsTE = New System.Windows.Forms.CheckBox()
        Me.chkCofinsIsento = New System.Windows.Forms.CheckBox()
        Me.chkPisTUSDkWLido = New System.Windows.Forms.CheckBox()
        Me.chkPisTUSDkWFaturado = New System.Windows.Forms.CheckBox()
        Me.chkPisTUSDMWh = New System.Windows.Forms.CheckBox()
        Me.chkPisTE = New System.Windows.Forms.CheckBox()
        Me.chkPisIsento = New System.Windows.Forms.CheckBox()
        Me.chkIcmsTUSDkWLido = New System.Windows.Forms.CheckBox()
        Me.chkIcmsTUSDkWFaturado = New System.Windows.Forms.CheckBox()
        Me.chkIcmsTUSDMWh = New System.Windows.Forms.CheckBox()
        Me.chkIcmsTE = New System.Windows.Forms.CheckBox()
        Me.chkIcmsIsento = New System.Windows.Forms.CheckBox()
        Me.GroupCheck = New System.Windows.Forms.GroupBox()
        Me.chkAliquotaDiferente = New System.Windows.Forms.CheckBox()
        Me.chkPagamentoDuvidoso = New System.Windows.Forms.CheckBox()
        Me.chkVencimentoProxMes = New System.Windows.Forms.CheckBox()
        Me.chkIsentoIluminacao = New System.Windows.Forms.CheckBox()
        Me.chkVipTecnico = New System.Windows.Forms.CheckBox()
        Me.chkVipComercial = New System.Windows.Forms.CheckBox()
        Me.chkQH = New System.Windows.Forms.CheckBox()
        Me.chkPagamentoGoverno = New System.Windows.Forms.CheckBox()
        Me.chkAparelhoSaude = New System.Windows.Forms.CheckBox()
        Me.gbxDadosUnidadeConsumidora = New System.Windows.Forms.GroupBox()
        Me.chkLivreParcialmente = New System.Windows.Forms.CheckBox()
        Me.rbtLivreAzul = New System.Windows.Forms.RadioButton()
        Me.rbtLivreVerde = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.GroupCombo.SuspendLayout()
        Me.tpbInformacoes.SuspendLayout()
        Me.tpgHistorico.SuspendLayout()
        Me.gbxHistorico.SuspendLayout()
        Me.gbxAgrupamento.SuspendLayout()
        Me.tpgMedicao.SuspendLayout()
        Me.gbxMedidor.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tsMenuPrincipal.SuspendLayout()
        Me.gpxGrupoAgrupamento.SuspendLayout()
        Me.tpgAgrupamento.SuspendLayout()
        Me.tclDadosUC.SuspendLayout()
        Me.tpgDados.SuspendLayout()
        Me.gpxIdentificacao.SuspendLayout()
        Me.gpxDadosBancarios.SuspendLayout()
        Me.tpgEnderecos.SuspendLayout()
        Me.gbxEnderecoUC.SuspendLayout()
        Me.gbxEnderecoEntrega.SuspendLayout()
        Me.tpgContratos.SuspendLayout()
        Me.gbxContratos.SuspendLayout()
        Me.tpgParametros.SuspendLayout()
        Me.gbxLivres.SuspendLayout()
        Me.gbxTritubos.SuspendLayout()
        Me.GroupCheck.SuspendLayout()
        Me.gbxDadosUnidadeConsumidora.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCodigoPrincipal
        '
        Me.txtCodigoPrincipal.Enabled = False
        Me.txtCodigoPrincipal.Location = New System.Drawing.Point(631, 18)
        Me.txtCodigoPrincipal.Name = "txtCodigoPrincipal"
        Me.txtCodigoPrincipal.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoPrincipal.TabIndex = 21
        Me.txtCodigoPrincipal.TabStop = False
        Me.txtCodigoPrincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodigoPrincipal.Visible = False
        '
        'btnPesquisarCnae
        '
        Me.btnPesquisarCnae.Image = CType(resources.GetObject("btnPesquisarCnae.Image"), System.Drawing.Image)
        Me.btnPesquisarCnae.Location = New System.Drawing.Point(174, 108)
        Me.btnPesquisarCnae.Name = "btnPesquisarCnae"
        Me.btnPesquisarCnae.Size = New System.Drawing.Size(24, 25)
        Me.btnPesquisarCnae.TabIndex = 16
        Me.btnPesquisarCnae.UseVisualStyleBackColor = True
        '
        'txtCodigoCnae
        '
        Me.txtCodigoCnae.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoCnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoCnae.Location = New System.Drawing.Point(204, 109)
        Me.txtCodigoCnae.Name = "txtCodigoCnae"
        Me.txtCodigoCnae.ReadOnly = True
        Me.txtCodigoCnae.Size = New System.Drawing.Size(70, 23)
        Me.txtCodigoCnae.TabIndex = 17
        '
        'GroupCombo
        '
        Me.GroupCombo.Controls.Add(Me.btnPesquisarCnae)
        Me.GroupCombo.Controls.Add(Me.txtCodigoCnae)
        Me.GroupCombo.Controls.Add(Me.txtIdCnae)
        Me.GroupCombo.Controls.Add(Me.txtDescricaoCnae)
        Me.GroupCombo.Controls.Add(Me.lblCnae)
        Me.GroupCombo.Controls.Add(Me.txtPerdas)
        Me.GroupCombo.Controls.Add(Me.lblPerdas)
        Me.GroupCombo.Controls.Add(Me.lblRegiao)
        Me.GroupCombo.Controls.Add(Me.lblTipoLigacao)
        Me.GroupCombo.Controls.Add(Me.lblTensao)
        Me.GroupCombo.Controls.Add(Me.lblTipoFase)
        Me.GroupCombo.Controls.Add(Me.lblFaseLigacao)
        Me.GroupCombo.Controls.Add(Me.lblConjunto)
        Me.GroupCombo.Controls.Add(Me.cmbRegiao)
        Me.GroupCombo.Controls.Add(Me.cmbTensao)
        Me.GroupCombo.Controls.Add(Me.cmbTipoFase)
        Me.GroupCombo.Controls.Add(Me.cmbFaseLigacao)
        Me.GroupCombo.Controls.Add(Me.cmbTipoLigacao)
        Me.GroupCombo.Controls.Add(Me.cmbConjunto)
        Me.GroupCombo.Location = New System.Drawing.Point(6, 6)
        Me.GroupCombo.Name = "GroupCombo"
        Me.GroupCombo.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupCombo.Size = New System.Drawing.Size(649, 171)
        Me.GroupCombo.TabIndex = 0
        Me.GroupCombo.TabStop = False
        '
        'txtIdCnae
        '
        Me.txtIdCnae.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdCnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdCnae.Location = New System.Drawing.Point(118, 109)
        Me.txtIdCnae.Name = "txtIdCnae"
        Me.txtIdCnae.Size = New System.Drawing.Size(50, 23)
        Me.txtIdCnae.TabIndex = 15
        Me.txtIdCnae.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescricaoCnae
        '
        Me.txtDescricaoCnae.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescricaoCnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricaoCnae.Location = New System.Drawing.Point(280, 109)
        Me.txtDescricaoCnae.Name = "txtDescricaoCnae"
        Me.txtDescricaoCnae.ReadOnly = True
        Me.txtDescricaoCnae.Size = New System.Drawing.Size(351, 23)
        Me.txtDescricaoCnae.TabIndex = 18
        '
        'lblCnae
        '
        Me.lblCnae.AutoSize = True
        Me.lblCnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnae.Location = New System.Drawing.Point(71, 112)
        Me.lblCnae.Name = "lblCnae"
        Me.lblCnae.Size = New System.Drawing.Size(41, 15)
        Me.lblCnae.TabIndex = 14
        Me.lblCnae.Text = "CNAE:"
        '
        'txtPerdas
        '
        Me.txtPerdas.AccessibleDescription = "Demanda Contratada"
        Me.txtPerdas.Location = New System.Drawing.Point(531, 80)
        Me.txtPerdas.MaxLength = 50
        Me.txtPerdas.Name = "txtPerdas"
        Me.txtPerdas.Size = New System.Drawing.Size(100, 23)
        Me.txtPerdas.TabIndex = 13
        Me.txtPerdas.Text = "0"
        Me.txtPerdas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPerdas
        '
        Me.lblPerdas.AutoSize = True
        Me.lblPerdas.Location = New System.Drawing.Point(480, 83)
        Me.lblPerdas.Name = "lblPerdas"
        Me.lblPerdas.Size = New System.Drawing.Size(45, 15)
        Me.lblPerdas.TabIndex = 12
        Me.lblPerdas.Text = "Perdas:"
        '
        'lblRegiao
        '
        Me.lblRegiao.AutoSize = True
        Me.lblRegiao.Location = New System.Drawing.Point(479, 54)
        Me.lblRegiao.Name = "lblRegiao"
        Me.lblRegiao.Size = New System.Drawing.Size(46, 15)
        Me.lblRegiao.TabIndex = 8
        Me.lblRegiao.Text = "Região:"
        '
        'lblTipoLigacao
        '
        Me.lblTipoLigacao.AutoSize = True
        Me.lblTipoLigacao.Location = New System.Drawing.Point(18, 54)
        Me.lblTipoLigacao.Name = "lblTipoLigacao"
        Me.lblTipoLigacao.Size = New System.Drawing.Size(94, 15)
        Me.lblTipoLigacao.TabIndex = 2
        Me.lblTipoLigacao.Text = "Tipo de Ligação:"
        '
        'lblTensao
        '
        Me.lblTensao.AutoSize = True
        Me.lblTensao.Location = New System.Drawing.Point(271, 54)
        Me.lblTensao.Name = "lblTensao"
        Me.lblTensao.Size = New System.Drawing.Size(48, 15)
        Me.lblTensao.TabIndex = 6
        Me.lblTensao.Text = "Tensão:"
        '
        'lblTipoFase
        '
        Me.lblTipoFase.AutoSize = True
        Me.lblTipoFase.Location = New System.Drawing.Point(259, 83)
        Me.lblTipoFase.Name = "lblTipoFase"
        Me.lblTipoFase.Size = New System.Drawing.Size(60, 15)
        Me.lblTipoFase.TabIndex = 10
        Me.lblTipoFase.Text = "Tipo Fase:"
        '
        'lblFaseLigacao
        '
        Me.lblFaseLigacao.AutoSize = True
        Me.lblFaseLigacao.Location = New System.Drawing.Point(35, 83)
        Me.lblFaseLigacao.Name = "lblFaseLigacao"
        Me.lblFaseLigacao.Size = New System.Drawing.Size(77, 15)
        Me.lblFaseLigacao.TabIndex = 4
        Me.lblFaseLigacao.Text = "Fase Ligação:"
        '
        'lblConjunto
        '
        Me.lblConjunto.AutoSize = True
        Me.lblConjunto.Location = New System.Drawing.Point(52, 25)
        Me.lblConjunto.Name = "lblConjunto"
        Me.lblConjunto.Size = New System.Drawing.Size(60, 15)
        Me.lblConjunto.TabIndex = 0
        Me.lblConjunto.Text = "Conjunto:"
        '
        'cmbRegiao
        '
        Me.cmbRegiao.AccessibleDescription = "Região"
        Me.cmbRegiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRegiao.FormattingEnabled = True
        Me.cmbRegiao.Items.AddRange(New Object() {"Urbana", "Rural"})
        Me.cmbRegiao.Location = New System.Drawing.Point(531, 51)
        Me.cmbRegiao.Name = "cmbRegiao"
        Me.cmbRegiao.Size = New System.Drawing.Size(100, 23)
        Me.cmbRegiao.TabIndex = 9
        '
        'cmbTensao
        '
        Me.cmbTensao.AccessibleDescription = "Tensão"
        Me.cmbTensao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTensao.FormattingEnabled = True
        Me.cmbTensao.Location = New System.Drawing.Point(325, 51)
        Me.cmbTensao.Name = "cmbTensao"
        Me.cmbTensao.Size = New System.Drawing.Size(100, 23)
        Me.cmbTensao.TabIndex = 7
        '
        'cmbTipoFase
        '
        Me.cmbTipoFase.AccessibleDescription = "Tipo Fase"
        Me.cmbTipoFase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoFase.FormattingEnabled = True
        Me.cmbTipoFase.Items.AddRange(New Object() {"Monofásico", "Bifásico", "Trifásico"})
        Me.cmbTipoFase.Location = New System.Drawing.Point(325, 80)
        Me.cmbTipoFase.Name = "cmbTipoFase"
        Me.cmbTipoFase.Size = New System.Drawing.Size(100, 23)
        Me.cmbTipoFase.TabIndex = 11
        '
        'cmbFaseLigacao
        '
        Me.cmbFaseLigacao.AccessibleDescription = "Fase de Ligação"
        Me.cmbFaseLigacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFaseLigacao.FormattingEnabled = True
        Me.cmbFaseLigacao.Items.AddRange(New Object() {"", "AN", "BN", "CN", "ABN", "ACN", "BCN", "ABCN", "AB", "AC", "BC", "ABC"})
        Me.cmbFaseLigacao.Location = New System.Drawing.Point(118, 80)
        Me.cmbFaseLigacao.Name = "cmbFaseLigacao"
        Me.cmbFaseLigacao.Size = New System.Drawing.Size(100, 23)
        Me.cmbFaseLigacao.TabIndex = 5
        '
        'cmbTipoLigacao
        '
        Me.cmbTipoLigacao.AccessibleDescription = "Tipo de Ligação"
        Me.cmbTipoLigacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoLigacao.FormattingEnabled = True
        Me.cmbTipoLigacao.Items.AddRange(New Object() {"Aérea", "Subterrânea"})
        Me.cmbTipoLigacao.Location = New System.Drawing.Point(118, 51)
        Me.cmbTipoLigacao.Name = "cmbTipoLigacao"
        Me.cmbTipoLigacao.Size = New System.Drawing.Size(100, 23)
        Me.cmbTipoLigacao.TabIndex = 3
        '
        'cmbConjunto
        '
        Me.cmbConjunto.AccessibleDescription = "Conjunto"
        Me.cmbConjunto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConjunto.FormattingEnabled = True
        Me.cmbConjunto.Location = New System.Drawing.Point(118, 22)
        Me.cmbConjunto.Name = "cmbConjunto"
        Me.cmbConjunto.Size = New System.Drawing.Size(513, 23)
        Me.cmbConjunto.TabIndex = 1
        '
        'txtLoteEntrega
        '
        Me.txtLoteEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoteEntrega.Location = New System.Drawing.Point(601, 109)
        Me.txtLoteEntrega.Name = "txtLoteEntrega"
        Me.txtLoteEntrega.Size = New System.Drawing.Size(30, 23)
        Me.txtLoteEntrega.TabIndex = 24
        '
        'lblLoteEntrega
        '
        Me.lblLoteEntrega.AutoSize = True
        Me.lblLoteEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoteEntrega.Location = New System.Drawing.Point(562, 112)
        Me.lblLoteEntrega.Name = "lblLoteEntrega"
        Me.lblLoteEntrega.Size = New System.Drawing.Size(33, 15)
        Me.lblLoteEntrega.TabIndex = 23
        Me.lblLoteEntrega.Text = "Lote:"
        '
        'tpbInformacoes
        '
        Me.tpbInformacoes.BackColor = System.Drawing.SystemColors.Control
        Me.tpbInformacoes.Controls.Add(Me.GroupCombo)
        Me.tpbInformacoes.Location = New System.Drawing.Point(4, 24)
        Me.tpbInformacoes.Name = "tpbInformacoes"
        Me.tpbInformacoes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpbInformacoes.Size = New System.Drawing.Size(661, 302)
        Me.tpbInformacoes.TabIndex = 3
        Me.tpbInformacoes.Text = "Informações"
        '
        'txtDemandaPonta
        '
        Me.txtDemandaPonta.AccessibleDescription = "Demanda na Ponta"
        Me.txtDemandaPonta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDemandaPonta.Location = New System.Drawing.Point(137, 51)
        Me.txtDemandaPonta.MaxLength = 50
        Me.txtDemandaPonta.Name = "txtDemandaPonta"
        Me.txtDemandaPonta.Size = New System.Drawing.Size(100, 23)
        Me.txtDemandaPonta.TabIndex = 3
        Me.txtDemandaPonta.Text = "0"
        Me.txtDemandaPonta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDemandaContratada
        '
        Me.txtDemandaContratada.AccessibleDescription = "Demanda Contratada"
        Me.txtDemandaContratada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDemandaContratada.Location = New System.Drawing.Point(137, 22)
        Me.txtDemandaContratada.MaxLength = 50
        Me.txtDemandaContratada.Name = "txtDemandaContratada"
        Me.txtDemandaContratada.Size = New System.Drawing.Size(100, 23)
        Me.txtDemandaContratada.TabIndex = 1
        Me.txtDemandaContratada.Text = "0"
        Me.txtDemandaContratada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDemandaContradaForaPonta
        '
        Me.lblDemandaContradaForaPonta.AutoSize = True
        Me.lblDemandaContradaForaPonta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemandaContradaForaPonta.Location = New System.Drawing.Point(253, 25)
        Me.lblDemandaContradaForaPonta.Name = "lblDemandaContradaForaPonta"
        Me.lblDemandaContradaForaPonta.Size = New System.Drawing.Size(137, 15)
        Me.lblDemandaContradaForaPonta.TabIndex = 4
        Me.lblDemandaContradaForaPonta.Text = "Demanda Fora de Ponta:"
        '
        'txtQuadraEntrega
        '
        Me.txtQuadraEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuadraEntrega.Location = New System.Drawing.Point(526, 109)
        Me.txtQuadraEntrega.Name = "txtQuadraEntrega"
        Me.txtQuadraEntrega.Size = New System.Drawing.Size(30, 23)
        Me.txtQuadraEntrega.TabIndex = 22
        '
        'lblDemandaContradaPonta
        '
        Me.lblDemandaContradaPonta.AutoSize = True
        Me.lblDemandaContradaPonta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemandaContradaPonta.Location = New System.Drawing.Point(20, 54)
        Me.lblDemandaContradaPonta.Name = "lblDemandaContradaPonta"
        Me.lblDemandaContradaPonta.Size = New System.Drawing.Size(111, 15)
        Me.lblDemandaContradaPonta.TabIndex = 2
        Me.lblDemandaContradaPonta.Text = "Demanda na Ponta:"
        '
        'lblDemandaContrada
        '
        Me.lblDemandaContrada.AutoSize = True
        Me.lblDemandaContrada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemandaContrada.Location = New System.Drawing.Point(18, 25)
        Me.lblDemandaContrada.Name = "lblDemandaContrada"
        Me.lblDemandaContrada.Size = New System.Drawing.Size(113, 15)
        Me.lblDemandaContrada.TabIndex = 0
        Me.lblDemandaContrada.Text = "Deman. Contratada:"
        '
        'lblQuadraEntrega
        '
        Me.lblQuadraEntrega.AutoSize = True
        Me.lblQuadraEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuadraEntrega.Location = New System.Drawing.Point(471, 112)
        Me.lblQuadraEntrega.Name = "lblQuadraEntrega"
        Me.lblQuadraEntrega.Size = New System.Drawing.Size(49, 15)
        Me.lblQuadraEntrega.TabIndex = 21
        Me.lblQuadraEntrega.Text = "Quadra:"
        '
        'lblDistritoEntrega
        '
        Me.lblDistritoEntrega.AutoSize = True
        Me.lblDistritoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistritoEntrega.Location = New System.Drawing.Point(57, 83)
        Me.lblDistritoEntrega.Name = "lblDistritoEntrega"
        Me.lblDistritoEntrega.Size = New System.Drawing.Size(48, 15)
        Me.lblDistritoEntrega.TabIndex = 12
        Me.lblDistritoEntrega.Text = "Distrito:"
        '
        'txtDistritoEntrega
        '
        Me.txtDistritoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistritoEntrega.Location = New System.Drawing.Point(111, 80)
        Me.txtDistritoEntrega.Name = "txtDistritoEntrega"
        Me.txtDistritoEntrega.ReadOnly = True
        Me.txtDistritoEntrega.Size = New System.Drawing.Size(276, 23)
        Me.txtDistritoEntrega.TabIndex = 13
        '
        'chkEnderecoEntrega
        '
        Me.chkEnderecoEntrega.AutoSize = True
        Me.chkEnderecoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnderecoEntrega.Location = New System.Drawing.Point(146, -2)
        Me.chkEnderecoEntrega.Name = "chkEnderecoEntrega"
        Me.chkEnderecoEntrega.Size = New System.Drawing.Size(154, 19)
        Me.chkEnderecoEntrega.TabIndex = 0
        Me.chkEnderecoEntrega.Text = "Usar o mesmo endereço"
        Me.chkEnderecoEntrega.UseVisualStyleBackColor = True
        '
        'txtEnderecoEntrega
        '
        Me.txtEnderecoEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.txtEnderecoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnderecoEntrega.Location = New System.Drawing.Point(220, 22)
        Me.txtEnderecoEntrega.Name = "txtEnderecoEntrega"
        Me.txtEnderecoEntrega.ReadOnly = True
        Me.txtEnderecoEntrega.Size = New System.Drawing.Size(411, 23)
        Me.txtEnderecoEntrega.TabIndex = 5
        '
        'btnLimpaEnderecoEntrega
        '
        Me.btnLimpaEnderecoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpaEnderecoEntrega.Image = CType(resources.GetObject("btnLimpaEnderecoEntrega.Image"), System.Drawing.Image)
        Me.btnLimpaEnderecoEntrega.Location = New System.Drawing.Point(190, 21)
        Me.btnLimpaEnderecoEntrega.Name = "btnLimpaEnderecoEntrega"
        Me.btnLimpaEnderecoEntrega.Size = New System.Drawing.Size(24, 25)
        Me.btnLimpaEnderecoEntrega.TabIndex = 4
        Me.btnLimpaEnderecoEntrega.TabStop = False
        Me.btnLimpaEnderecoEntrega.UseVisualStyleBackColor = True
        '
        'btnLocalizaEnderecoEntrega
        '
        Me.btnLocalizaEnderecoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocalizaEnderecoEntrega.Image = CType(resources.GetObject("btnLocalizaEnderecoEntrega.Image"), System.Drawing.Image)
        Me.btnLocalizaEnderecoEntrega.Location = New System.Drawing.Point(167, 21)
        Me.btnLocalizaEnderecoEntrega.Name = "btnLocalizaEnderecoEntrega"
        Me.btnLocalizaEnderecoEntrega.Size = New System.Drawing.Size(24, 25)
        Me.btnLocalizaEnderecoEntrega.TabIndex = 3
        Me.btnLocalizaEnderecoEntrega.TabStop = False
        Me.btnLocalizaEnderecoEntrega.UseVisualStyleBackColor = True
        '
        'txtCodigoEnderecoEntrega
        '
        Me.txtCodigoEnderecoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoEnderecoEntrega.Location = New System.Drawing.Point(111, 22)
        Me.txtCodigoEnderecoEntrega.Name = "txtCodigoEnderecoEntrega"
        Me.txtCodigoEnderecoEntrega.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoEnderecoEntrega.TabIndex = 2
        Me.txtCodigoEnderecoEntrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEnderecoEntrega
        '
        Me.lblEnderecoEntrega.AutoSize = True
        Me.lblEnderecoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnderecoEntrega.Location = New System.Drawing.Point(46, 25)
        Me.lblEnderecoEntrega.Name = "lblEnderecoEntrega"
        Me.lblEnderecoEntrega.Size = New System.Drawing.Size(59, 15)
        Me.lblEnderecoEntrega.TabIndex = 1
        Me.lblEnderecoEntrega.Text = "Endereço:"
        '
        'lblComplementoEntrega
        '
        Me.lblComplementoEntrega.AutoSize = True
        Me.lblComplementoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplementoEntrega.Location = New System.Drawing.Point(18, 112)
        Me.lblComplementoEntrega.Name = "lblComplementoEntrega"
        Me.lblComplementoEntrega.Size = New System.Drawing.Size(87, 15)
        Me.lblComplementoEntrega.TabIndex = 18
        Me.lblComplementoEntrega.Text = "Complemento:"
        '
        'txtComplementoEntrega
        '
        Me.txtComplementoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplementoEntrega.Location = New System.Drawing.Point(111, 109)
        Me.txtComplementoEntrega.Name = "txtComplementoEntrega"
        Me.txtComplementoEntrega.Size = New System.Drawing.Size(344, 23)
        Me.txtComplementoEntrega.TabIndex = 19
        '
        'txtNumeroEntrega
        '
        Me.txtNumeroEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroEntrega.Location = New System.Drawing.Point(581, 80)
        Me.txtNumeroEntrega.Name = "txtNumeroEntrega"
        Me.txtNumeroEntrega.Size = New System.Drawing.Size(50, 23)
        Me.txtNumeroEntrega.TabIndex = 17
        '
        'lblNumeroEntrega
        '
        Me.lblNumeroEntrega.AutoSize = True
        Me.lblNumeroEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroEntrega.Location = New System.Drawing.Point(521, 83)
        Me.lblNumeroEntrega.Name = "lblNumeroEntrega"
        Me.lblNumeroEntrega.Size = New System.Drawing.Size(54, 15)
        Me.lblNumeroEntrega.TabIndex = 16
        Me.lblNumeroEntrega.Text = "Número:"
        '
        'txtBairroEntrega
        '
        Me.txtBairroEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.txtBairroEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairroEntrega.Location = New System.Drawing.Point(111, 51)
        Me.txtBairroEntrega.Name = "txtBairroEntrega"
        Me.txtBairroEntrega.ReadOnly = True
        Me.txtBairroEntrega.Size = New System.Drawing.Size(212, 23)
        Me.txtBairroEntrega.TabIndex = 7
        '
        'lblBairroEntrega
        '
        Me.lblBairroEntrega.AutoSize = True
        Me.lblBairroEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairroEntrega.Location = New System.Drawing.Point(64, 54)
        Me.lblBairroEntrega.Name = "lblBairroEntrega"
        Me.lblBairroEntrega.Size = New System.Drawing.Size(41, 15)
        Me.lblBairroEntrega.TabIndex = 6
        Me.lblBairroEntrega.Text = "Bairro:"
        '
        'txtCepEntrega
        '
        Me.txtCepEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCepEntrega.HidePromptOnLeave = True
        Me.txtCepEntrega.Location = New System.Drawing.Point(440, 80)
        Me.txtCepEntrega.Mask = "00000-999"
        Me.txtCepEntrega.Name = "txtCepEntrega"
        Me.txtCepEntrega.ReadOnly = True
        Me.txtCepEntrega.Size = New System.Drawing.Size(65, 23)
        Me.txtCepEntrega.TabIndex = 15
        '
        'txtCodPrincipalAgrupa
        '
        Me.txtCodPrincipalAgrupa.Enabled = False
        Me.txtCodPrincipalAgrupa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPrincipalAgrupa.Location = New System.Drawing.Point(583, 51)
        Me.txtCodPrincipalAgrupa.Name = "txtCodPrincipalAgrupa"
        Me.txtCodPrincipalAgrupa.Size = New System.Drawing.Size(58, 23)
        Me.txtCodPrincipalAgrupa.TabIndex = 21
        Me.txtCodPrincipalAgrupa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCodPrincipalAgrupa.Visible = False
        '
        'txtSequenciaUCAgrupamento
        '
        Me.txtSequenciaUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSequenciaUCAgrupamento.Location = New System.Drawing.Point(312, 51)
        Me.txtSequenciaUCAgrupamento.Name = "txtSequenciaUCAgrupamento"
        Me.txtSequenciaUCAgrupamento.ReadOnly = True
        Me.txtSequenciaUCAgrupamento.Size = New System.Drawing.Size(96, 23)
        Me.txtSequenciaUCAgrupamento.TabIndex = 19
        '
        'lblSequenciaUCAgrupamento
        '
        Me.lblSequenciaUCAgrupamento.AutoSize = True
        Me.lblSequenciaUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSequenciaUCAgrupamento.Location = New System.Drawing.Point(242, 54)
        Me.lblSequenciaUCAgrupamento.Name = "lblSequenciaUCAgrupamento"
        Me.lblSequenciaUCAgrupamento.Size = New System.Drawing.Size(64, 15)
        Me.lblSequenciaUCAgrupamento.TabIndex = 20
        Me.lblSequenciaUCAgrupamento.Text = "Sequência:"
        '
        'tpgHistorico
        '
        Me.tpgHistorico.BackColor = System.Drawing.SystemColors.Control
        Me.tpgHistorico.Controls.Add(Me.gbxHistorico)
        Me.tpgHistorico.Location = New System.Drawing.Point(4, 24)
        Me.tpgHistorico.Name = "tpgHistorico"
        Me.tpgHistorico.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgHistorico.Size = New System.Drawing.Size(661, 302)
        Me.tpgHistorico.TabIndex = 5
        Me.tpgHistorico.Text = "Histórico"
        '
        'gbxHistorico
        '
        Me.gbxHistorico.Controls.Add(Me.btnHistoricoFatwin)
        Me.gbxHistorico.Controls.Add(Me.btnAdicionaHistorico)
        Me.gbxHistorico.Controls.Add(Me.lblDescricaoHistorico)
        Me.gbxHistorico.Controls.Add(Me.txtDescr_historico)
        Me.gbxHistorico.Controls.Add(Me.txtHistorico)
        Me.gbxHistorico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxHistorico.Location = New System.Drawing.Point(6, 6)
        Me.gbxHistorico.Name = "gbxHistorico"
        Me.gbxHistorico.Size = New System.Drawing.Size(647, 292)
        Me.gbxHistorico.TabIndex = 11
        Me.gbxHistorico.TabStop = False
        Me.gbxHistorico.Text = "Histórico"
        '
        'btnHistoricoFatwin
        '
        Me.btnHistoricoFatwin.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHistoricoFatwin.Image = CType(resources.GetObject("btnHistoricoFatwin.Image"), System.Drawing.Image)
        Me.btnHistoricoFatwin.Location = New System.Drawing.Point(617, 21)
        Me.btnHistoricoFatwin.Name = "btnHistoricoFatwin"
        Me.btnHistoricoFatwin.Size = New System.Drawing.Size(23, 23)
        Me.btnHistoricoFatwin.TabIndex = 18
        Me.btnHistoricoFatwin.UseVisualStyleBackColor = True
        '
        'btnAdicionaHistorico
        '
        Me.btnAdicionaHistorico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdicionaHistorico.Image = Global.Cadastro.UI.My.Resources.Resources.add1
        Me.btnAdicionaHistorico.Location = New System.Drawing.Point(594, 21)
        Me.btnAdicionaHistorico.Name = "btnAdicionaHistorico"
        Me.btnAdicionaHistorico.Size = New System.Drawing.Size(23, 23)
        Me.btnAdicionaHistorico.TabIndex = 17
        Me.btnAdicionaHistorico.TabStop = False
        Me.btnAdicionaHistorico.UseVisualStyleBackColor = True
        '
        'lblDescricaoHistorico
        '
        Me.lblDescricaoHistorico.AutoSize = True
        Me.lblDescricaoHistorico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricaoHistorico.Location = New System.Drawing.Point(15, 26)
        Me.lblDescricaoHistorico.Name = "lblDescricaoHistorico"
        Me.lblDescricaoHistorico.Size = New System.Drawing.Size(61, 15)
        Me.lblDescricaoHistorico.TabIndex = 16
        Me.lblDescricaoHistorico.Text = "Descrição:"
        '
        'txtDescr_historico
        '
        Me.txtDescr_historico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescr_historico.Location = New System.Drawing.Point(82, 22)
        Me.txtDescr_historico.Name = "txtDescr_historico"
        Me.txtDescr_historico.Size = New System.Drawing.Size(506, 23)
        Me.txtDescr_historico.TabIndex = 1
        '
        'txtHistorico
        '
        Me.txtHistorico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistorico.Location = New System.Drawing.Point(7, 53)
        Me.txtHistorico.Multiline = True
        Me.txtHistorico.Name = "txtHistorico"
        Me.txtHistorico.ReadOnly = True
        Me.txtHistorico.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHistorico.Size = New System.Drawing.Size(634, 233)
        Me.txtHistorico.TabIndex = 0
        Me.txtHistorico.TabStop = False
        '
        'txtRotaUCAgrupamento
        '
        Me.txtRotaUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRotaUCAgrupamento.Location = New System.Drawing.Point(119, 51)
        Me.txtRotaUCAgrupamento.Name = "txtRotaUCAgrupamento"
        Me.txtRotaUCAgrupamento.ReadOnly = True
        Me.txtRotaUCAgrupamento.Size = New System.Drawing.Size(117, 23)
        Me.txtRotaUCAgrupamento.TabIndex = 17
        '
        'lblRotaUCAgrupamento
        '
        Me.lblRotaUCAgrupamento.AutoSize = True
        Me.lblRotaUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotaUCAgrupamento.Location = New System.Drawing.Point(79, 54)
        Me.lblRotaUCAgrupamento.Name = "lblRotaUCAgrupamento"
        Me.lblRotaUCAgrupamento.Size = New System.Drawing.Size(34, 15)
        Me.lblRotaUCAgrupamento.TabIndex = 16
        Me.lblRotaUCAgrupamento.Text = "Rota:"
        '
        'txtNomeUCAgrupamento
        '
        Me.txtNomeUCAgrupamento.BackColor = System.Drawing.SystemColors.Control
        Me.txtNomeUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeUCAgrupamento.Location = New System.Drawing.Point(235, 22)
        Me.txtNomeUCAgrupamento.Name = "txtNomeUCAgrupamento"
        Me.txtNomeUCAgrupamento.ReadOnly = True
        Me.txtNomeUCAgrupamento.Size = New System.Drawing.Size(406, 23)
        Me.txtNomeUCAgrupamento.TabIndex = 15
        '
        'gbxAgrupamento
        '
        Me.gbxAgrupamento.Controls.Add(Me.txtCodPrincipalAgrupa)
        Me.gbxAgrupamento.Controls.Add(Me.lblSequenciaUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.txtSequenciaUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.txtRotaUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.lblRotaUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.txtNomeUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.btnExcluirUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.btnLocalizarUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.txtCodigoUCAgrupamento)
        Me.gbxAgrupamento.Controls.Add(Me.lblCodigoUCAgrupamento)
        Me.gbxAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxAgrupamento.Location = New System.Drawing.Point(6, 7)
        Me.gbxAgrupamento.Name = "gbxAgrupamento"
        Me.gbxAgrupamento.Size = New System.Drawing.Size(647, 86)
        Me.gbxAgrupamento.TabIndex = 3
        Me.gbxAgrupamento.TabStop = False
        Me.gbxAgrupamento.Text = "Agrupar com outra UC:"
        '
        'btnExcluirUCAgrupamento
        '
        Me.btnExcluirUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluirUCAgrupamento.Image = CType(resources.GetObject("btnExcluirUCAgrupamento.Image"), System.Drawing.Image)
        Me.btnExcluirUCAgrupamento.Location = New System.Drawing.Point(206, 21)
        Me.btnExcluirUCAgrupamento.Name = "btnExcluirUCAgrupamento"
        Me.btnExcluirUCAgrupamento.Size = New System.Drawing.Size(23, 23)
        Me.btnExcluirUCAgrupamento.TabIndex = 14
        Me.btnExcluirUCAgrupamento.TabStop = False
        Me.btnExcluirUCAgrupamento.UseVisualStyleBackColor = True
        '
        'btnLocalizarUCAgrupamento
        '
        Me.btnLocalizarUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocalizarUCAgrupamento.Image = CType(resources.GetObject("btnLocalizarUCAgrupamento.Image"), System.Drawing.Image)
        Me.btnLocalizarUCAgrupamento.Location = New System.Drawing.Point(183, 21)
        Me.btnLocalizarUCAgrupamento.Name = "btnLocalizarUCAgrupamento"
        Me.btnLocalizarUCAgrupamento.Size = New System.Drawing.Size(23, 23)
        Me.btnLocalizarUCAgrupamento.TabIndex = 13
        Me.btnLocalizarUCAgrupamento.TabStop = False
        Me.btnLocalizarUCAgrupamento.UseVisualStyleBackColor = True
        '
        'txtCodigoUCAgrupamento
        '
        Me.txtCodigoUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoUCAgrupamento.Location = New System.Drawing.Point(119, 22)
        Me.txtCodigoUCAgrupamento.Name = "txtCodigoUCAgrupamento"
        Me.txtCodigoUCAgrupamento.Size = New System.Drawing.Size(58, 23)
        Me.txtCodigoUCAgrupamento.TabIndex = 12
        Me.txtCodigoUCAgrupamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCodigoUCAgrupamento
        '
        Me.lblCodigoUCAgrupamento.AutoSize = True
        Me.lblCodigoUCAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoUCAgrupamento.Location = New System.Drawing.Point(17, 25)
        Me.lblCodigoUCAgrupamento.Name = "lblCodigoUCAgrupamento"
        Me.lblCodigoUCAgrupamento.Size = New System.Drawing.Size(96, 15)
        Me.lblCodigoUCAgrupamento.TabIndex = 11
        Me.lblCodigoUCAgrupamento.Text = "Código Unidade:"
        '
        'tssSeparador001
        '
        Me.tssSeparador001.Name = "tssSeparador001"
        Me.tssSeparador001.Size = New System.Drawing.Size(6, 54)
        '
        'tsbPesquisar
        '
        Me.tsbPesquisar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbPesquisar.Image = CType(resources.GetObject("tsbPesquisar.Image"), System.Drawing.Image)
        Me.tsbPesquisar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.tsbPesquisar.Name = "tsbPesquisar"
        Me.tsbPesquisar.Size = New System.Drawing.Size(61, 51)
        Me.tsbPesquisar.Text = "Pesquisar"
        Me.tsbPesquisar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSeparador002
        '
        Me.tssSeparador002.Name = "tssSeparador002"
        Me.tssSeparador002.Size = New System.Drawing.Size(6, 54)
        '
        'tpgMedicao
        '
        Me.tpgMedicao.BackColor = System.Drawing.SystemColors.Control
        Me.tpgMedicao.Controls.Add(Me.gbxMedidor)
        Me.tpgMedicao.Controls.Add(Me.GroupBox5)
        Me.tpgMedicao.Location = New System.Drawing.Point(4, 24)
        Me.tpgMedicao.Name = "tpgMedicao"
        Me.tpgMedicao.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgMedicao.Size = New System.Drawing.Size(661, 302)
        Me.tpgMedicao.TabIndex = 4
        Me.tpgMedicao.Text = "Medidor"
        '
        'gbxMedidor
        '
        Me.gbxMedidor.Controls.Add(Me.txtLeiturakWh)
        Me.gbxMedidor.Controls.Add(Me.lblUltimaLeituaMedidor)
        Me.gbxMedidor.Controls.Add(Me.txtNumeroMedidor)
        Me.gbxMedidor.Controls.Add(Me.btnLimparFormMedidor)
        Me.gbxMedidor.Controls.Add(Me.btnLocalizarMedidor)
        Me.gbxMedidor.Controls.Add(Me.txtCodigoMedidor)
        Me.gbxMedidor.Controls.Add(Me.txtConstanteMedidor)
        Me.gbxMedidor.Controls.Add(Me.lblContanteMedidor)
        Me.gbxMedidor.Controls.Add(Me.txtModeloMedidor)
        Me.gbxMedidor.Controls.Add(Me.lblModeloMedidor)
        Me.gbxMedidor.Controls.Add(Me.lblNumeroMedidor)
        Me.gbxMedidor.Controls.Add(Me.lblCodigoMedidor)
        Me.gbxMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxMedidor.Location = New System.Drawing.Point(7, 3)
        Me.gbxMedidor.Name = "gbxMedidor"
        Me.gbxMedidor.Size = New System.Drawing.Size(646, 120)
        Me.gbxMedidor.TabIndex = 0
        Me.gbxMedidor.TabStop = False
        Me.gbxMedidor.Text = "Informações de Medição"
        '
        'txtLeiturakWh
        '
        Me.txtLeiturakWh.BackColor = System.Drawing.SystemColors.Control
        Me.txtLeiturakWh.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeiturakWh.Location = New System.Drawing.Point(123, 80)
        Me.txtLeiturakWh.Name = "txtLeiturakWh"
        Me.txtLeiturakWh.ReadOnly = True
        Me.txtLeiturakWh.Size = New System.Drawing.Size(110, 23)
        Me.txtLeiturakWh.TabIndex = 11
        '
        'lblUltimaLeituaMedidor
        '
        Me.lblUltimaLeituaMedidor.AutoSize = True
        Me.lblUltimaLeituaMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaLeituaMedidor.Location = New System.Drawing.Point(6, 83)
        Me.lblUltimaLeituaMedidor.Name = "lblUltimaLeituaMedidor"
        Me.lblUltimaLeituaMedidor.Size = New System.Drawing.Size(111, 15)
        Me.lblUltimaLeituaMedidor.TabIndex = 10
        Me.lblUltimaLeituaMedidor.Text = "Última Leitura kWh:"
        '
        'txtNumeroMedidor
        '
        Me.txtNumeroMedidor.BackColor = System.Drawing.SystemColors.Control
        Me.txtNumeroMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroMedidor.Location = New System.Drawing.Point(123, 51)
        Me.txtNumeroMedidor.Name = "txtNumeroMedidor"
        Me.txtNumeroMedidor.ReadOnly = True
        Me.txtNumeroMedidor.Size = New System.Drawing.Size(110, 23)
        Me.txtNumeroMedidor.TabIndex = 5
        '
        'btnLimparFormMedidor
        '
        Me.btnLimparFormMedidor.Enabled = False
        Me.btnLimparFormMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparFormMedidor.Image = CType(resources.GetObject("btnLimparFormMedidor.Image"), System.Drawing.Image)
        Me.btnLimparFormMedidor.Location = New System.Drawing.Point(210, 21)
        Me.btnLimparFormMedidor.Name = "btnLimparFormMedidor"
        Me.btnLimparFormMedidor.Size = New System.Drawing.Size(24, 25)
        Me.btnLimparFormMedidor.TabIndex = 3
        Me.btnLimparFormMedidor.TabStop = False
        Me.btnLimparFormMedidor.UseVisualStyleBackColor = True
        Me.btnLimparFormMedidor.Visible = False
        '
        'btnLocalizarMedidor
        '
        Me.btnLocalizarMedidor.Enabled = False
        Me.btnLocalizarMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocalizarMedidor.Image = CType(resources.GetObject("btnLocalizarMedidor.Image"), System.Drawing.Image)
        Me.btnLocalizarMedidor.Location = New System.Drawing.Point(187, 21)
        Me.btnLocalizarMedidor.Name = "btnLocalizarMedidor"
        Me.btnLocalizarMedidor.Size = New System.Drawing.Size(24, 25)
        Me.btnLocalizarMedidor.TabIndex = 2
        Me.btnLocalizarMedidor.TabStop = False
        Me.btnLocalizarMedidor.UseVisualStyleBackColor = True
        Me.btnLocalizarMedidor.Visible = False
        '
        'txtCodigoMedidor
        '
        Me.txtCodigoMedidor.AccessibleDescription = "Código Medidor"
        Me.txtCodigoMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoMedidor.Location = New System.Drawing.Point(123, 22)
        Me.txtCodigoMedidor.Name = "txtCodigoMedidor"
        Me.txtCodigoMedidor.ReadOnly = True
        Me.txtCodigoMedidor.Size = New System.Drawing.Size(58, 23)
        Me.txtCodigoMedidor.TabIndex = 1
        Me.txtCodigoMedidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtConstanteMedidor
        '
        Me.txtConstanteMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConstanteMedidor.Location = New System.Drawing.Point(586, 51)
        Me.txtConstanteMedidor.Name = "txtConstanteMedidor"
        Me.txtConstanteMedidor.ReadOnly = True
        Me.txtConstanteMedidor.Size = New System.Drawing.Size(51, 23)
        Me.txtConstanteMedidor.TabIndex = 9
        Me.txtConstanteMedidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblContanteMedidor
        '
        Me.lblContanteMedidor.AutoSize = True
        Me.lblContanteMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContanteMedidor.Location = New System.Drawing.Point(516, 54)
        Me.lblContanteMedidor.Name = "lblContanteMedidor"
        Me.lblContanteMedidor.Size = New System.Drawing.Size(64, 15)
        Me.lblContanteMedidor.TabIndex = 8
        Me.lblContanteMedidor.Text = "Constante:"
        '
        'txtModeloMedidor
        '
        Me.txtModeloMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloMedidor.Location = New System.Drawing.Point(296, 51)
        Me.txtModeloMedidor.Name = "txtModeloMedidor"
        Me.txtModeloMedidor.ReadOnly = True
        Me.txtModeloMedidor.Size = New System.Drawing.Size(214, 23)
        Me.txtModeloMedidor.TabIndex = 7
        '
        'lblModeloMedidor
        '
        Me.lblModeloMedidor.AutoSize = True
        Me.lblModeloMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModeloMedidor.Location = New System.Drawing.Point(239, 54)
        Me.lblModeloMedidor.Name = "lblModeloMedidor"
        Me.lblModeloMedidor.Size = New System.Drawing.Size(51, 15)
        Me.lblModeloMedidor.TabIndex = 6
        Me.lblModeloMedidor.Text = "Modelo:"
        '
        'lblNumeroMedidor
        '
        Me.lblNumeroMedidor.AutoSize = True
        Me.lblNumeroMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroMedidor.Location = New System.Drawing.Point(63, 54)
        Me.lblNumeroMedidor.Name = "lblNumeroMedidor"
        Me.lblNumeroMedidor.Size = New System.Drawing.Size(54, 15)
        Me.lblNumeroMedidor.TabIndex = 4
        Me.lblNumeroMedidor.Text = "Número:"
        '
        'lblCodigoMedidor
        '
        Me.lblCodigoMedidor.AutoSize = True
        Me.lblCodigoMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoMedidor.Location = New System.Drawing.Point(68, 25)
        Me.lblCodigoMedidor.Name = "lblCodigoMedidor"
        Me.lblCodigoMedidor.Size = New System.Drawing.Size(49, 15)
        Me.lblCodigoMedidor.TabIndex = 0
        Me.lblCodigoMedidor.Text = "Código:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtDataInstalacaoMedidor)
        Me.GroupBox5.Controls.Add(Me.lblDataInstalacaoMedidor)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(7, 130)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(253, 49)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Datas"
        '
        'txtDataInstalacaoMedidor
        '
        Me.txtDataInstalacaoMedidor.BackColor = System.Drawing.SystemColors.Control
        Me.txtDataInstalacaoMedidor.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataInstalacaoMedidor.Location = New System.Drawing.Point(123, 19)
        Me.txtDataInstalacaoMedidor.Name = "txtDataInstalacaoMedidor"
        Me.txtDataInstalacaoMedidor.ReadOnly = True
        Me.txtDataInstalacaoMedidor.Size = New System.Drawing.Size(110, 22)
        Me.txtDataInstalacaoMedidor.TabIndex = 12
        '
        'lblDataInstalacaoMedidor
        '
        Me.lblDataInstalacaoMedidor.AutoSize = True
        Me.lblDataInstalacaoMedidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataInstalacaoMedidor.Location = New System.Drawing.Point(54, 21)
        Me.lblDataInstalacaoMedidor.Name = "lblDataInstalacaoMedidor"
        Me.lblDataInstalacaoMedidor.Size = New System.Drawing.Size(63, 15)
        Me.lblDataInstalacaoMedidor.TabIndex = 0
        Me.lblDataInstalacaoMedidor.Text = "Instalação:"
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbImprimir.Image = CType(resources.GetObject("tsbImprimir.Image"), System.Drawing.Image)
        Me.tsbImprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(57, 51)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbExcluir
        '
        Me.tsbExcluir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbExcluir.Image = CType(resources.GetObject("tsbExcluir.Image"), System.Drawing.Image)
        Me.tsbExcluir.ImageTransparentColor = System.Drawing.Color.Silver
        Me.tsbExcluir.Name = "tsbExcluir"
        Me.tsbExcluir.Size = New System.Drawing.Size(45, 51)
        Me.tsbExcluir.Text = "Excluir"
        Me.tsbExcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbNovo
        '
        Me.tsbNovo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbNovo.Image = CType(resources.GetObject("tsbNovo.Image"), System.Drawing.Image)
        Me.tsbNovo.ImageTransparentColor = System.Drawing.Color.Silver
        Me.tsbNovo.Name = "tsbNovo"
        Me.tsbNovo.Size = New System.Drawing.Size(40, 51)
        Me.tsbNovo.Text = "Novo"
        Me.tsbNovo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'txtUnidIdFatwin
        '
        Me.txtUnidIdFatwin.Enabled = False
        Me.txtUnidIdFatwin.Location = New System.Drawing.Point(575, 18)
        Me.txtUnidIdFatwin.Name = "txtUnidIdFatwin"
        Me.txtUnidIdFatwin.Size = New System.Drawing.Size(50, 23)
        Me.txtUnidIdFatwin.TabIndex = 20
        Me.txtUnidIdFatwin.TabStop = False
        Me.txtUnidIdFatwin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtUnidIdFatwin.Visible = False
        '
        'tsMenuPrincipal
        '
        Me.tsMenuPrincipal.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSalvar, Me.tsbNovo, Me.tsbExcluir, Me.tssSeparador001, Me.tsbPesquisar, Me.tssSeparador002, Me.tsbImprimir, Me.tsbCancelar})
        Me.tsMenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tsMenuPrincipal.Name = "tsMenuPrincipal"
        Me.tsMenuPrincipal.Size = New System.Drawing.Size(693, 54)
        Me.tsMenuPrincipal.TabIndex = 18
        Me.tsMenuPrincipal.Text = "ToolStrip1"
        '
        'tsbSalvar
        '
        Me.tsbSalvar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbSalvar.Image = Global.Cadastro.UI.My.Resources.Resources.accept
        Me.tsbSalvar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.tsbSalvar.Name = "tsbSalvar"
        Me.tsbSalvar.Size = New System.Drawing.Size(42, 51)
        Me.tsbSalvar.Text = "Salvar"
        Me.tsbSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbCancelar
        '
        Me.tsbCancelar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbCancelar.Image = Global.Cadastro.UI.My.Resources.Resources.remove
        Me.tsbCancelar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.tsbCancelar.Name = "tsbCancelar"
        Me.tsbCancelar.Size = New System.Drawing.Size(57, 51)
        Me.tsbCancelar.Text = "Cancelar"
        Me.tsbCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tsbCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmbAgrupamento
        '
        Me.cmbAgrupamento.AccessibleDescription = "Agrupamento"
        Me.cmbAgrupamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAgrupamento.FormattingEnabled = True
        Me.cmbAgrupamento.Location = New System.Drawing.Point(119, 22)
        Me.cmbAgrupamento.Name = "cmbAgrupamento"
        Me.cmbAgrupamento.Size = New System.Drawing.Size(522, 23)
        Me.cmbAgrupamento.TabIndex = 6
        '
        'gpxGrupoAgrupamento
        '
        Me.gpxGrupoAgrupamento.Controls.Add(Me.cmbAgrupamento)
        Me.gpxGrupoAgrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpxGrupoAgrupamento.Location = New System.Drawing.Point(6, 99)
        Me.gpxGrupoAgrupamento.Name = "gpxGrupoAgrupamento"
        Me.gpxGrupoAgrupamento.Size = New System.Drawing.Size(647, 55)
        Me.gpxGrupoAgrupamento.TabIndex = 7
        Me.gpxGrupoAgrupamento.TabStop = False
        Me.gpxGrupoAgrupamento.Text = "Grupo"
        '
        'tpgAgrupamento
        '
        Me.tpgAgrupamento.BackColor = System.Drawing.SystemColors.Control
        Me.tpgAgrupamento.Controls.Add(Me.gpxGrupoAgrupamento)
        Me.tpgAgrupamento.Controls.Add(Me.gbxAgrupamento)
        Me.tpgAgrupamento.Location = New System.Drawing.Point(4, 24)
        Me.tpgAgrupamento.Name = "tpgAgrupamento"
        Me.tpgAgrupamento.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgAgrupamento.Size = New System.Drawing.Size(661, 302)
        Me.tpgAgrupamento.TabIndex = 6
        Me.tpgAgrupamento.Text = "Agrupamento"
        '
        'txtDemandaFP
        '
        Me.txtDemandaFP.AccessibleDescription = "Demanda Fora de Ponta"
        Me.txtDemandaFP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDemandaFP.Location = New System.Drawing.Point(396, 22)
        Me.txtDemandaFP.MaxLength = 50
        Me.txtDemandaFP.Name = "txtDemandaFP"
        Me.txtDemandaFP.Size = New System.Drawing.Size(100, 23)
        Me.txtDemandaFP.TabIndex = 5
        Me.txtDemandaFP.Text = "0"
        Me.txtDemandaFP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtClasseTarifaria
        '
        Me.txtClasseTarifaria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClasseTarifaria.Location = New System.Drawing.Point(142, 109)
        Me.txtClasseTarifaria.Name = "txtClasseTarifaria"
        Me.txtClasseTarifaria.ReadOnly = True
        Me.txtClasseTarifaria.Size = New System.Drawing.Size(509, 23)
        Me.txtClasseTarifaria.TabIndex = 14
        '
        'dtpDataContrato
        '
        Me.dtpDataContrato.AccessibleDescription = "Data do Contrato de Demanda"
        Me.dtpDataContrato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataContrato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataContrato.Location = New System.Drawing.Point(396, 51)
        Me.dtpDataContrato.Name = "dtpDataContrato"
        Me.dtpDataContrato.Size = New System.Drawing.Size(100, 23)
        Me.dtpDataContrato.TabIndex = 7
        '
        'txtIE
        '
        Me.txtIE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.Location = New System.Drawing.Point(531, 51)
        Me.txtIE.Name = "txtIE"
        Me.txtIE.ReadOnly = True
        Me.txtIE.Size = New System.Drawing.Size(100, 23)
        Me.txtIE.TabIndex = 9
        '
        'txtSituacao
        '
        Me.txtSituacao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSituacao.Location = New System.Drawing.Point(473, 138)
        Me.txtSituacao.Name = "txtSituacao"
        Me.txtSituacao.ReadOnly = True
        Me.txtSituacao.Size = New System.Drawing.Size(178, 23)
        Me.txtSituacao.TabIndex = 22
        '
        'txtCpfCnpj
        '
        Me.txtCpfCnpj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpfCnpj.HidePromptOnLeave = True
        Me.txtCpfCnpj.Location = New System.Drawing.Point(96, 51)
        Me.txtCpfCnpj.Mask = "###,###,###-##"
        Me.txtCpfCnpj.Name = "txtCpfCnpj"
        Me.txtCpfCnpj.Size = New System.Drawing.Size(115, 23)
        Me.txtCpfCnpj.TabIndex = 5
        Me.txtCpfCnpj.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbRota
        '
        Me.cmbRota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRota.Enabled = False
        Me.cmbRota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRota.FormattingEnabled = True
        Me.cmbRota.Location = New System.Drawing.Point(142, 138)
        Me.cmbRota.Name = "cmbRota"
        Me.cmbRota.Size = New System.Drawing.Size(65, 23)
        Me.cmbRota.TabIndex = 16
        Me.cmbRota.Visible = False
        '
        'txtTipoPessoa
        '
        Me.txtTipoPessoa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoPessoa.Location = New System.Drawing.Point(531, 22)
        Me.txtTipoPessoa.Name = "txtTipoPessoa"
        Me.txtTipoPessoa.ReadOnly = True
        Me.txtTipoPessoa.Size = New System.Drawing.Size(100, 23)
        Me.txtTipoPessoa.TabIndex = 3
        '
        'lblSequencia
        '
        Me.lblSequencia.AutoSize = True
        Me.lblSequencia.Enabled = False
        Me.lblSequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSequencia.Location = New System.Drawing.Point(223, 141)
        Me.lblSequencia.Name = "lblSequencia"
        Me.lblSequencia.Size = New System.Drawing.Size(64, 15)
        Me.lblSequencia.TabIndex = 17
        Me.lblSequencia.Text = "Sequência:"
        Me.lblSequencia.Visible = False
        '
        'lblIE
        '
        Me.lblIE.AutoSize = True
        Me.lblIE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIE.Location = New System.Drawing.Point(506, 54)
        Me.lblIE.Name = "lblIE"
        Me.lblIE.Size = New System.Drawing.Size(19, 15)
        Me.lblIE.TabIndex = 8
        Me.lblIE.Text = "IE:"
        '
        'btnLimparRotaSequencia
        '
        Me.btnLimparRotaSequencia.Enabled = False
        Me.btnLimparRotaSequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparRotaSequencia.Image = CType(resources.GetObject("btnLimparRotaSequencia.Image"), System.Drawing.Image)
        Me.btnLimparRotaSequencia.Location = New System.Drawing.Point(372, 137)
        Me.btnLimparRotaSequencia.Name = "btnLimparRotaSequencia"
        Me.btnLimparRotaSequencia.Size = New System.Drawing.Size(24, 25)
        Me.btnLimparRotaSequencia.TabIndex = 20
        Me.btnLimparRotaSequencia.TabStop = False
        Me.btnLimparRotaSequencia.UseVisualStyleBackColor = True
        Me.btnLimparRotaSequencia.Visible = False
        '
        'btnBuscaRotaSequencia
        '
        Me.btnBuscaRotaSequencia.Enabled = False
        Me.btnBuscaRotaSequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscaRotaSequencia.Image = CType(resources.GetObject("btnBuscaRotaSequencia.Image"), System.Drawing.Image)
        Me.btnBuscaRotaSequencia.Location = New System.Drawing.Point(349, 137)
        Me.btnBuscaRotaSequencia.Name = "btnBuscaRotaSequencia"
        Me.btnBuscaRotaSequencia.Size = New System.Drawing.Size(24, 25)
        Me.btnBuscaRotaSequencia.TabIndex = 19
        Me.btnBuscaRotaSequencia.TabStop = False
        Me.btnBuscaRotaSequencia.UseVisualStyleBackColor = True
        Me.btnBuscaRotaSequencia.Visible = False
        '
        'lblCpfCnpj
        '
        Me.lblCpfCnpj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCpfCnpj.Location = New System.Drawing.Point(18, 54)
        Me.lblCpfCnpj.Name = "lblCpfCnpj"
        Me.lblCpfCnpj.Size = New System.Drawing.Size(72, 15)
        Me.lblCpfCnpj.TabIndex = 4
        Me.lblCpfCnpj.Text = "CPF:"
        Me.lblCpfCnpj.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSequencia
        '
        Me.txtSequencia.AccessibleDescription = "Rota"
        Me.txtSequencia.Enabled = False
        Me.txtSequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSequencia.Location = New System.Drawing.Point(293, 138)
        Me.txtSequencia.Name = "txtSequencia"
        Me.txtSequencia.Size = New System.Drawing.Size(50, 23)
        Me.txtSequencia.TabIndex = 18
        Me.txtSequencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSequencia.Visible = False
        '
        'lblRg
        '
        Me.lblRg.AutoSize = True
        Me.lblRg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRg.Location = New System.Drawing.Point(282, 54)
        Me.lblRg.Name = "lblRg"
        Me.lblRg.Size = New System.Drawing.Size(25, 15)
        Me.lblRg.TabIndex = 6
        Me.lblRg.Text = "RG:"
        '
        'txtNomeConsumidor
        '
        Me.txtNomeConsumidor.BackColor = System.Drawing.SystemColors.Control
        Me.txtNomeConsumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeConsumidor.Location = New System.Drawing.Point(251, 51)
        Me.txtNomeConsumidor.Name = "txtNomeConsumidor"
        Me.txtNomeConsumidor.ReadOnly = True
        Me.txtNomeConsumidor.Size = New System.Drawing.Size(400, 23)
        Me.txtNomeConsumidor.TabIndex = 10
        '
        'txtRg
        '
        Me.txtRg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRg.Location = New System.Drawing.Point(313, 51)
        Me.txtRg.Name = "txtRg"
        Me.txtRg.ReadOnly = True
        Me.txtRg.Size = New System.Drawing.Size(100, 23)
        Me.txtRg.TabIndex = 7
        '
        'btnLimpaConsumidor
        '
        Me.btnLimpaConsumidor.Enabled = False
        Me.btnLimpaConsumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimpaConsumidor.Image = CType(resources.GetObject("btnLimpaConsumidor.Image"), System.Drawing.Image)
        Me.btnLimpaConsumidor.Location = New System.Drawing.Point(221, 50)
        Me.btnLimpaConsumidor.Name = "btnLimpaConsumidor"
        Me.btnLimpaConsumidor.Size = New System.Drawing.Size(24, 25)
        Me.btnLimpaConsumidor.TabIndex = 9
        Me.btnLimpaConsumidor.TabStop = False
        Me.btnLimpaConsumidor.UseVisualStyleBackColor = True
        '
        'btnPesquisarConsumidor
        '
        Me.btnPesquisarConsumidor.Enabled = False
        Me.btnPesquisarConsumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPesquisarConsumidor.Image = CType(resources.GetObject("btnPesquisarConsumidor.Image"), System.Drawing.Image)
        Me.btnPesquisarConsumidor.Location = New System.Drawing.Point(198, 50)
        Me.btnPesquisarConsumidor.Name = "btnPesquisarConsumidor"
        Me.btnPesquisarConsumidor.Size = New System.Drawing.Size(24, 25)
        Me.btnPesquisarConsumidor.TabIndex = 8
        Me.btnPesquisarConsumidor.TabStop = False
        Me.btnPesquisarConsumidor.UseVisualStyleBackColor = True
        '
        'lblTipoPessoa
        '
        Me.lblTipoPessoa.AutoSize = True
        Me.lblTipoPessoa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoPessoa.Location = New System.Drawing.Point(491, 25)
        Me.lblTipoPessoa.Name = "lblTipoPessoa"
        Me.lblTipoPessoa.Size = New System.Drawing.Size(34, 15)
        Me.lblTipoPessoa.TabIndex = 2
        Me.lblTipoPessoa.Text = "Tipo:"
        '
        'txtCodigoConsumidor
        '
        Me.txtCodigoConsumidor.BackColor = System.Drawing.SystemColors.Control
        Me.txtCodigoConsumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoConsumidor.Location = New System.Drawing.Point(142, 51)
        Me.txtCodigoConsumidor.Name = "txtCodigoConsumidor"
        Me.txtCodigoConsumidor.ReadOnly = True
        Me.txtCodigoConsumidor.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoConsumidor.TabIndex = 7
        Me.txtCodigoConsumidor.TabStop = False
        Me.txtCodigoConsumidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCodigoConsumidor
        '
        Me.lblCodigoConsumidor.AutoSize = True
        Me.lblCodigoConsumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoConsumidor.Location = New System.Drawing.Point(18, 54)
        Me.lblCodigoConsumidor.Name = "lblCodigoConsumidor"
        Me.lblCodigoConsumidor.Size = New System.Drawing.Size(118, 15)
        Me.lblCodigoConsumidor.TabIndex = 6
        Me.lblCodigoConsumidor.Text = "Código Consumidor:"
        '
        'lblGrupo
        '
        Me.lblGrupo.AutoSize = True
        Me.lblGrupo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.Location = New System.Drawing.Point(208, 25)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(43, 15)
        Me.lblGrupo.TabIndex = 2
        Me.lblGrupo.Text = "Grupo:"
        '
        'cmbGrupo
        '
        Me.cmbGrupo.AccessibleDescription = "Grupo"
        Me.cmbGrupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrupo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGrupo.FormattingEnabled = True
        Me.cmbGrupo.Items.AddRange(New Object() {"Grupo A", "Grupo B"})
        Me.cmbGrupo.Location = New System.Drawing.Point(257, 22)
        Me.cmbGrupo.Name = "cmbGrupo"
        Me.cmbGrupo.Size = New System.Drawing.Size(100, 23)
        Me.cmbGrupo.TabIndex = 3
        '
        'lblFax
        '
        Me.lblFax.AutoSize = True
        Me.lblFax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.Location = New System.Drawing.Point(498, 83)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(27, 15)
        Me.lblFax.TabIndex = 14
        Me.lblFax.Text = "Fax:"
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCelular.Location = New System.Drawing.Point(260, 83)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(47, 15)
        Me.lblCelular.TabIndex = 12
        Me.lblCelular.Text = "Celular:"
        '
        'cmbClasse
        '
        Me.cmbClasse.AccessibleDescription = "Classe"
        Me.cmbClasse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClasse.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbClasse.FormattingEnabled = True
        Me.cmbClasse.Location = New System.Drawing.Point(142, 80)
        Me.cmbClasse.Name = "cmbClasse"
        Me.cmbClasse.Size = New System.Drawing.Size(509, 23)
        Me.cmbClasse.TabIndex = 12
        '
        'lblClasseTarifaria
        '
        Me.lblClasseTarifaria.AutoSize = True
        Me.lblClasseTarifaria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasseTarifaria.Location = New System.Drawing.Point(47, 112)
        Me.lblClasseTarifaria.Name = "lblClasseTarifaria"
        Me.lblClasseTarifaria.Size = New System.Drawing.Size(89, 15)
        Me.lblClasseTarifaria.TabIndex = 13
        Me.lblClasseTarifaria.Text = "Classe Tarifária:"
        '
        'lblClasse
        '
        Me.lblClasse.AutoSize = True
        Me.lblClasse.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasse.Location = New System.Drawing.Point(93, 83)
        Me.lblClasse.Name = "lblClasse"
        Me.lblClasse.Size = New System.Drawing.Size(43, 15)
        Me.lblClasse.TabIndex = 11
        Me.lblClasse.Text = "Classe:"
        '
        'txtTelefone
        '
        Me.txtTelefone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.Location = New System.Drawing.Point(96, 80)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(100, 23)
        Me.txtTelefone.TabIndex = 11
        '
        'lblRota
        '
        Me.lblRota.AutoSize = True
        Me.lblRota.Enabled = False
        Me.lblRota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRota.Location = New System.Drawing.Point(102, 141)
        Me.lblRota.Name = "lblRota"
        Me.lblRota.Size = New System.Drawing.Size(34, 15)
        Me.lblRota.TabIndex = 15
        Me.lblRota.Text = "Rota:"
        Me.lblRota.Visible = False
        '
        'lblSituacao
        '
        Me.lblSituacao.AutoSize = True
        Me.lblSituacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSituacao.Location = New System.Drawing.Point(412, 141)
        Me.lblSituacao.Name = "lblSituacao"
        Me.lblSituacao.Size = New System.Drawing.Size(55, 15)
        Me.lblSituacao.TabIndex = 21
        Me.lblSituacao.Text = "Situação:"
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(531, 80)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(100, 23)
        Me.txtFax.TabIndex = 15
        '
        'txtCelular
        '
        Me.txtCelular.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCelular.Location = New System.Drawing.Point(313, 80)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(100, 23)
        Me.txtCelular.TabIndex = 13
        '
        'lblDataCadastro
        '
        Me.lblDataCadastro.AutoSize = True
        Me.lblDataCadastro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataCadastro.Location = New System.Drawing.Point(373, 25)
        Me.lblDataCadastro.Name = "lblDataCadastro"
        Me.lblDataCadastro.Size = New System.Drawing.Size(101, 15)
        Me.lblDataCadastro.TabIndex = 4
        Me.lblDataCadastro.Text = "Data do Cadastro:"
        '
        'dtpCadastro
        '
        Me.dtpCadastro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCadastro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCadastro.Location = New System.Drawing.Point(480, 22)
        Me.dtpCadastro.Name = "dtpCadastro"
        Me.dtpCadastro.Size = New System.Drawing.Size(95, 23)
        Me.dtpCadastro.TabIndex = 5
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.SystemColors.Control
        Me.txtCodigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(142, 22)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.TabStop = False
        Me.txtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCodigoUC
        '
        Me.lblCodigoUC.AutoSize = True
        Me.lblCodigoUC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoUC.Location = New System.Drawing.Point(68, 25)
        Me.lblCodigoUC.Name = "lblCodigoUC"
        Me.lblCodigoUC.Size = New System.Drawing.Size(68, 15)
        Me.lblCodigoUC.TabIndex = 0
        Me.lblCodigoUC.Text = "Código UC:"
        '
        'tclDadosUC
        '
        Me.tclDadosUC.Controls.Add(Me.tpgDados)
        Me.tclDadosUC.Controls.Add(Me.tpgEnderecos)
        Me.tclDadosUC.Controls.Add(Me.tpgContratos)
        Me.tclDadosUC.Controls.Add(Me.tpbInformacoes)
        Me.tclDadosUC.Controls.Add(Me.tpgMedicao)
        Me.tclDadosUC.Controls.Add(Me.tpgHistorico)
        Me.tclDadosUC.Controls.Add(Me.tpgAgrupamento)
        Me.tclDadosUC.Controls.Add(Me.tpgParametros)
        Me.tclDadosUC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tclDadosUC.Location = New System.Drawing.Point(12, 234)
        Me.tclDadosUC.Name = "tclDadosUC"
        Me.tclDadosUC.SelectedIndex = 0
        Me.tclDadosUC.Size = New System.Drawing.Size(669, 330)
        Me.tclDadosUC.TabIndex = 16
        '
        'tpgDados
        '
        Me.tpgDados.BackColor = System.Drawing.SystemColors.Control
        Me.tpgDados.Controls.Add(Me.gpxIdentificacao)
        Me.tpgDados.Controls.Add(Me.gpxDadosBancarios)
        Me.tpgDados.Location = New System.Drawing.Point(4, 24)
        Me.tpgDados.Name = "tpgDados"
        Me.tpgDados.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgDados.Size = New System.Drawing.Size(661, 302)
        Me.tpgDados.TabIndex = 0
        Me.tpgDados.Text = "Dados"
        '
        'gpxIdentificacao
        '
        Me.gpxIdentificacao.Controls.Add(Me.txtNome)
        Me.gpxIdentificacao.Controls.Add(Me.lblNome)
        Me.gpxIdentificacao.Controls.Add(Me.txtCelular)
        Me.gpxIdentificacao.Controls.Add(Me.txtFax)
        Me.gpxIdentificacao.Controls.Add(Me.txtTelefone)
        Me.gpxIdentificacao.Controls.Add(Me.txtRg)
        Me.gpxIdentificacao.Controls.Add(Me.lblRg)
        Me.gpxIdentificacao.Controls.Add(Me.txtTipoPessoa)
        Me.gpxIdentificacao.Controls.Add(Me.txtCpfCnpj)
        Me.gpxIdentificacao.Controls.Add(Me.txtIE)
        Me.gpxIdentificacao.Controls.Add(Me.lblIE)
        Me.gpxIdentificacao.Controls.Add(Me.lblCpfCnpj)
        Me.gpxIdentificacao.Controls.Add(Me.lblTipoPessoa)
        Me.gpxIdentificacao.Controls.Add(Me.lblFax)
        Me.gpxIdentificacao.Controls.Add(Me.lblCelular)
        Me.gpxIdentificacao.Controls.Add(Me.lblTelefone)
        Me.gpxIdentificacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpxIdentificacao.Location = New System.Drawing.Point(6, 6)
        Me.gpxIdentificacao.Name = "gpxIdentificacao"
        Me.gpxIdentificacao.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gpxIdentificacao.Size = New System.Drawing.Size(649, 113)
        Me.gpxIdentificacao.TabIndex = 0
        Me.gpxIdentificacao.TabStop = False
        Me.gpxIdentificacao.Text = "Identificação"
        '
        'txtNome
        '
        Me.txtNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNome.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Location = New System.Drawing.Point(96, 22)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(379, 23)
        Me.txtNome.TabIndex = 1
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Location = New System.Drawing.Point(47, 25)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(43, 15)
        Me.lblNome.TabIndex = 0
        Me.lblNome.Text = "Nome:"
        '
        'lblTelefone
        '
        Me.lblTelefone.AutoSize = True
        Me.lblTelefone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone.Location = New System.Drawing.Point(34, 83)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(56, 15)
        Me.lblTelefone.TabIndex = 10
        Me.lblTelefone.Text = "Telefone:"
        '
        'gpxDadosBancarios
        '
        Me.gpxDadosBancarios.Controls.Add(Me.cmbBanco)
        Me.gpxDadosBancarios.Controls.Add(Me.txtContaCorrente)
        Me.gpxDadosBancarios.Controls.Add(Me.txtAgencia)
        Me.gpxDadosBancarios.Controls.Add(Me.lblContaCorrente)
        Me.gpxDadosBancarios.Controls.Add(Me.lblAgencia)
        Me.gpxDadosBancarios.Controls.Add(Me.lblBanco)
        Me.gpxDadosBancarios.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpxDadosBancarios.Location = New System.Drawing.Point(6, 125)
        Me.gpxDadosBancarios.Name = "gpxDadosBancarios"
        Me.gpxDadosBancarios.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gpxDadosBancarios.Size = New System.Drawing.Size(649, 84)
        Me.gpxDadosBancarios.TabIndex = 1
        Me.gpxDadosBancarios.TabStop = False
        Me.gpxDadosBancarios.Text = "Dados Bancários"
        '
        'cmbBanco
        '
        Me.cmbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBanco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBanco.FormattingEnabled = True
        Me.cmbBanco.Location = New System.Drawing.Point(96, 22)
        Me.cmbBanco.Name = "cmbBanco"
        Me.cmbBanco.Size = New System.Drawing.Size(535, 23)
        Me.cmbBanco.TabIndex = 1
        '
        'txtContaCorrente
        '
        Me.txtContaCorrente.AccessibleDescription = "Conta"
        Me.txtContaCorrente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaCorrente.Location = New System.Drawing.Point(260, 51)
        Me.txtContaCorrente.MaxLength = 50
        Me.txtContaCorrente.Name = "txtContaCorrente"
        Me.txtContaCorrente.Size = New System.Drawing.Size(150, 23)
        Me.txtContaCorrente.TabIndex = 5
        '
        'txtAgencia
        '
        Me.txtAgencia.AccessibleDescription = "Agência"
        Me.txtAgencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencia.Location = New System.Drawing.Point(96, 51)
        Me.txtAgencia.MaxLength = 4
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Size = New System.Drawing.Size(100, 23)
        Me.txtAgencia.TabIndex = 3
        '
        'lblContaCorrente
        '
        Me.lblContaCorrente.AutoSize = True
        Me.lblContaCorrente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContaCorrente.Location = New System.Drawing.Point(212, 54)
        Me.lblContaCorrente.Name = "lblContaCorrente"
        Me.lblContaCorrente.Size = New System.Drawing.Size(42, 15)
        Me.lblContaCorrente.TabIndex = 4
        Me.lblContaCorrente.Text = "Conta:"
        '
        'lblAgencia
        '
        Me.lblAgencia.AutoSize = True
        Me.lblAgencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgencia.Location = New System.Drawing.Point(37, 54)
        Me.lblAgencia.Name = "lblAgencia"
        Me.lblAgencia.Size = New System.Drawing.Size(53, 15)
        Me.lblAgencia.TabIndex = 2
        Me.lblAgencia.Text = "Agência:"
        '
        'lblBanco
        '
        Me.lblBanco.AutoSize = True
        Me.lblBanco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.Location = New System.Drawing.Point(47, 25)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(43, 15)
        Me.lblBanco.TabIndex = 0
        Me.lblBanco.Text = "Banco:"
        '
        'tpgEnderecos
        '
        Me.tpgEnderecos.BackColor = System.Drawing.SystemColors.Control
        Me.tpgEnderecos.Controls.Add(Me.gbxEnderecoUC)
        Me.tpgEnderecos.Controls.Add(Me.gbxEnderecoEntrega)
        Me.tpgEnderecos.Location = New System.Drawing.Point(4, 24)
        Me.tpgEnderecos.Name = "tpgEnderecos"
        Me.tpgEnderecos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgEnderecos.Size = New System.Drawing.Size(661, 302)
        Me.tpgEnderecos.TabIndex = 1
        Me.tpgEnderecos.Text = "Endereços"
        '
        'gbxEnderecoUC
        '
        Me.gbxEnderecoUC.Controls.Add(Me.btnAdicionaLogradouro)
        Me.gbxEnderecoUC.Controls.Add(Me.txtLote)
        Me.gbxEnderecoUC.Controls.Add(Me.lblLote)
        Me.gbxEnderecoUC.Controls.Add(Me.txtQuadra)
        Me.gbxEnderecoUC.Controls.Add(Me.lblQuadra)
        Me.gbxEnderecoUC.Controls.Add(Me.lblComplemento)
        Me.gbxEnderecoUC.Controls.Add(Me.lblDistrito)
        Me.gbxEnderecoUC.Controls.Add(Me.txtDistrito)
        Me.gbxEnderecoUC.Controls.Add(Me.txtEndereco)
        Me.gbxEnderecoUC.Controls.Add(Me.btnLimparFormEndereco)
        Me.gbxEnderecoUC.Controls.Add(Me.lblEndereco)
        Me.gbxEnderecoUC.Controls.Add(Me.btnLocalizaEndereco)
        Me.gbxEnderecoUC.Controls.Add(Me.txtCodigoEndereco)
        Me.gbxEnderecoUC.Controls.Add(Me.txtComplemento)
        Me.gbxEnderecoUC.Controls.Add(Me.txtNumero)
        Me.gbxEnderecoUC.Controls.Add(Me.lblNumero)
        Me.gbxEnderecoUC.Controls.Add(Me.txtBairro)
        Me.gbxEnderecoUC.Controls.Add(Me.lblBairro)
        Me.gbxEnderecoUC.Controls.Add(Me.txtCep)
        Me.gbxEnderecoUC.Controls.Add(Me.txtUf)
        Me.gbxEnderecoUC.Controls.Add(Me.txtMunicipio)
        Me.gbxEnderecoUC.Controls.Add(Me.lblUF)
        Me.gbxEnderecoUC.Controls.Add(Me.lblMuncipio)
        Me.gbxEnderecoUC.Controls.Add(Me.lblCEP)
        Me.gbxEnderecoUC.Controls.Add(Me.txtCodPrincipalEnd)
        Me.gbxEnderecoUC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxEnderecoUC.Location = New System.Drawing.Point(6, 6)
        Me.gbxEnderecoUC.Name = "gbxEnderecoUC"
        Me.gbxEnderecoUC.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxEnderecoUC.Size = New System.Drawing.Size(649, 142)
        Me.gbxEnderecoUC.TabIndex = 0
        Me.gbxEnderecoUC.TabStop = False
        Me.gbxEnderecoUC.Text = "Endereço da Unidade Consumidora"
        '
        'btnAdicionaLogradouro
        '
        Me.btnAdicionaLogradouro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdicionaLogradouro.Image = Global.Cadastro.UI.My.Resources.Resources.add1
        Me.btnAdicionaLogradouro.Location = New System.Drawing.Point(215, 21)
        Me.btnAdicionaLogradouro.Name = "btnAdicionaLogradouro"
        Me.btnAdicionaLogradouro.Size = New System.Drawing.Size(24, 25)
        Me.btnAdicionaLogradouro.TabIndex = 24
        Me.btnAdicionaLogradouro.TabStop = False
        Me.btnAdicionaLogradouro.UseVisualStyleBackColor = True
        '
        'txtLote
        '
        Me.txtLote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLote.Location = New System.Drawing.Point(601, 109)
        Me.txtLote.Name = "txtLote"
        Me.txtLote.Size = New System.Drawing.Size(30, 23)
        Me.txtLote.TabIndex = 23
        '
        'lblLote
        '
        Me.lblLote.AutoSize = True
        Me.lblLote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLote.Location = New System.Drawing.Point(562, 112)
        Me.lblLote.Name = "lblLote"
        Me.lblLote.Size = New System.Drawing.Size(33, 15)
        Me.lblLote.TabIndex = 22
        Me.lblLote.Text = "Lote:"
        '
        'txtQuadra
        '
        Me.txtQuadra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuadra.Location = New System.Drawing.Point(526, 109)
        Me.txtQuadra.Name = "txtQuadra"
        Me.txtQuadra.Size = New System.Drawing.Size(30, 23)
        Me.txtQuadra.TabIndex = 21
        '
        'lblQuadra
        '
        Me.lblQuadra.AutoSize = True
        Me.lblQuadra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuadra.Location = New System.Drawing.Point(471, 112)
        Me.lblQuadra.Name = "lblQuadra"
        Me.lblQuadra.Size = New System.Drawing.Size(49, 15)
        Me.lblQuadra.TabIndex = 20
        Me.lblQuadra.Text = "Quadra:"
        '
        'lblComplemento
        '
        Me.lblComplemento.AutoSize = True
        Me.lblComplemento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.Location = New System.Drawing.Point(18, 112)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(87, 15)
        Me.lblComplemento.TabIndex = 17
        Me.lblComplemento.Text = "Complemento:"
        '
        'lblDistrito
        '
        Me.lblDistrito.AutoSize = True
        Me.lblDistrito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDistrito.Location = New System.Drawing.Point(57, 83)
        Me.lblDistrito.Name = "lblDistrito"
        Me.lblDistrito.Size = New System.Drawing.Size(48, 15)
        Me.lblDistrito.TabIndex = 11
        Me.lblDistrito.Text = "Distrito:"
        '
        'txtDistrito
        '
        Me.txtDistrito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistrito.Location = New System.Drawing.Point(111, 80)
        Me.txtDistrito.Name = "txtDistrito"
        Me.txtDistrito.ReadOnly = True
        Me.txtDistrito.Size = New System.Drawing.Size(276, 23)
        Me.txtDistrito.TabIndex = 12
        '
        'txtEndereco
        '
        Me.txtEndereco.BackColor = System.Drawing.SystemColors.Control
        Me.txtEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.Location = New System.Drawing.Point(245, 22)
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.ReadOnly = True
        Me.txtEndereco.Size = New System.Drawing.Size(386, 23)
        Me.txtEndereco.TabIndex = 4
        '
        'btnLimparFormEndereco
        '
        Me.btnLimparFormEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLimparFormEndereco.Image = CType(resources.GetObject("btnLimparFormEndereco.Image"), System.Drawing.Image)
        Me.btnLimparFormEndereco.Location = New System.Drawing.Point(191, 21)
        Me.btnLimparFormEndereco.Name = "btnLimparFormEndereco"
        Me.btnLimparFormEndereco.Size = New System.Drawing.Size(24, 25)
        Me.btnLimparFormEndereco.TabIndex = 3
        Me.btnLimparFormEndereco.TabStop = False
        Me.btnLimparFormEndereco.UseVisualStyleBackColor = True
        '
        'lblEndereco
        '
        Me.lblEndereco.AutoSize = True
        Me.lblEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.Location = New System.Drawing.Point(46, 25)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(59, 15)
        Me.lblEndereco.TabIndex = 0
        Me.lblEndereco.Text = "Endereço:"
        '
        'btnLocalizaEndereco
        '
        Me.btnLocalizaEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocalizaEndereco.Image = CType(resources.GetObject("btnLocalizaEndereco.Image"), System.Drawing.Image)
        Me.btnLocalizaEndereco.Location = New System.Drawing.Point(167, 21)
        Me.btnLocalizaEndereco.Name = "btnLocalizaEndereco"
        Me.btnLocalizaEndereco.Size = New System.Drawing.Size(24, 25)
        Me.btnLocalizaEndereco.TabIndex = 2
        Me.btnLocalizaEndereco.TabStop = False
        Me.btnLocalizaEndereco.UseVisualStyleBackColor = True
        '
        'txtCodigoEndereco
        '
        Me.txtCodigoEndereco.AccessibleDescription = "Código Endereço"
        Me.txtCodigoEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoEndereco.Location = New System.Drawing.Point(111, 22)
        Me.txtCodigoEndereco.Name = "txtCodigoEndereco"
        Me.txtCodigoEndereco.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoEndereco.TabIndex = 1
        Me.txtCodigoEndereco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtComplemento
        '
        Me.txtComplemento.AccessibleDescription = "Complemento"
        Me.txtComplemento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.Location = New System.Drawing.Point(111, 109)
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(344, 23)
        Me.txtComplemento.TabIndex = 18
        '
        'txtNumero
        '
        Me.txtNumero.AccessibleDescription = "Numero"
        Me.txtNumero.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Location = New System.Drawing.Point(581, 80)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(50, 23)
        Me.txtNumero.TabIndex = 16
        '
        'lblNumero
        '
        Me.lblNumero.AutoSize = True
        Me.lblNumero.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumero.Location = New System.Drawing.Point(521, 83)
        Me.lblNumero.Name = "lblNumero"
        Me.lblNumero.Size = New System.Drawing.Size(54, 15)
        Me.lblNumero.TabIndex = 15
        Me.lblNumero.Text = "Número:"
        '
        'txtBairro
        '
        Me.txtBairro.BackColor = System.Drawing.SystemColors.Control
        Me.txtBairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.Location = New System.Drawing.Point(111, 51)
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.ReadOnly = True
        Me.txtBairro.Size = New System.Drawing.Size(212, 23)
        Me.txtBairro.TabIndex = 6
        '
        'lblBairro
        '
        Me.lblBairro.AutoSize = True
        Me.lblBairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBairro.Location = New System.Drawing.Point(64, 54)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.Size = New System.Drawing.Size(41, 15)
        Me.lblBairro.TabIndex = 5
        Me.lblBairro.Text = "Bairro:"
        '
        'txtCep
        '
        Me.txtCep.AccessibleDescription = "CEP"
        Me.txtCep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCep.HidePromptOnLeave = True
        Me.txtCep.Location = New System.Drawing.Point(440, 80)
        Me.txtCep.Mask = "00000-999"
        Me.txtCep.Name = "txtCep"
        Me.txtCep.ReadOnly = True
        Me.txtCep.Size = New System.Drawing.Size(65, 23)
        Me.txtCep.TabIndex = 14
        '
        'txtUf
        '
        Me.txtUf.BackColor = System.Drawing.SystemColors.Control
        Me.txtUf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUf.Location = New System.Drawing.Point(591, 51)
        Me.txtUf.MaxLength = 2
        Me.txtUf.Name = "txtUf"
        Me.txtUf.ReadOnly = True
        Me.txtUf.Size = New System.Drawing.Size(40, 23)
        Me.txtUf.TabIndex = 10
        '
        'txtMunicipio
        '
        Me.txtMunicipio.BackColor = System.Drawing.SystemColors.Control
        Me.txtMunicipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMunicipio.Location = New System.Drawing.Point(409, 51)
        Me.txtMunicipio.Name = "txtMunicipio"
        Me.txtMunicipio.ReadOnly = True
        Me.txtMunicipio.Size = New System.Drawing.Size(136, 23)
        Me.txtMunicipio.TabIndex = 8
        '
        'lblUF
        '
        Me.lblUF.AutoSize = True
        Me.lblUF.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUF.Location = New System.Drawing.Point(561, 54)
        Me.lblUF.Name = "lblUF"
        Me.lblUF.Size = New System.Drawing.Size(24, 15)
        Me.lblUF.TabIndex = 9
        Me.lblUF.Text = "UF:"
        '
        'lblMuncipio
        '
        Me.lblMuncipio.AutoSize = True
        Me.lblMuncipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMuncipio.Location = New System.Drawing.Point(339, 54)
        Me.lblMuncipio.Name = "lblMuncipio"
        Me.lblMuncipio.Size = New System.Drawing.Size(64, 15)
        Me.lblMuncipio.TabIndex = 7
        Me.lblMuncipio.Text = "Município:"
        '
        'lblCEP
        '
        Me.lblCEP.AutoSize = True
        Me.lblCEP.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCEP.Location = New System.Drawing.Point(403, 83)
        Me.lblCEP.Name = "lblCEP"
        Me.lblCEP.Size = New System.Drawing.Size(31, 15)
        Me.lblCEP.TabIndex = 13
        Me.lblCEP.Text = "CEP:"
        '
        'txtCodPrincipalEnd
        '
        Me.txtCodPrincipalEnd.Enabled = False
        Me.txtCodPrincipalEnd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPrincipalEnd.Location = New System.Drawing.Point(0, 51)
        Me.txtCodPrincipalEnd.Name = "txtCodPrincipalEnd"
        Me.txtCodPrincipalEnd.Size = New System.Drawing.Size(60, 23)
        Me.txtCodPrincipalEnd.TabIndex = 19
        Me.txtCodPrincipalEnd.TabStop = False
        Me.txtCodPrincipalEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodPrincipalEnd.Visible = False
        '
        'gbxEnderecoEntrega
        '
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtLoteEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblLoteEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtQuadraEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblQuadraEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblDistritoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtDistritoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.chkEnderecoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtEnderecoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.btnLimpaEnderecoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.btnLocalizaEnderecoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtCodigoEnderecoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblEnderecoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblComplementoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtComplementoEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtNumeroEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblNumeroEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtBairroEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblBairroEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtCepEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtUfEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtMunicipioEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblUFEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblMunicipioEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.lblCepEntrega)
        Me.gbxEnderecoEntrega.Controls.Add(Me.txtCodPrincipalEndEntrega)
        Me.gbxEnderecoEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxEnderecoEntrega.Location = New System.Drawing.Point(6, 154)
        Me.gbxEnderecoEntrega.Name = "gbxEnderecoEntrega"
        Me.gbxEnderecoEntrega.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxEnderecoEntrega.Size = New System.Drawing.Size(649, 142)
        Me.gbxEnderecoEntrega.TabIndex = 1
        Me.gbxEnderecoEntrega.TabStop = False
        Me.gbxEnderecoEntrega.Text = "Endereço de Entrega"
        '
        'txtUfEntrega
        '
        Me.txtUfEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.txtUfEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUfEntrega.Location = New System.Drawing.Point(591, 51)
        Me.txtUfEntrega.MaxLength = 2
        Me.txtUfEntrega.Name = "txtUfEntrega"
        Me.txtUfEntrega.ReadOnly = True
        Me.txtUfEntrega.Size = New System.Drawing.Size(40, 23)
        Me.txtUfEntrega.TabIndex = 11
        '
        'txtMunicipioEntrega
        '
        Me.txtMunicipioEntrega.BackColor = System.Drawing.SystemColors.Control
        Me.txtMunicipioEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMunicipioEntrega.Location = New System.Drawing.Point(409, 51)
        Me.txtMunicipioEntrega.Name = "txtMunicipioEntrega"
        Me.txtMunicipioEntrega.ReadOnly = True
        Me.txtMunicipioEntrega.Size = New System.Drawing.Size(136, 23)
        Me.txtMunicipioEntrega.TabIndex = 9
        '
        'lblUFEntrega
        '
        Me.lblUFEntrega.AutoSize = True
        Me.lblUFEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUFEntrega.Location = New System.Drawing.Point(561, 54)
        Me.lblUFEntrega.Name = "lblUFEntrega"
        Me.lblUFEntrega.Size = New System.Drawing.Size(24, 15)
        Me.lblUFEntrega.TabIndex = 10
        Me.lblUFEntrega.Text = "UF:"
        '
        'lblMunicipioEntrega
        '
        Me.lblMunicipioEntrega.AutoSize = True
        Me.lblMunicipioEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMunicipioEntrega.Location = New System.Drawing.Point(339, 54)
        Me.lblMunicipioEntrega.Name = "lblMunicipioEntrega"
        Me.lblMunicipioEntrega.Size = New System.Drawing.Size(64, 15)
        Me.lblMunicipioEntrega.TabIndex = 8
        Me.lblMunicipioEntrega.Text = "Município:"
        '
        'lblCepEntrega
        '
        Me.lblCepEntrega.AutoSize = True
        Me.lblCepEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCepEntrega.Location = New System.Drawing.Point(403, 83)
        Me.lblCepEntrega.Name = "lblCepEntrega"
        Me.lblCepEntrega.Size = New System.Drawing.Size(31, 15)
        Me.lblCepEntrega.TabIndex = 14
        Me.lblCepEntrega.Text = "CEP:"
        '
        'txtCodPrincipalEndEntrega
        '
        Me.txtCodPrincipalEndEntrega.Enabled = False
        Me.txtCodPrincipalEndEntrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPrincipalEndEntrega.Location = New System.Drawing.Point(0, 51)
        Me.txtCodPrincipalEndEntrega.Name = "txtCodPrincipalEndEntrega"
        Me.txtCodPrincipalEndEntrega.Size = New System.Drawing.Size(60, 23)
        Me.txtCodPrincipalEndEntrega.TabIndex = 20
        Me.txtCodPrincipalEndEntrega.TabStop = False
        Me.txtCodPrincipalEndEntrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodPrincipalEndEntrega.Visible = False
        '
        'tpgContratos
        '
        Me.tpgContratos.BackColor = System.Drawing.SystemColors.Control
        Me.tpgContratos.Controls.Add(Me.gbxContratos)
        Me.tpgContratos.Location = New System.Drawing.Point(4, 24)
        Me.tpgContratos.Name = "tpgContratos"
        Me.tpgContratos.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgContratos.Size = New System.Drawing.Size(661, 302)
        Me.tpgContratos.TabIndex = 2
        Me.tpgContratos.Text = "Contratos"
        '
        'gbxContratos
        '
        Me.gbxContratos.Controls.Add(Me.lblDataContrato)
        Me.gbxContratos.Controls.Add(Me.dtpDataContrato)
        Me.gbxContratos.Controls.Add(Me.txtDemandaFP)
        Me.gbxContratos.Controls.Add(Me.txtDemandaPonta)
        Me.gbxContratos.Controls.Add(Me.txtDemandaContratada)
        Me.gbxContratos.Controls.Add(Me.lblDemandaContradaForaPonta)
        Me.gbxContratos.Controls.Add(Me.lblDemandaContradaPonta)
        Me.gbxContratos.Controls.Add(Me.lblDemandaContrada)
        Me.gbxContratos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxContratos.Location = New System.Drawing.Point(6, 6)
        Me.gbxContratos.Name = "gbxContratos"
        Me.gbxContratos.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxContratos.Size = New System.Drawing.Size(649, 84)
        Me.gbxContratos.TabIndex = 0
        Me.gbxContratos.TabStop = False
        Me.gbxContratos.Text = "Contrato de demanda"
        '
        'lblDataContrato
        '
        Me.lblDataContrato.AutoSize = True
        Me.lblDataContrato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataContrato.Location = New System.Drawing.Point(289, 54)
        Me.lblDataContrato.Name = "lblDataContrato"
        Me.lblDataContrato.Size = New System.Drawing.Size(101, 15)
        Me.lblDataContrato.TabIndex = 6
        Me.lblDataContrato.Text = "Data do Contrato:"
        '
        'tpgParametros
        '
        Me.tpgParametros.BackColor = System.Drawing.SystemColors.Control
        Me.tpgParametros.Controls.Add(Me.GroupBox2)
        Me.tpgParametros.Controls.Add(Me.GroupBox1)
        Me.tpgParametros.Controls.Add(Me.gbxLivres)
        Me.tpgParametros.Controls.Add(Me.gbxTritubos)
        Me.tpgParametros.Controls.Add(Me.GroupCheck)
        Me.tpgParametros.Location = New System.Drawing.Point(4, 24)
        Me.tpgParametros.Name = "tpgParametros"
        Me.tpgParametros.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgParametros.Size = New System.Drawing.Size(661, 302)
        Me.tpgParametros.TabIndex = 7
        Me.tpgParametros.Text = "Parâmetros"
        '
        'gbxLivres
        '
        Me.gbxLivres.Controls.Add(Me.rbtLivreVerde)
        Me.gbxLivres.Controls.Add(Me.rbtLivreAzul)
        Me.gbxLivres.Controls.Add(Me.chkLivreParcialmente)
        Me.gbxLivres.Controls.Add(Me.chkLivreEspecial)
        Me.gbxLivres.Controls.Add(Me.chkLivre)
        Me.gbxLivres.Location = New System.Drawing.Point(209, 6)
        Me.gbxLivres.Name = "gbxLivres"
        Me.gbxLivres.Size = New System.Drawing.Size(132, 110)
        Me.gbxLivres.TabIndex = 4
        Me.gbxLivres.TabStop = False
        Me.gbxLivres.Text = "Consumidor Livre"
        '
        'chkLivreEspecial
        '
        Me.chkLivreEspecial.AutoSize = True
        Me.chkLivreEspecial.Enabled = False
        Me.chkLivreEspecial.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLivreEspecial.Location = New System.Drawing.Point(6, 37)
        Me.chkLivreEspecial.Name = "chkLivreEspecial"
        Me.chkLivreEspecial.Size = New System.Drawing.Size(93, 17)
        Me.chkLivreEspecial.TabIndex = 3
        Me.chkLivreEspecial.Text = "Livre Especial"
        Me.chkLivreEspecial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLivreEspecial.UseVisualStyleBackColor = True
        '
        'chkLivre
        '
        Me.chkLivre.AutoSize = True
        Me.chkLivre.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLivre.Location = New System.Drawing.Point(6, 20)
        Me.chkLivre.Name = "chkLivre"
        Me.chkLivre.Size = New System.Drawing.Size(49, 17)
        Me.chkLivre.TabIndex = 2
        Me.chkLivre.Text = "Livre"
        Me.chkLivre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLivre.UseVisualStyleBackColor = True
        '
        'gbxTritubos
        '
        Me.gbxTritubos.Controls.Add(Me.chkCofinsTUSDkWLido)
        Me.gbxTritubos.Controls.Add(Me.chkCofinsTUSDkWFaturado)
        Me.gbxTritubos.Controls.Add(Me.chkCofinsTUSDMWh)
        Me.gbxTritubos.Controls.Add(Me.chkCofinsTE)
        Me.gbxTritubos.Controls.Add(Me.chkCofinsIsento)
        Me.gbxTritubos.Controls.Add(Me.chkPisTUSDkWLido)
        Me.gbxTritubos.Controls.Add(Me.chkPisTUSDkWFaturado)
        Me.gbxTritubos.Controls.Add(Me.chkPisTUSDMWh)
        Me.gbxTritubos.Controls.Add(Me.chkPisTE)
        Me.gbxTritubos.Controls.Add(Me.chkPisIsento)
        Me.gbxTritubos.Controls.Add(Me.chkIcmsTUSDkWLido)
        Me.gbxTritubos.Controls.Add(Me.chkIcmsTUSDkWFaturado)
        Me.gbxTritubos.Controls.Add(Me.chkIcmsTUSDMWh)
        Me.gbxTritubos.Controls.Add(Me.chkIcmsTE)
        Me.gbxTritubos.Controls.Add(Me.chkIcmsIsento)
        Me.gbxTritubos.Location = New System.Drawing.Point(6, 6)
        Me.gbxTritubos.Name = "gbxTritubos"
        Me.gbxTritubos.Size = New System.Drawing.Size(197, 290)
        Me.gbxTritubos.TabIndex = 3
        Me.gbxTritubos.TabStop = False
        Me.gbxTritubos.Text = "Tributos"
        '
        'chkCofinsTUSDkWLido
        '
        Me.chkCofinsTUSDkWLido.AutoSize = True
        Me.chkCofinsTUSDkWLido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCofinsTUSDkWLido.Location = New System.Drawing.Point(9, 258)
        Me.chkCofinsTUSDkWLido.Name = "chkCofinsTUSDkWLido"
        Me.chkCofinsTUSDkWLido.Size = New System.Drawing.Size(134, 17)
        Me.chkCofinsTUSDkWLido.TabIndex = 15
        Me.chkCofinsTUSDkWLido.Text = "Cofins TUSD kW Lido"
        Me.chkCofinsTUSDkWLido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCofinsTUSDkWLido.UseVisualStyleBackColor = True
        '
        'chkCofinsTUSDkWFaturado
        '
        Me.chkCofinsTUSDkWFaturado.AutoSize = True
        Me.chkCofinsTUSDkWFaturado.Checked = True
        Me.chkCofinsTUSDkWFaturado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCofinsTUSDkWFaturado.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCofinsTUSDkWFaturado.Location = New System.Drawing.Point(9, 241)
        Me.chkCofinsTUSDkWFaturado.Name = "chkCofinsTUSDkWFaturado"
        Me.chkCofinsTUSDkWFaturado.Size = New System.Drawing.Size(159, 17)
        Me.chkCofinsTUSDkWFaturado.TabIndex = 14
        Me.chkCofinsTUSDkWFaturado.Text = "Cofins TUSD kW Faturado"
        Me.chkCofinsTUSDkWFaturado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCofinsTUSDkWFaturado.UseVisualStyleBackColor = True
        '
        'chkCofinsTUSDMWh
        '
        Me.chkCofinsTUSDMWh.AutoSize = True
        Me.chkCofinsTUSDMWh.Checked = True
        Me.chkCofinsTUSDMWh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCofinsTUSDMWh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCofinsTUSDMWh.Location = New System.Drawing.Point(9, 224)
        Me.chkCofinsTUSDMWh.Name = "chkCofinsTUSDMWh"
        Me.chkCofinsTUSDMWh.Size = New System.Drawing.Size(120, 17)
        Me.chkCofinsTUSDMWh.TabIndex = 13
        Me.chkCofinsTUSDMWh.Text = "Cofins TUSD MWh"
        Me.chkCofinsTUSDMWh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCofinsTUSDMWh.UseVisualStyleBackColor = True
        '
        'chkCofinsTE
        '
        Me.chkCofinsTE.AutoSize = True
        Me.chkCofinsTE.Checked = True
        Me.chkCofinsTE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCofinsTE.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCofinsTE.Location = New System.Drawing.Point(9, 207)
        Me.chkCofinsTE.Name = "chkCofinsTE"
        Me.chkCofinsTE.Size = New System.Drawing.Size(73, 17)
        Me.chkCofinsTE.TabIndex = 12
        Me.chkCofinsTE.Text = "Cofins TE"
        Me.chkCofinsTE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCofinsTE.UseVisualStyleBackColor = True
        '
        'chkCofinsIsento
        '
        Me.chkCofinsIsento.AutoSize = True
        Me.chkCofinsIsento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCofinsIsento.Location = New System.Drawing.Point(9, 190)
        Me.chkCofinsIsento.Name = "chkCofinsIsento"
        Me.chkCofinsIsento.Size = New System.Drawing.Size(94, 17)
        Me.chkCofinsIsento.TabIndex = 11
        Me.chkCofinsIsento.Text = "Cofins Isento"
        Me.chkCofinsIsento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCofinsIsento.UseVisualStyleBackColor = True
        '
        'chkPisTUSDkWLido
        '
        Me.chkPisTUSDkWLido.AutoSize = True
        Me.chkPisTUSDkWLido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPisTUSDkWLido.Location = New System.Drawing.Point(9, 173)
        Me.chkPisTUSDkWLido.Name = "chkPisTUSDkWLido"
        Me.chkPisTUSDkWLido.Size = New System.Drawing.Size(115, 17)
        Me.chkPisTUSDkWLido.TabIndex = 10
        Me.chkPisTUSDkWLido.Text = "Pis TUSD kW Lido"
        Me.chkPisTUSDkWLido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPisTUSDkWLido.UseVisualStyleBackColor = True
        '
        'chkPisTUSDkWFaturado
        '
        Me.chkPisTUSDkWFaturado.AutoSize = True
        Me.chkPisTUSDkWFaturado.Checked = True
        Me.chkPisTUSDkWFaturado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPisTUSDkWFaturado.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPisTUSDkWFaturado.Location = New System.Drawing.Point(9, 156)
        Me.chkPisTUSDkWFaturado.Name = "chkPisTUSDkWFaturado"
        Me.chkPisTUSDkWFaturado.Size = New System.Drawing.Size(140, 17)
        Me.chkPisTUSDkWFaturado.TabIndex = 9
        Me.chkPisTUSDkWFaturado.Text = "Pis TUSD kW Faturado"
        Me.chkPisTUSDkWFaturado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPisTUSDkWFaturado.UseVisualStyleBackColor = True
        '
        'chkPisTUSDMWh
        '
        Me.chkPisTUSDMWh.AutoSize = True
        Me.chkPisTUSDMWh.Checked = True
        Me.chkPisTUSDMWh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPisTUSDMWh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPisTUSDMWh.Location = New System.Drawing.Point(9, 139)
        Me.chkPisTUSDMWh.Name = "chkPisTUSDMWh"
        Me.chkPisTUSDMWh.Size = New System.Drawing.Size(101, 17)
        Me.chkPisTUSDMWh.TabIndex = 8
        Me.chkPisTUSDMWh.Text = "Pis TUSD MWh"
        Me.chkPisTUSDMWh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPisTUSDMWh.UseVisualStyleBackColor = True
        '
        'chkPisTE
        '
        Me.chkPisTE.AutoSize = True
        Me.chkPisTE.Checked = True
        Me.chkPisTE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPisTE.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPisTE.Location = New System.Drawing.Point(9, 122)
        Me.chkPisTE.Name = "chkPisTE"
        Me.chkPisTE.Size = New System.Drawing.Size(54, 17)
        Me.chkPisTE.TabIndex = 7
        Me.chkPisTE.Text = "Pis TE"
        Me.chkPisTE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPisTE.UseVisualStyleBackColor = True
        '
        'chkPisIsento
        '
        Me.chkPisIsento.AutoSize = True
        Me.chkPisIsento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPisIsento.Location = New System.Drawing.Point(9, 105)
        Me.chkPisIsento.Name = "chkPisIsento"
        Me.chkPisIsento.Size = New System.Drawing.Size(75, 17)
        Me.chkPisIsento.TabIndex = 6
        Me.chkPisIsento.Text = "Pis Isento"
        Me.chkPisIsento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkPisIsento.UseVisualStyleBackColor = True
        '
        'chkIcmsTUSDkWLido
        '
        Me.chkIcmsTUSDkWLido.AutoSize = True
        Me.chkIcmsTUSDkWLido.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIcmsTUSDkWLido.Location = New System.Drawing.Point(9, 88)
        Me.chkIcmsTUSDkWLido.Name = "chkIcmsTUSDkWLido"
        Me.chkIcmsTUSDkWLido.Size = New System.Drawing.Size(123, 17)
        Me.chkIcmsTUSDkWLido.TabIndex = 5
        Me.chkIcmsTUSDkWLido.Text = "Icms TUSD kW Lido"
        Me.chkIcmsTUSDkWLido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkIcmsTUSDkWLido.UseVisualStyleBackColor = True
        '
        'chkIcmsTUSDkWFaturado
        '
        Me.chkIcmsTUSDkWFaturado.AutoSize = True
        Me.chkIcmsTUSDkWFaturado.Checked = True
        Me.chkIcmsTUSDkWFaturado.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIcmsTUSDkWFaturado.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIcmsTUSDkWFaturado.Location = New System.Drawing.Point(9, 71)
        Me.chkIcmsTUSDkWFaturado.Name = "chkIcmsTUSDkWFaturado"
        Me.chkIcmsTUSDkWFaturado.Size = New System.Drawing.Size(148, 17)
        Me.chkIcmsTUSDkWFaturado.TabIndex = 4
        Me.chkIcmsTUSDkWFaturado.Text = "Icms TUSD kW Faturado"
        Me.chkIcmsTUSDkWFaturado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkIcmsTUSDkWFaturado.UseVisualStyleBackColor = True
        '
        'chkIcmsTUSDMWh
        '
        Me.chkIcmsTUSDMWh.AutoSize = True
        Me.chkIcmsTUSDMWh.Checked = True
        Me.chkIcmsTUSDMWh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIcmsTUSDMWh.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIcmsTUSDMWh.Location = New System.Drawing.Point(9, 54)
        Me.chkIcmsTUSDMWh.Name = "chkIcmsTUSDMWh"
        Me.chkIcmsTUSDMWh.Size = New System.Drawing.Size(109, 17)
        Me.chkIcmsTUSDMWh.TabIndex = 3
        Me.chkIcmsTUSDMWh.Text = "Icms TUSD MWh"
        Me.chkIcmsTUSDMWh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkIcmsTUSDMWh.UseVisualStyleBackColor = True
        '
        'chkIcmsTE
        '
        Me.chkIcmsTE.AutoSize = True
        Me.chkIcmsTE.Checked = True
        Me.chkIcmsTE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIcmsTE.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIcmsTE.Location = New System.Drawing.Point(9, 37)
        Me.chkIcmsTE.Name = "chkIcmsTE"
        Me.chkIcmsTE.Size = New System.Drawing.Size(62, 17)
        Me.chkIcmsTE.TabIndex = 2
        Me.chkIcmsTE.Text = "Icms TE"
        Me.chkIcmsTE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkIcmsTE.UseVisualStyleBackColor = True
        '
        'chkIcmsIsento
        '
        Me.chkIcmsIsento.AutoSize = True
        Me.chkIcmsIsento.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIcmsIsento.Location = New System.Drawing.Point(9, 20)
        Me.chkIcmsIsento.Name = "chkIcmsIsento"
        Me.chkIcmsIsento.Size = New System.Drawing.Size(83, 17)
        Me.chkIcmsIsento.TabIndex = 1
        Me.chkIcmsIsento.Text = "Icms Isento"
        Me.chkIcmsIsento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkIcmsIsento.UseVisualStyleBackColor = True
        '
        'GroupCheck
        '
        Me.GroupCheck.Controls.Add(Me.chkAliquotaDiferente)
        Me.GroupCheck.Controls.Add(Me.chkPagamentoDuvidoso)
        Me.GroupCheck.Controls.Add(Me.chkVencimentoProxMes)
        Me.GroupCheck.Controls.Add(Me.chkIsentoIluminacao)
        Me.GroupCheck.Controls.Add(Me.chkVipTecnico)
        Me.GroupCheck.Controls.Add(Me.chkVipComercial)
        Me.GroupCheck.Controls.Add(Me.chkQH)
        Me.GroupCheck.Controls.Add(Me.chkPagamentoGoverno)
        Me.GroupCheck.Controls.Add(Me.chkAparelhoSaude)
        Me.GroupCheck.Location = New System.Drawing.Point(464, 111)
        Me.GroupCheck.Name = "GroupCheck"
        Me.GroupCheck.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.GroupCheck.Size = New System.Drawing.Size(183, 190)
        Me.GroupCheck.TabIndex = 2
        Me.GroupCheck.TabStop = False
        '
        'chkAliquotaDiferente
        '
        Me.chkAliquotaDiferente.AutoSize = True
        Me.chkAliquotaDiferente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAliquotaDiferente.Location = New System.Drawing.Point(18, 56)
        Me.chkAliquotaDiferente.Name = "chkAliquotaDiferente"
        Me.chkAliquotaDiferente.Size = New System.Drawing.Size(121, 17)
        Me.chkAliquotaDiferente.TabIndex = 2
        Me.chkAliquotaDiferente.Text = "Aliquota Diferente"
        Me.chkAliquotaDiferente.UseVisualStyleBackColor = True
        '
        'chkPagamentoDuvidoso
        '
        Me.chkPagamentoDuvidoso.AutoSize = True
        Me.chkPagamentoDuvidoso.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagamentoDuvidoso.Location = New System.Drawing.Point(18, 90)
        Me.chkPagamentoDuvidoso.Name = "chkPagamentoDuvidoso"
        Me.chkPagamentoDuvidoso.Size = New System.Drawing.Size(136, 17)
        Me.chkPagamentoDuvidoso.TabIndex = 4
        Me.chkPagamentoDuvidoso.Text = "Pagamento Duvidoso"
        Me.chkPagamentoDuvidoso.UseVisualStyleBackColor = True
        '
        'chkVencimentoProxMes
        '
        Me.chkVencimentoProxMes.AutoSize = True
        Me.chkVencimentoProxMes.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVencimentoProxMes.Location = New System.Drawing.Point(18, 107)
        Me.chkVencimentoProxMes.Name = "chkVencimentoProxMes"
        Me.chkVencimentoProxMes.Size = New System.Drawing.Size(139, 17)
        Me.chkVencimentoProxMes.TabIndex = 5
        Me.chkVencimentoProxMes.Text = "Vencimento Próx. Mês"
        Me.chkVencimentoProxMes.UseVisualStyleBackColor = True
        '
        'chkIsentoIluminacao
        '
        Me.chkIsentoIluminacao.AutoSize = True
        Me.chkIsentoIluminacao.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsentoIluminacao.Location = New System.Drawing.Point(18, 73)
        Me.chkIsentoIluminacao.Name = "chkIsentoIluminacao"
        Me.chkIsentoIluminacao.Size = New System.Drawing.Size(133, 17)
        Me.chkIsentoIluminacao.TabIndex = 3
        Me.chkIsentoIluminacao.TabStop = False
        Me.chkIsentoIluminacao.Text = "Isento de Iluminação"
        Me.chkIsentoIluminacao.UseVisualStyleBackColor = True
        '
        'chkVipTecnico
        '
        Me.chkVipTecnico.AutoSize = True
        Me.chkVipTecnico.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVipTecnico.Location = New System.Drawing.Point(18, 141)
        Me.chkVipTecnico.Name = "chkVipTecnico"
        Me.chkVipTecnico.Size = New System.Drawing.Size(84, 17)
        Me.chkVipTecnico.TabIndex = 7
        Me.chkVipTecnico.Text = "Vip Técnico"
        Me.chkVipTecnico.UseVisualStyleBackColor = True
        '
        'chkVipComercial
        '
        Me.chkVipComercial.AutoSize = True
        Me.chkVipComercial.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVipComercial.Location = New System.Drawing.Point(18, 158)
        Me.chkVipComercial.Name = "chkVipComercial"
        Me.chkVipComercial.Size = New System.Drawing.Size(96, 17)
        Me.chkVipComercial.TabIndex = 8
        Me.chkVipComercial.Text = "Vip Comercial"
        Me.chkVipComercial.UseVisualStyleBackColor = True
        '
        'chkQH
        '
        Me.chkQH.AutoSize = True
        Me.chkQH.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQH.Location = New System.Drawing.Point(18, 124)
        Me.chkQH.Name = "chkQH"
        Me.chkQH.Size = New System.Drawing.Size(43, 17)
        Me.chkQH.TabIndex = 6
        Me.chkQH.Text = "QH"
        Me.chkQH.UseVisualStyleBackColor = True
        '
        'chkPagamentoGoverno
        '
        Me.chkPagamentoGoverno.AutoSize = True
        Me.chkPagamentoGoverno.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagamentoGoverno.Location = New System.Drawing.Point(18, 39)
        Me.chkPagamentoGoverno.Name = "chkPagamentoGoverno"
        Me.chkPagamentoGoverno.Size = New System.Drawing.Size(131, 17)
        Me.chkPagamentoGoverno.TabIndex = 1
        Me.chkPagamentoGoverno.Text = "Pagamento Governo"
        Me.chkPagamentoGoverno.UseVisualStyleBackColor = True
        '
        'chkAparelhoSaude
        '
        Me.chkAparelhoSaude.AutoSize = True
        Me.chkAparelhoSaude.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAparelhoSaude.Location = New System.Drawing.Point(18, 22)
        Me.chkAparelhoSaude.Name = "chkAparelhoSaude"
        Me.chkAparelhoSaude.Size = New System.Drawing.Size(124, 17)
        Me.chkAparelhoSaude.TabIndex = 0
        Me.chkAparelhoSaude.Text = "Aparelho de Saúde"
        Me.chkAparelhoSaude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkAparelhoSaude.UseVisualStyleBackColor = True
        '
        'gbxDadosUnidadeConsumidora
        '
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.txtClasseTarifaria)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.txtSituacao)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.cmbRota)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.btnLimparRotaSequencia)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblSequencia)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.btnBuscaRotaSequencia)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.txtSequencia)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.txtNomeConsumidor)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.btnLimpaConsumidor)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.btnPesquisarConsumidor)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.txtCodigoConsumidor)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblCodigoConsumidor)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblGrupo)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.cmbGrupo)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.cmbClasse)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblClasseTarifaria)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblClasse)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblRota)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblSituacao)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblDataCadastro)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.dtpCadastro)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.txtCodigo)
        Me.gbxDadosUnidadeConsumidora.Controls.Add(Me.lblCodigoUC)
        Me.gbxDadosUnidadeConsumidora.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDadosUnidadeConsumidora.Location = New System.Drawing.Point(12, 57)
        Me.gbxDadosUnidadeConsumidora.Name = "gbxDadosUnidadeConsumidora"
        Me.gbxDadosUnidadeConsumidora.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxDadosUnidadeConsumidora.Size = New System.Drawing.Size(669, 171)
        Me.gbxDadosUnidadeConsumidora.TabIndex = 15
        Me.gbxDadosUnidadeConsumidora.TabStop = False
        Me.gbxDadosUnidadeConsumidora.Text = "Dados da Unidade Consumidora"
        '
        'chkLivreParcialmente
        '
        Me.chkLivreParcialmente.AutoSize = True
        Me.chkLivreParcialmente.Enabled = False
        Me.chkLivreParcialmente.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLivreParcialmente.Location = New System.Drawing.Point(6, 54)
        Me.chkLivreParcialmente.Name = "chkLivreParcialmente"
        Me.chkLivreParcialmente.Size = New System.Drawing.Size(117, 17)
        Me.chkLivreParcialmente.TabIndex = 6
        Me.chkLivreParcialmente.Text = "Livre Parcialmente"
        Me.chkLivreParcialmente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkLivreParcialmente.UseVisualStyleBackColor = True
        '
        'rbtLivreAzul
        '
        Me.rbtLivreAzul.AutoSize = True
        Me.rbtLivreAzul.Checked = True
        Me.rbtLivreAzul.Enabled = False
        Me.rbtLivreAzul.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtLivreAzul.Location = New System.Drawing.Point(6, 71)
        Me.rbtLivreAzul.Name = "rbtLivreAzul"
        Me.rbtLivreAzul.Size = New System.Drawing.Size(73, 17)
        Me.rbtLivreAzul.TabIndex = 7
        Me.rbtLivreAzul.TabStop = True
        Me.rbtLivreAzul.Text = "Livre Azul"
        Me.rbtLivreAzul.UseVisualStyleBackColor = True
        '
        'rbtLivreVerde
        '
        Me.rbtLivreVerde.AutoSize = True
        Me.rbtLivreVerde.Enabled = False
        Me.rbtLivreVerde.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtLivreVerde.Location = New System.Drawing.Point(6, 88)
        Me.rbtLivreVerde.Name = "rbtLivreVerde"
        Me.rbtLivreVerde.Size = New System.Drawing.Size(81, 17)
        Me.rbtLivreVerde.TabIndex = 8
        Me.rbtLivreVerde.Text = "Livre Verde"
        Me.rbtLivreVerde.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(209, 122)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 130)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipos Faturamento"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Location = New System.Drawing.Point(347, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 99)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tipo Leitura"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Enabled = False
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(6, 22)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Pulso"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Enabled = False
        Me.RadioButton2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(6, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Text = "Consumo Direto"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(6, 22)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox1.TabIndex = 3
        Me.CheckBox1.Text = "Irrigante/Aqüicultor"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(6, 40)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox2.TabIndex = 4
        Me.CheckBox2.Text = "Micro Geração"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(6, 57)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox3.TabIndex = 5
        Me.CheckBox3.Text = "Mini Geração"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(6, 74)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(92, 17)
        Me.CheckBox4.TabIndex = 6
        Me.CheckBox4.Text = "Tarifa Branca"
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'frmCadastroUCFaturamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 576)
        Me.Controls.Add(Me.txtCodigoPrincipal)
        Me.Controls.Add(Me.txtUnidIdFatwin)
        Me.Controls.Add(Me.tsMenuPrincipal)
        Me.Controls.Add(Me.tclDadosUC)
        Me.Controls.Add(Me.gbxDadosUnidadeConsumidora)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCadastroUCFaturamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro UC Faturamento"
        Me.GroupCombo.ResumeLayout(False)
        Me.GroupCombo.PerformLayout()
        Me.tpbInformacoes.ResumeLayout(False)
        Me.tpgHistorico.ResumeLayout(False)
        Me.gbxHistorico.ResumeLayout(False)
        Me.gbxHistorico.PerformLayout()
        Me.gbxAgrupamento.ResumeLayout(False)
        Me.gbxAgrupamento.PerformLayout()
        Me.tpgMedicao.ResumeLayout(False)
        Me.gbxMedidor.ResumeLayout(False)
        Me.gbxMedidor.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tsMenuPrincipal.ResumeLayout(False)
        Me.tsMenuPrincipal.PerformLayout()
        Me.gpxGrupoAgrupamento.ResumeLayout(False)
        Me.tpgAgrupamento.ResumeLayout(False)
        Me.tclDadosUC.ResumeLayout(False)
        Me.tpgDados.ResumeLayout(False)
        Me.gpxIdentificacao.ResumeLayout(False)
        Me.gpxIdentificacao.PerformLayout()
        Me.gpxDadosBancarios.ResumeLayout(False)
        Me.gpxDadosBancarios.PerformLayout()
        Me.tpgEnderecos.ResumeLayout(False)
        Me.gbxEnderecoUC.ResumeLayout(False)
        Me.gbxEnderecoUC.PerformLayout()
        Me.gbxEnderecoEntrega.ResumeLayout(False)
        Me.gbxEnderecoEntrega.PerformLayout()
        Me.tpgContratos.ResumeLayout(False)
        Me.gbxContratos.ResumeLayout(False)
        Me.gbxContratos.PerformLayout()
        Me.tpgParametros.ResumeLayout(False)
        Me.gbxLivres.ResumeLayout(False)
        Me.gbxLivres.PerformLayout()
        Me.gbxTritubos.ResumeLayout(False)
        Me.gbxTritubos.PerformLayout()
        Me.GroupCheck.ResumeLayout(False)
        Me.GroupCheck.PerformLayout()
        Me.gbxDadosUnidadeConsumidora.ResumeLayout(False)
        Me.gbxDadosUnidadeConsumidora.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
