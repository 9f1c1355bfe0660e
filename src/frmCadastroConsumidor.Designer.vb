Partial Class frmCadastroConsumidor
    Inherits System.Windows.Forms.Form

    'The Windows Form Designer requires the following procedure
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroConsumidor))
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.txtObservacao = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblTipo = New System.Windows.Forms.Label()
        Me.lblInscricaoEstadual = New System.Windows.Forms.Label()
        Me.lblRegistroGeral = New System.Windows.Forms.Label()
        Me.txtIE = New System.Windows.Forms.TextBox()
        Me.txtRg = New System.Windows.Forms.TextBox()
        Me.dtpDataNascimento = New System.Windows.Forms.DateTimePicker()
        Me.lblDataNascimento = New System.Windows.Forms.Label()
        Me.dtpCadastro = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.txtCpf_cnpj = New System.Windows.Forms.MaskedTextBox()
        Me.lblMatricula = New System.Windows.Forms.Label()
        Me.txtMatricula = New System.Windows.Forms.TextBox()
        Me.lblProfissao = New System.Windows.Forms.Label()
        Me.txtProfissao = New System.Windows.Forms.TextBox()
        Me.lblEstadoCivil = New System.Windows.Forms.Label()
        Me.cmbEstadoCivil = New System.Windows.Forms.ComboBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.gbxInformacaoContato = New System.Windows.Forms.GroupBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtCelular = New System.Windows.Forms.TextBox()
        Me.txtTelefone = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUf_nascimento = New System.Windows.Forms.TextBox()
        Me.lblUFNascimento = New System.Windows.Forms.Label()
        Me.txtCodigoPrincipal = New System.Windows.Forms.TextBox()
        Me.gbxDadosConsumidor = New System.Windows.Forms.GroupBox()
        Me.chkAssociar = New System.Windows.Forms.CheckBox()
        Me.Lbl_Associado_Sim_Nao = New System.Windows.Forms.Label()
        Me.dtpAssociacao = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbSexo = New System.Windows.Forms.ComboBox()
        Me.lblSexo = New System.Windows.Forms.Label()
        Me.txtEmissorRG = New System.Windows.Forms.TextBox()
        Me.lblRGEmissor = New System.Windows.Forms.Label()
        Me.lblNacionalidade = New System.Windows.Forms.Label()
        Me.btRefreshNacionalidade = New System.Windows.Forms.Button()
        Me.cmbNacionalidade = New System.Windows.Forms.ComboBox()
        Me.btZerarMatricula = New System.Windows.Forms.Button()
        Me.btGerarMatricula = New System.Windows.Forms.Button()
        Me.btLinkConsultaCPF = New System.Windows.Forms.Button()
        Me.gbxDadosUC = New System.Windows.Forms.GroupBox()
        Me.btEditaUC = New System.Windows.Forms.Button()
        Me.listUC = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btDireitoListUC = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtConsRegFatwin = New System.Windows.Forms.TextBox()
        Me.gbxFiliacao = New System.Windows.Forms.GroupBox()
        Me.txtNomeMae = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNomePai = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAgencia = New System.Windows.Forms.TextBox()
        Me.txtContaCorrente = New System.Windows.Forms.TextBox()
        Me.gbxDadosBancarios = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbBanco = New System.Windows.Forms.ComboBox()
        Me.tclConsumidorOutrosDados = New System.Windows.Forms.TabControl()
        Me.tpgEndereco = New System.Windows.Forms.TabPage()
        Me.gbxEndereco = New System.Windows.Forms.GroupBox()
        Me.btAddLogra = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtDistrito = New System.Windows.Forms.TextBox()
        Me.txtEndereco = New System.Windows.Forms.TextBox()
        Me.btLimparFormEndereco = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btLocalizaEndereco = New System.Windows.Forms.Button()
        Me.txtCodigoEndereco = New System.Windows.Forms.TextBox()
        Me.txtCodPrincipalEnd = New System.Windows.Forms.TextBox()
        Me.txtComplemento = New System.Windows.Forms.TextBox()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtBairro = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtCep = New System.Windows.Forms.MaskedTextBox()
        Me.txtUf = New System.Windows.Forms.TextBox()
        Me.txtMunicipio = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.tpgInformacaoContato = New System.Windows.Forms.TabPage()
        Me.tpgFiliacao = New System.Windows.Forms.TabPage()
        Me.GroupBoxConjuge = New System.Windows.Forms.GroupBox()
        Me.txtConjuge = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tpgOutasInformacoes = New System.Windows.Forms.TabPage()
        Me.tsMenuPrincipal = New System.Windows.Forms.ToolStrip()
        Me.btNovo = New System.Windows.Forms.ToolStripButton()
        Me.btSalvar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btDocumentos = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btPesquisar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btImprimirFichaMatricula = New System.Windows.Forms.ToolStripButton()
        Me.btImprimirTermoAdesao = New System.Windows.Forms.ToolStripButton()
        Me.btImprimirLGPD = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btCancelar = New System.Windows.Forms.ToolStripButton()
        Me.gbxInformacaoContato.SuspendLayout()
        Me.gbxDadosConsumidor.SuspendLayout()
        Me.gbxDadosUC.SuspendLayout()
        Me.btDireitoListUC.SuspendLayout()
        Me.gbxFiliacao.SuspendLayout()
        Me.gbxDadosBancarios.SuspendLayout()
        Me.tclConsumidorOutrosDados.SuspendLayout()
        Me.tpgEndereco.SuspendLayout()
        Me.gbxEndereco.SuspendLayout()
        Me.tpgInformacaoContato.SuspendLayout()
        Me.tpgFiliacao.SuspendLayout()
        Me.GroupBoxConjuge.SuspendLayout()
        Me.tpgOutasInformacoes.SuspendLayout()
        Me.tsMenuPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(54, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código:"
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(109, 22)
        Me.txtCodigo.MaxLength = 5
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.TabStop = False
        Me.txtCodigo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtObservacao
        '
        Me.txtObservacao.AccessibleDescription = "Observação"
        Me.txtObservacao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacao.Location = New System.Drawing.Point(109, 138)
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(491, 23)
        Me.txtObservacao.TabIndex = 24
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(31, 141)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 15)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "Observação:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(60, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Nome:"
        '
        'txtNome
        '
        Me.txtNome.AccessibleDescription = "Nome"
        Me.txtNome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNome.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNome.Location = New System.Drawing.Point(109, 80)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(491, 23)
        Me.txtNome.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(49, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 15)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "E-mail:"
        '
        'lblTipo
        '
        Me.lblTipo.AutoSize = True
        Me.lblTipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipo.Location = New System.Drawing.Point(72, 112)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(31, 15)
        Me.lblTipo.TabIndex = 16
        Me.lblTipo.Text = "CPF:"
        '
        'lblInscricaoEstadual
        '
        Me.lblInscricaoEstadual.AutoSize = True
        Me.lblInscricaoEstadual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInscricaoEstadual.Location = New System.Drawing.Point(277, 112)
        Me.lblInscricaoEstadual.Name = "lblInscricaoEstadual"
        Me.lblInscricaoEstadual.Size = New System.Drawing.Size(19, 15)
        Me.lblInscricaoEstadual.TabIndex = 19
        Me.lblInscricaoEstadual.Text = "IE:"
        Me.lblInscricaoEstadual.Visible = False
        '
        'lblRegistroGeral
        '
        Me.lblRegistroGeral.AutoSize = True
        Me.lblRegistroGeral.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegistroGeral.Location = New System.Drawing.Point(271, 112)
        Me.lblRegistroGeral.Name = "lblRegistroGeral"
        Me.lblRegistroGeral.Size = New System.Drawing.Size(25, 15)
        Me.lblRegistroGeral.TabIndex = 15
        Me.lblRegistroGeral.Text = "RG:"
        '
        'txtIE
        '
        Me.txtIE.AccessibleDescription = "Inscrição Estadual"
        Me.txtIE.Enabled = False
        Me.txtIE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIE.Location = New System.Drawing.Point(302, 109)
        Me.txtIE.Name = "txtIE"
        Me.txtIE.Size = New System.Drawing.Size(127, 23)
        Me.txtIE.TabIndex = 20
        Me.txtIE.Visible = False
        '
        'txtRg
        '
        Me.txtRg.AccessibleDescription = "RG"
        Me.txtRg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRg.Location = New System.Drawing.Point(302, 109)
        Me.txtRg.Name = "txtRg"
        Me.txtRg.Size = New System.Drawing.Size(127, 23)
        Me.txtRg.TabIndex = 18
        '
        'dtpDataNascimento
        '
        Me.dtpDataNascimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDataNascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataNascimento.Location = New System.Drawing.Point(362, 167)
        Me.dtpDataNascimento.Name = "dtpDataNascimento"
        Me.dtpDataNascimento.Size = New System.Drawing.Size(95, 23)
        Me.dtpDataNascimento.TabIndex = 28
        '
        'lblDataNascimento
        '
        Me.lblDataNascimento.AutoSize = True
        Me.lblDataNascimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataNascimento.Location = New System.Drawing.Point(255, 170)
        Me.lblDataNascimento.Name = "lblDataNascimento"
        Me.lblDataNascimento.Size = New System.Drawing.Size(101, 15)
        Me.lblDataNascimento.TabIndex = 27
        Me.lblDataNascimento.Text = "Data Nascimento:"
        '
        'dtpCadastro
        '
        Me.dtpCadastro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCadastro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCadastro.Location = New System.Drawing.Point(382, 51)
        Me.dtpCadastro.Name = "dtpCadastro"
        Me.dtpCadastro.Size = New System.Drawing.Size(95, 23)
        Me.dtpCadastro.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(275, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 15)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Data do Cadastro:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(66, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 15)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Tipo:"
        '
        'cmbTipo
        '
        Me.cmbTipo.AccessibleDescription = "Tipo"
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Items.AddRange(New Object() {"Pessoa Física", "Pessoa Jurídica"})
        Me.cmbTipo.Location = New System.Drawing.Point(109, 51)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(150, 23)
        Me.cmbTipo.TabIndex = 9
        '
        'txtCpf_cnpj
        '
        Me.txtCpf_cnpj.AccessibleDescription = "CPF/CNPJ"
        Me.txtCpf_cnpj.Enabled = False
        Me.txtCpf_cnpj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCpf_cnpj.HidePromptOnLeave = True
        Me.txtCpf_cnpj.Location = New System.Drawing.Point(109, 109)
        Me.txtCpf_cnpj.Mask = "000,000,000-00"
        Me.txtCpf_cnpj.Name = "txtCpf_cnpj"
        Me.txtCpf_cnpj.Size = New System.Drawing.Size(130, 23)
        Me.txtCpf_cnpj.TabIndex = 17
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatricula.Location = New System.Drawing.Point(175, 25)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(60, 15)
        Me.lblMatricula.TabIndex = 2
        Me.lblMatricula.Text = "Matrícula:"
        '
        'txtMatricula
        '
        Me.txtMatricula.AccessibleDescription = "Matrícula"
        Me.txtMatricula.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatricula.Location = New System.Drawing.Point(241, 22)
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.ReadOnly = True
        Me.txtMatricula.Size = New System.Drawing.Size(100, 23)
        Me.txtMatricula.TabIndex = 3
        Me.txtMatricula.Text = "0"
        Me.txtMatricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblProfissao
        '
        Me.lblProfissao.AutoSize = True
        Me.lblProfissao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfissao.Location = New System.Drawing.Point(45, 199)
        Me.lblProfissao.Name = "lblProfissao"
        Me.lblProfissao.Size = New System.Drawing.Size(58, 15)
        Me.lblProfissao.TabIndex = 31
        Me.lblProfissao.Text = "Profissão:"
        '
        'txtProfissao
        '
        Me.txtProfissao.AccessibleDescription = "Profissão"
        Me.txtProfissao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProfissao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfissao.Location = New System.Drawing.Point(109, 196)
        Me.txtProfissao.Name = "txtProfissao"
        Me.txtProfissao.Size = New System.Drawing.Size(175, 23)
        Me.txtProfissao.TabIndex = 32
        '
        'lblEstadoCivil
        '
        Me.lblEstadoCivil.AutoSize = True
        Me.lblEstadoCivil.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstadoCivil.Location = New System.Drawing.Point(32, 170)
        Me.lblEstadoCivil.Name = "lblEstadoCivil"
        Me.lblEstadoCivil.Size = New System.Drawing.Size(71, 15)
        Me.lblEstadoCivil.TabIndex = 25
        Me.lblEstadoCivil.Text = "Estado Civil:"
        '
        'cmbEstadoCivil
        '
        Me.cmbEstadoCivil.AccessibleDescription = "Estado Civil"
        Me.cmbEstadoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstadoCivil.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEstadoCivil.FormattingEnabled = True
        Me.cmbEstadoCivil.Items.AddRange(New Object() {"Solteiro", "Casado", "Viúvo", "Divorciado", "Outros"})
        Me.cmbEstadoCivil.Location = New System.Drawing.Point(109, 167)
        Me.cmbEstadoCivil.Name = "cmbEstadoCivil"
        Me.cmbEstadoCivil.Size = New System.Drawing.Size(130, 23)
        Me.cmbEstadoCivil.TabIndex = 26
        '
        'txtEmail
        '
        Me.txtEmail.AccessibleDescription = "Email"
        Me.txtEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(99, 22)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(481, 23)
        Me.txtEmail.TabIndex = 1
        '
        'gbxInformacaoContato
        '
        Me.gbxInformacaoContato.Controls.Add(Me.txtFax)
        Me.gbxInformacaoContato.Controls.Add(Me.txtCelular)
        Me.gbxInformacaoContato.Controls.Add(Me.txtTelefone)
        Me.gbxInformacaoContato.Controls.Add(Me.Label2)
        Me.gbxInformacaoContato.Controls.Add(Me.Label7)
        Me.gbxInformacaoContato.Controls.Add(Me.Label14)
        Me.gbxInformacaoContato.Controls.Add(Me.txtEmail)
        Me.gbxInformacaoContato.Controls.Add(Me.Label17)
        Me.gbxInformacaoContato.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxInformacaoContato.Location = New System.Drawing.Point(6, 6)
        Me.gbxInformacaoContato.Name = "gbxInformacaoContato"
        Me.gbxInformacaoContato.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxInformacaoContato.Size = New System.Drawing.Size(598, 84)
        Me.gbxInformacaoContato.TabIndex = 1
        Me.gbxInformacaoContato.TabStop = False
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(417, 51)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(100, 23)
        Me.txtFax.TabIndex = 7
        '
        'txtCelular
        '
        Me.txtCelular.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCelular.Location = New System.Drawing.Point(268, 51)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(100, 23)
        Me.txtCelular.TabIndex = 5
        '
        'txtTelefone
        '
        Me.txtTelefone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefone.Location = New System.Drawing.Point(99, 51)
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(100, 23)
        Me.txtTelefone.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(384, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Fax:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(215, 54)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Celular:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(37, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Telefone:"
        '
        'txtUf_nascimento
        '
        Me.txtUf_nascimento.BackColor = System.Drawing.SystemColors.Window
        Me.txtUf_nascimento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUf_nascimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUf_nascimento.Location = New System.Drawing.Point(570, 167)
        Me.txtUf_nascimento.MaxLength = 2
        Me.txtUf_nascimento.Name = "txtUf_nascimento"
        Me.txtUf_nascimento.Size = New System.Drawing.Size(30, 23)
        Me.txtUf_nascimento.TabIndex = 30
        Me.txtUf_nascimento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUFNascimento
        '
        Me.lblUFNascimento.AutoSize = True
        Me.lblUFNascimento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUFNascimento.Location = New System.Drawing.Point(473, 170)
        Me.lblUFNascimento.Name = "lblUFNascimento"
        Me.lblUFNascimento.Size = New System.Drawing.Size(91, 15)
        Me.lblUFNascimento.TabIndex = 29
        Me.lblUFNascimento.Text = "UF Nascimento:"
        '
        'txtCodigoPrincipal
        '
        Me.txtCodigoPrincipal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigoPrincipal.Enabled = False
        Me.txtCodigoPrincipal.Location = New System.Drawing.Point(580, 12)
        Me.txtCodigoPrincipal.Name = "txtCodigoPrincipal"
        Me.txtCodigoPrincipal.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoPrincipal.TabIndex = 7
        Me.txtCodigoPrincipal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodigoPrincipal.Visible = False
        '
        'gbxDadosConsumidor
        '
        Me.gbxDadosConsumidor.Controls.Add(Me.chkAssociar)
        Me.gbxDadosConsumidor.Controls.Add(Me.Lbl_Associado_Sim_Nao)
        Me.gbxDadosConsumidor.Controls.Add(Me.dtpAssociacao)
        Me.gbxDadosConsumidor.Controls.Add(Me.Label12)
        Me.gbxDadosConsumidor.Controls.Add(Me.cmbSexo)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblSexo)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtEmissorRG)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblRGEmissor)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblNacionalidade)
        Me.gbxDadosConsumidor.Controls.Add(Me.btRefreshNacionalidade)
        Me.gbxDadosConsumidor.Controls.Add(Me.cmbNacionalidade)
        Me.gbxDadosConsumidor.Controls.Add(Me.btZerarMatricula)
        Me.gbxDadosConsumidor.Controls.Add(Me.btGerarMatricula)
        Me.gbxDadosConsumidor.Controls.Add(Me.btLinkConsultaCPF)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtUf_nascimento)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtCodigo)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblUFNascimento)
        Me.gbxDadosConsumidor.Controls.Add(Me.Label1)
        Me.gbxDadosConsumidor.Controls.Add(Me.Label6)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtNome)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblTipo)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblInscricaoEstadual)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblRegistroGeral)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtIE)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtRg)
        Me.gbxDadosConsumidor.Controls.Add(Me.cmbEstadoCivil)
        Me.gbxDadosConsumidor.Controls.Add(Me.dtpCadastro)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblEstadoCivil)
        Me.gbxDadosConsumidor.Controls.Add(Me.Label11)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtProfissao)
        Me.gbxDadosConsumidor.Controls.Add(Me.Label13)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblProfissao)
        Me.gbxDadosConsumidor.Controls.Add(Me.cmbTipo)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtMatricula)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblMatricula)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtCpf_cnpj)
        Me.gbxDadosConsumidor.Controls.Add(Me.lblDataNascimento)
        Me.gbxDadosConsumidor.Controls.Add(Me.txtObservacao)
        Me.gbxDadosConsumidor.Controls.Add(Me.dtpDataNascimento)
        Me.gbxDadosConsumidor.Controls.Add(Me.Label18)
        Me.gbxDadosConsumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDadosConsumidor.Location = New System.Drawing.Point(12, 57)
        Me.gbxDadosConsumidor.Name = "gbxDadosConsumidor"
        Me.gbxDadosConsumidor.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxDadosConsumidor.Size = New System.Drawing.Size(618, 229)
        Me.gbxDadosConsumidor.TabIndex = 0
        Me.gbxDadosConsumidor.TabStop = False
        Me.gbxDadosConsumidor.Text = "Dados do Consumidor"
        '
        'chkAssociar
        '
        Me.chkAssociar.AutoSize = True
        Me.chkAssociar.Location = New System.Drawing.Point(420, 24)
        Me.chkAssociar.Name = "chkAssociar"
        Me.chkAssociar.Size = New System.Drawing.Size(80, 19)
        Me.chkAssociar.TabIndex = 37
        Me.chkAssociar.Text = "Associado"
        Me.chkAssociar.UseVisualStyleBackColor = True
        '
        'Lbl_Associado_Sim_Nao
        '
        Me.Lbl_Associado_Sim_Nao.AutoSize = True
        Me.Lbl_Associado_Sim_Nao.Location = New System.Drawing.Point(469, 25)
        Me.Lbl_Associado_Sim_Nao.Name = "Lbl_Associado_Sim_Nao"
        Me.Lbl_Associado_Sim_Nao.Size = New System.Drawing.Size(0, 15)
        Me.Lbl_Associado_Sim_Nao.TabIndex = 36
        '
        'dtpAssociacao
        '
        Me.dtpAssociacao.Enabled = False
        Me.dtpAssociacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAssociacao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAssociacao.Location = New System.Drawing.Point(506, 22)
        Me.dtpAssociacao.Name = "dtpAssociacao"
        Me.dtpAssociacao.Size = New System.Drawing.Size(95, 23)
        Me.dtpAssociacao.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(359, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 15)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Associação:"
        Me.Label12.Visible = False
        '
        'cmbSexo
        '
        Me.cmbSexo.AccessibleDescription = "Estado Civil"
        Me.cmbSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSexo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSexo.FormattingEnabled = True
        Me.cmbSexo.Items.AddRange(New Object() {"Masculino", "Feminino", "Outros"})
        Me.cmbSexo.Location = New System.Drawing.Point(517, 51)
        Me.cmbSexo.Name = "cmbSexo"
        Me.cmbSexo.Size = New System.Drawing.Size(83, 23)
        Me.cmbSexo.TabIndex = 13
        '
        'lblSexo
        '
        Me.lblSexo.AutoSize = True
        Me.lblSexo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSexo.Location = New System.Drawing.Point(482, 54)
        Me.lblSexo.Name = "lblSexo"
        Me.lblSexo.Size = New System.Drawing.Size(35, 15)
        Me.lblSexo.TabIndex = 12
        Me.lblSexo.Text = "Sexo:"
        '
        'txtEmissorRG
        '
        Me.txtEmissorRG.AccessibleDescription = "Profissão"
        Me.txtEmissorRG.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEmissorRG.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmissorRG.Location = New System.Drawing.Point(492, 109)
        Me.txtEmissorRG.Name = "txtEmissorRG"
        Me.txtEmissorRG.Size = New System.Drawing.Size(108, 23)
        Me.txtEmissorRG.TabIndex = 22
        '
        'lblRGEmissor
        '
        Me.lblRGEmissor.AutoSize = True
        Me.lblRGEmissor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRGEmissor.Location = New System.Drawing.Point(435, 112)
        Me.lblRGEmissor.Name = "lblRGEmissor"
        Me.lblRGEmissor.Size = New System.Drawing.Size(51, 15)
        Me.lblRGEmissor.TabIndex = 21
        Me.lblRGEmissor.Text = "Emissor:"
        '
        'lblNacionalidade
        '
        Me.lblNacionalidade.AutoSize = True
        Me.lblNacionalidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNacionalidade.Location = New System.Drawing.Point(300, 199)
        Me.lblNacionalidade.Name = "lblNacionalidade"
        Me.lblNacionalidade.Size = New System.Drawing.Size(86, 15)
        Me.lblNacionalidade.TabIndex = 33
        Me.lblNacionalidade.Text = "Nacionalidade:"
        '
        'btRefreshNacionalidade
        '
        Me.btRefreshNacionalidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRefreshNacionalidade.Image = CType(resources.GetObject("btRefreshNacionalidade.Image"), System.Drawing.Image)
        Me.btRefreshNacionalidade.Location = New System.Drawing.Point(577, 195)
        Me.btRefreshNacionalidade.Name = "btRefreshNacionalidade"
        Me.btRefreshNacionalidade.Size = New System.Drawing.Size(24, 25)
        Me.btRefreshNacionalidade.TabIndex = 35
        Me.btRefreshNacionalidade.TabStop = False
        Me.btRefreshNacionalidade.UseVisualStyleBackColor = True
        '
        'cmbNacionalidade
        '
        Me.cmbNacionalidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNacionalidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbNacionalidade.FormattingEnabled = True
        Me.cmbNacionalidade.Location = New System.Drawing.Point(392, 196)
        Me.cmbNacionalidade.Name = "cmbNacionalidade"
        Me.cmbNacionalidade.Size = New System.Drawing.Size(185, 23)
        Me.cmbNacionalidade.TabIndex = 34
        '
        'btZerarMatricula
        '
        Me.btZerarMatricula.Image = My.Resources.Resources.remove1
        Me.btZerarMatricula.Location = New System.Drawing.Point(272, 15)
        Me.btZerarMatricula.Name = "btZerarMatricula"
        Me.btZerarMatricula.Size = New System.Drawing.Size(24, 25)
        Me.btZerarMatricula.TabIndex = 5
        Me.btZerarMatricula.TabStop = False
        Me.btZerarMatricula.UseVisualStyleBackColor = True
        Me.btZerarMatricula.Visible = False
        '
        'btGerarMatricula
        '
        Me.btGerarMatricula.Image = My.Resources.Resources._22
        Me.btGerarMatricula.Location = New System.Drawing.Point(244, 15)
        Me.btGerarMatricula.Name = "btGerarMatricula"
        Me.btGerarMatricula.Size = New System.Drawing.Size(24, 25)
        Me.btGerarMatricula.TabIndex = 4
        Me.btGerarMatricula.TabStop = False
        Me.btGerarMatricula.UseVisualStyleBackColor = True
        Me.btGerarMatricula.Visible = False
        '
        'btLinkConsultaCPF
        '
        Me.btLinkConsultaCPF.Image = My.Resources.Resources.search1
        Me.btLinkConsultaCPF.Location = New System.Drawing.Point(245, 109)
        Me.btLinkConsultaCPF.Name = "btLinkConsultaCPF"
        Me.btLinkConsultaCPF.Size = New System.Drawing.Size(23, 23)
        Me.btLinkConsultaCPF.TabIndex = 18
        Me.btLinkConsultaCPF.TabStop = False
        Me.btLinkConsultaCPF.UseVisualStyleBackColor = True
        '
        'gbxDadosUC
        '
        Me.gbxDadosUC.Controls.Add(Me.btEditaUC)
        Me.gbxDadosUC.Controls.Add(Me.listUC)
        Me.gbxDadosUC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDadosUC.Location = New System.Drawing.Point(16, 495)
        Me.gbxDadosUC.Name = "gbxDadosUC"
        Me.gbxDadosUC.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxDadosUC.Size = New System.Drawing.Size(618, 117)
        Me.gbxDadosUC.TabIndex = 2
        Me.gbxDadosUC.TabStop = False
        Me.gbxDadosUC.Text = "Unidade Consumidora"
        '
        'btEditaUC
        '
        Me.btEditaUC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEditaUC.Image = My.Resources.Resources.notes_edit
        Me.btEditaUC.Location = New System.Drawing.Point(558, 23)
        Me.btEditaUC.Name = "btEditaUC"
        Me.btEditaUC.Size = New System.Drawing.Size(24, 24)
        Me.btEditaUC.TabIndex = 1
        Me.btEditaUC.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btEditaUC, "Selecione uma UC para editar")
        Me.btEditaUC.UseVisualStyleBackColor = True
        '
        'listUC
        '
        Me.listUC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listUC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.listUC.ContextMenuStrip = Me.btDireitoListUC
        Me.listUC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listUC.FullRowSelect = True
        Me.listUC.HideSelection = False
        Me.listUC.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem3, ListViewItem1, ListViewItem2})
        Me.listUC.Location = New System.Drawing.Point(18, 22)
        Me.listUC.MultiSelect = False
        Me.listUC.Name = "listUC"
        Me.listUC.Size = New System.Drawing.Size(582, 85)
        Me.listUC.TabIndex = 0
        Me.listUC.UseCompatibleStateImageBehavior = False
        Me.listUC.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Código"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Classe"
        Me.ColumnHeader2.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Endereço"
        Me.ColumnHeader3.Width = 250
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Bairro"
        Me.ColumnHeader4.Width = 151
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "N.L."
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ZLC"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 120
        '
        'btDireitoListUC
        '
        Me.btDireitoListUC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditarToolStripMenuItem})
        Me.btDireitoListUC.Name = "btDireitoListUC"
        Me.btDireitoListUC.Size = New System.Drawing.Size(105, 26)
        '
        'EditarToolStripMenuItem
        '
        Me.EditarToolStripMenuItem.Image = My.Resources.Resources.notes_edit
        Me.EditarToolStripMenuItem.Name = "EditarToolStripMenuItem"
        Me.EditarToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.EditarToolStripMenuItem.Text = "Editar"
        '
        'txtConsRegFatwin
        '
        Me.txtConsRegFatwin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConsRegFatwin.Enabled = False
        Me.txtConsRegFatwin.Location = New System.Drawing.Point(580, 41)
        Me.txtConsRegFatwin.Name = "txtConsRegFatwin"
        Me.txtConsRegFatwin.Size = New System.Drawing.Size(50, 23)
        Me.txtConsRegFatwin.TabIndex = 6
        Me.txtConsRegFatwin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtConsRegFatwin.Visible = False
        '
        'gbxFiliacao
        '
        Me.gbxFiliacao.Controls.Add(Me.txtNomeMae)
        Me.gbxFiliacao.Controls.Add(Me.Label5)
        Me.gbxFiliacao.Controls.Add(Me.txtNomePai)
        Me.gbxFiliacao.Controls.Add(Me.Label20)
        Me.gbxFiliacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxFiliacao.Location = New System.Drawing.Point(6, 6)
        Me.gbxFiliacao.Name = "gbxFiliacao"
        Me.gbxFiliacao.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxFiliacao.Size = New System.Drawing.Size(598, 84)
        Me.gbxFiliacao.TabIndex = 1
        Me.gbxFiliacao.TabStop = False
        '
        'txtNomeMae
        '
        Me.txtNomeMae.AccessibleDescription = "Nome da Mãe"
        Me.txtNomeMae.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomeMae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeMae.Location = New System.Drawing.Point(109, 51)
        Me.txtNomeMae.Name = "txtNomeMae"
        Me.txtNomeMae.Size = New System.Drawing.Size(471, 23)
        Me.txtNomeMae.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Nome da Mãe:"
        '
        'txtNomePai
        '
        Me.txtNomePai.AccessibleDescription = "Nome do Pai"
        Me.txtNomePai.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomePai.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomePai.Location = New System.Drawing.Point(109, 22)
        Me.txtNomePai.Name = "txtNomePai"
        Me.txtNomePai.Size = New System.Drawing.Size(471, 23)
        Me.txtNomePai.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(24, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 15)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Nome do Pai:"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 300
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(60, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 15)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Banco:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(50, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 15)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Agência:"
        '
        'txtAgencia
        '
        Me.txtAgencia.AccessibleDescription = "Agência"
        Me.txtAgencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgencia.Location = New System.Drawing.Point(109, 51)
        Me.txtAgencia.MaxLength = 50
        Me.txtAgencia.Name = "txtAgencia"
        Me.txtAgencia.Size = New System.Drawing.Size(100, 23)
        Me.txtAgencia.TabIndex = 3
        '
        'txtContaCorrente
        '
        Me.txtContaCorrente.AccessibleDescription = "Conta"
        Me.txtContaCorrente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContaCorrente.Location = New System.Drawing.Point(287, 51)
        Me.txtContaCorrente.MaxLength = 50
        Me.txtContaCorrente.Name = "txtContaCorrente"
        Me.txtContaCorrente.Size = New System.Drawing.Size(150, 23)
        Me.txtContaCorrente.TabIndex = 5
        '
        'gbxDadosBancarios
        '
        Me.gbxDadosBancarios.Controls.Add(Me.Label8)
        Me.gbxDadosBancarios.Controls.Add(Me.cmbBanco)
        Me.gbxDadosBancarios.Controls.Add(Me.txtContaCorrente)
        Me.gbxDadosBancarios.Controls.Add(Me.txtAgencia)
        Me.gbxDadosBancarios.Controls.Add(Me.Label10)
        Me.gbxDadosBancarios.Controls.Add(Me.Label16)
        Me.gbxDadosBancarios.Enabled = False
        Me.gbxDadosBancarios.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxDadosBancarios.Location = New System.Drawing.Point(6, 6)
        Me.gbxDadosBancarios.Name = "gbxDadosBancarios"
        Me.gbxDadosBancarios.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxDadosBancarios.Size = New System.Drawing.Size(598, 84)
        Me.gbxDadosBancarios.TabIndex = 0
        Me.gbxDadosBancarios.TabStop = False
        Me.gbxDadosBancarios.Text = "Dados Bancários"
        Me.gbxDadosBancarios.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(228, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 15)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Agência:"
        '
        'cmbBanco
        '
        Me.cmbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBanco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBanco.FormattingEnabled = True
        Me.cmbBanco.Location = New System.Drawing.Point(109, 22)
        Me.cmbBanco.Name = "cmbBanco"
        Me.cmbBanco.Size = New System.Drawing.Size(471, 23)
        Me.cmbBanco.TabIndex = 1
        '
        'tclConsumidorOutrosDados
        '
        Me.tclConsumidorOutrosDados.Controls.Add(Me.tpgEndereco)
        Me.tclConsumidorOutrosDados.Controls.Add(Me.tpgInformacaoContato)
        Me.tclConsumidorOutrosDados.Controls.Add(Me.tpgFiliacao)
        Me.tclConsumidorOutrosDados.Controls.Add(Me.tpgOutasInformacoes)
        Me.tclConsumidorOutrosDados.Location = New System.Drawing.Point(12, 292)
        Me.tclConsumidorOutrosDados.Name = "tclConsumidorOutrosDados"
        Me.tclConsumidorOutrosDados.SelectedIndex = 0
        Me.tclConsumidorOutrosDados.Size = New System.Drawing.Size(618, 197)
        Me.tclConsumidorOutrosDados.TabIndex = 1
        '
        'tpgEndereco
        '
        Me.tpgEndereco.BackColor = System.Drawing.SystemColors.Control
        Me.tpgEndereco.Controls.Add(Me.gbxEndereco)
        Me.tpgEndereco.Location = New System.Drawing.Point(4, 24)
        Me.tpgEndereco.Name = "tpgEndereco"
        Me.tpgEndereco.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgEndereco.Size = New System.Drawing.Size(610, 169)
        Me.tpgEndereco.TabIndex = 2
        Me.tpgEndereco.Text = "Endereço"
        '
        'gbxEndereco
        '
        Me.gbxEndereco.Controls.Add(Me.btAddLogra)
        Me.gbxEndereco.Controls.Add(Me.Label4)
        Me.gbxEndereco.Controls.Add(Me.Label39)
        Me.gbxEndereco.Controls.Add(Me.txtDistrito)
        Me.gbxEndereco.Controls.Add(Me.txtEndereco)
        Me.gbxEndereco.Controls.Add(Me.btLimparFormEndereco)
        Me.gbxEndereco.Controls.Add(Me.Label3)
        Me.gbxEndereco.Controls.Add(Me.btLocalizaEndereco)
        Me.gbxEndereco.Controls.Add(Me.txtCodigoEndereco)
        Me.gbxEndereco.Controls.Add(Me.txtCodPrincipalEnd)
        Me.gbxEndereco.Controls.Add(Me.txtComplemento)
        Me.gbxEndereco.Controls.Add(Me.txtNumero)
        Me.gbxEndereco.Controls.Add(Me.Label22)
        Me.gbxEndereco.Controls.Add(Me.txtBairro)
        Me.gbxEndereco.Controls.Add(Me.Label23)
        Me.gbxEndereco.Controls.Add(Me.txtCep)
        Me.gbxEndereco.Controls.Add(Me.txtUf)
        Me.gbxEndereco.Controls.Add(Me.txtMunicipio)
        Me.gbxEndereco.Controls.Add(Me.Label26)
        Me.gbxEndereco.Controls.Add(Me.Label27)
        Me.gbxEndereco.Controls.Add(Me.Label28)
        Me.gbxEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbxEndereco.Location = New System.Drawing.Point(6, 6)
        Me.gbxEndereco.Name = "gbxEndereco"
        Me.gbxEndereco.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.gbxEndereco.Size = New System.Drawing.Size(598, 142)
        Me.gbxEndereco.TabIndex = 0
        Me.gbxEndereco.TabStop = False
        Me.gbxEndereco.Text = "Endereço do Consumidor"
        '
        'btAddLogra
        '
        Me.btAddLogra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddLogra.Image = My.Resources.Resources.add1
        Me.btAddLogra.Location = New System.Drawing.Point(200, 21)
        Me.btAddLogra.Name = "btAddLogra"
        Me.btAddLogra.Size = New System.Drawing.Size(24, 25)
        Me.btAddLogra.TabIndex = 19
        Me.btAddLogra.TabStop = False
        Me.btAddLogra.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Complemento:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(376, 83)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(48, 15)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "Distrito:"
        '
        'txtDistrito
        '
        Me.txtDistrito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistrito.Location = New System.Drawing.Point(430, 80)
        Me.txtDistrito.Name = "txtDistrito"
        Me.txtDistrito.ReadOnly = True
        Me.txtDistrito.Size = New System.Drawing.Size(150, 23)
        Me.txtDistrito.TabIndex = 14
        '
        'txtEndereco
        '
        Me.txtEndereco.BackColor = System.Drawing.SystemColors.Control
        Me.txtEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndereco.Location = New System.Drawing.Point(230, 22)
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.ReadOnly = True
        Me.txtEndereco.Size = New System.Drawing.Size(234, 23)
        Me.txtEndereco.TabIndex = 4
        '
        'btLimparFormEndereco
        '
        Me.btLimparFormEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btLimparFormEndereco.Image = CType(resources.GetObject("btLimparFormEndereco.Image"), System.Drawing.Image)
        Me.btLimparFormEndereco.Location = New System.Drawing.Point(176, 21)
        Me.btLimparFormEndereco.Name = "btLimparFormEndereco"
        Me.btLimparFormEndereco.Size = New System.Drawing.Size(24, 25)
        Me.btLimparFormEndereco.TabIndex = 3
        Me.btLimparFormEndereco.TabStop = False
        Me.btLimparFormEndereco.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Endereço:"
        '
        'btLocalizaEndereco
        '
        Me.btLocalizaEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btLocalizaEndereco.Image = CType(resources.GetObject("btLocalizaEndereco.Image"), System.Drawing.Image)
        Me.btLocalizaEndereco.Location = New System.Drawing.Point(152, 21)
        Me.btLocalizaEndereco.Name = "btLocalizaEndereco"
        Me.btLocalizaEndereco.Size = New System.Drawing.Size(24, 25)
        Me.btLocalizaEndereco.TabIndex = 2
        Me.btLocalizaEndereco.TabStop = False
        Me.btLocalizaEndereco.UseVisualStyleBackColor = True
        '
        'txtCodigoEndereco
        '
        Me.txtCodigoEndereco.AccessibleDescription = "Código Endereço"
        Me.txtCodigoEndereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoEndereco.Location = New System.Drawing.Point(96, 22)
        Me.txtCodigoEndereco.Name = "txtCodigoEndereco"
        Me.txtCodigoEndereco.Size = New System.Drawing.Size(50, 23)
        Me.txtCodigoEndereco.TabIndex = 1
        Me.txtCodigoEndereco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCodPrincipalEnd
        '
        Me.txtCodPrincipalEnd.Enabled = False
        Me.txtCodPrincipalEnd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPrincipalEnd.Location = New System.Drawing.Point(530, 0)
        Me.txtCodPrincipalEnd.Name = "txtCodPrincipalEnd"
        Me.txtCodPrincipalEnd.Size = New System.Drawing.Size(50, 23)
        Me.txtCodPrincipalEnd.TabIndex = 17
        Me.txtCodPrincipalEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodPrincipalEnd.Visible = False
        '
        'txtComplemento
        '
        Me.txtComplemento.AccessibleDescription = "Complemento"
        Me.txtComplemento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComplemento.Location = New System.Drawing.Point(96, 51)
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(368, 23)
        Me.txtComplemento.TabIndex = 8
        '
        'txtNumero
        '
        Me.txtNumero.AccessibleDescription = "Numero"
        Me.txtNumero.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Location = New System.Drawing.Point(530, 22)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(50, 23)
        Me.txtNumero.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(470, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 15)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Número:"
        '
        'txtBairro
        '
        Me.txtBairro.BackColor = System.Drawing.SystemColors.Control
        Me.txtBairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBairro.Location = New System.Drawing.Point(96, 80)
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.ReadOnly = True
        Me.txtBairro.Size = New System.Drawing.Size(274, 23)
        Me.txtBairro.TabIndex = 12
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(49, 83)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 15)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "Bairro:"
        '
        'txtCep
        '
        Me.txtCep.AccessibleDescription = "CEP"
        Me.txtCep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCep.HidePromptOnLeave = True
        Me.txtCep.Location = New System.Drawing.Point(515, 51)
        Me.txtCep.Mask = "00000-999"
        Me.txtCep.Name = "txtCep"
        Me.txtCep.ReadOnly = True
        Me.txtCep.Size = New System.Drawing.Size(65, 23)
        Me.txtCep.TabIndex = 10
        '
        'txtUf
        '
        Me.txtUf.BackColor = System.Drawing.SystemColors.Control
        Me.txtUf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUf.Location = New System.Drawing.Point(540, 109)
        Me.txtUf.MaxLength = 2
        Me.txtUf.Name = "txtUf"
        Me.txtUf.ReadOnly = True
        Me.txtUf.Size = New System.Drawing.Size(40, 23)
        Me.txtUf.TabIndex = 18
        '
        'txtMunicipio
        '
        Me.txtMunicipio.BackColor = System.Drawing.SystemColors.Control
        Me.txtMunicipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMunicipio.Location = New System.Drawing.Point(96, 109)
        Me.txtMunicipio.Name = "txtMunicipio"
        Me.txtMunicipio.ReadOnly = True
        Me.txtMunicipio.Size = New System.Drawing.Size(388, 23)
        Me.txtMunicipio.TabIndex = 16
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(510, 112)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 15)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "UF:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(26, 112)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(64, 15)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Município:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(478, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 15)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "CEP:"
        '
        'tpgInformacaoContato
        '
        Me.tpgInformacaoContato.BackColor = System.Drawing.SystemColors.Control
        Me.tpgInformacaoContato.Controls.Add(Me.gbxInformacaoContato)
        Me.tpgInformacaoContato.Location = New System.Drawing.Point(4, 24)
        Me.tpgInformacaoContato.Name = "tpgInformacaoContato"
        Me.tpgInformacaoContato.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgInformacaoContato.Size = New System.Drawing.Size(610, 169)
        Me.tpgInformacaoContato.TabIndex = 0
        Me.tpgInformacaoContato.Text = "Informações de Contato"
        '
        'tpgFiliacao
        '
        Me.tpgFiliacao.BackColor = System.Drawing.SystemColors.Control
        Me.tpgFiliacao.Controls.Add(Me.GroupBoxConjuge)
        Me.tpgFiliacao.Controls.Add(Me.gbxFiliacao)
        Me.tpgFiliacao.Location = New System.Drawing.Point(4, 24)
        Me.tpgFiliacao.Name = "tpgFiliacao"
        Me.tpgFiliacao.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgFiliacao.Size = New System.Drawing.Size(610, 169)
        Me.tpgFiliacao.TabIndex = 1
        Me.tpgFiliacao.Text = "Filiação"
        '
        'GroupBoxConjuge
        '
        Me.GroupBoxConjuge.Controls.Add(Me.txtConjuge)
        Me.GroupBoxConjuge.Controls.Add(Me.Label9)
        Me.GroupBoxConjuge.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxConjuge.Location = New System.Drawing.Point(6, 96)
        Me.GroupBoxConjuge.Name = "GroupBoxConjuge"
        Me.GroupBoxConjuge.Size = New System.Drawing.Size(598, 59)
        Me.GroupBoxConjuge.TabIndex = 2
        Me.GroupBoxConjuge.TabStop = False
        Me.GroupBoxConjuge.Text = "Estado Civil"
        Me.GroupBoxConjuge.Visible = False
        '
        'txtConjuge
        '
        Me.txtConjuge.AccessibleDescription = "Cônjuge"
        Me.txtConjuge.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConjuge.Location = New System.Drawing.Point(109, 16)
        Me.txtConjuge.MaxLength = 50
        Me.txtConjuge.Name = "txtConjuge"
        Me.txtConjuge.Size = New System.Drawing.Size(471, 23)
        Me.txtConjuge.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(48, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Cônjuge:"
        '
        'tpgOutasInformacoes
        '
        Me.tpgOutasInformacoes.BackColor = System.Drawing.SystemColors.Control
        Me.tpgOutasInformacoes.Controls.Add(Me.gbxDadosBancarios)
        Me.tpgOutasInformacoes.Location = New System.Drawing.Point(4, 24)
        Me.tpgOutasInformacoes.Name = "tpgOutasInformacoes"
        Me.tpgOutasInformacoes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgOutasInformacoes.Size = New System.Drawing.Size(610, 169)
        Me.tpgOutasInformacoes.TabIndex = 3
        Me.tpgOutasInformacoes.Text = "Outras Informações"
        '
        'tsMenuPrincipal
        '
        Me.tsMenuPrincipal.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsMenuPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btNovo, Me.btSalvar, Me.ToolStripSeparator1, Me.btDocumentos, Me.ToolStripSeparator2, Me.btPesquisar, Me.ToolStripSeparator3, Me.btImprimirFichaMatricula, Me.btImprimirTermoAdesao, Me.btImprimirLGPD, Me.ToolStripSeparator4, Me.btCancelar})
        Me.tsMenuPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tsMenuPrincipal.Name = "tsMenuPrincipal"
        Me.tsMenuPrincipal.Size = New System.Drawing.Size(642, 54)
        Me.tsMenuPrincipal.TabIndex = 5
        Me.tsMenuPrincipal.Text = "ToolStrip1"
        '
        'btNovo
        '
        Me.btNovo.Image = CType(resources.GetObject("btNovo.Image"), System.Drawing.Image)
        Me.btNovo.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btNovo.Name = "btNovo"
        Me.btNovo.Size = New System.Drawing.Size(40, 51)
        Me.btNovo.Text = "Novo"
        Me.btNovo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btSalvar
        '
        Me.btSalvar.Image = My.Resources.Resources.accept
        Me.btSalvar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btSalvar.Name = "btSalvar"
        Me.btSalvar.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.btSalvar.Size = New System.Drawing.Size(42, 51)
        Me.btSalvar.Text = "Salvar"
        Me.btSalvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        '
        'btDocumentos
        '
        Me.btDocumentos.Image = CType(resources.GetObject("btDocumentos.Image"), System.Drawing.Image)
        Me.btDocumentos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btDocumentos.Name = "btDocumentos"
        Me.btDocumentos.Size = New System.Drawing.Size(79, 51)
        Me.btDocumentos.Text = "Documentos"
        Me.btDocumentos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 54)
        '
        'btPesquisar
        '
        Me.btPesquisar.Image = CType(resources.GetObject("btPesquisar.Image"), System.Drawing.Image)
        Me.btPesquisar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btPesquisar.Name = "btPesquisar"
        Me.btPesquisar.Size = New System.Drawing.Size(61, 51)
        Me.btPesquisar.Text = "Pesquisar"
        Me.btPesquisar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btPesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 54)
        '
        'btImprimirFichaMatricula
        '
        Me.btImprimirFichaMatricula.Image = CType(resources.GetObject("btImprimirFichaMatricula.Image"), System.Drawing.Image)
        Me.btImprimirFichaMatricula.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btImprimirFichaMatricula.Name = "btImprimirFichaMatricula"
        Me.btImprimirFichaMatricula.Size = New System.Drawing.Size(108, 51)
        Me.btImprimirFichaMatricula.Text = "Ficha de Matrícula"
        Me.btImprimirFichaMatricula.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btImprimirFichaMatricula.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btImprimirTermoAdesao
        '
        Me.btImprimirTermoAdesao.Image = CType(resources.GetObject("btImprimirTermoAdesao.Image"), System.Drawing.Image)
        Me.btImprimirTermoAdesao.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btImprimirTermoAdesao.Name = "btImprimirTermoAdesao"
        Me.btImprimirTermoAdesao.Size = New System.Drawing.Size(100, 51)
        Me.btImprimirTermoAdesao.Text = "Termo de adesão"
        Me.btImprimirTermoAdesao.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btImprimirTermoAdesao.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btImprimirLGPD
        '
        Me.btImprimirLGPD.Image = CType(resources.GetObject("btImprimirLGPD.Image"), System.Drawing.Image)
        Me.btImprimirLGPD.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btImprimirLGPD.Name = "btImprimirLGPD"
        Me.btImprimirLGPD.Size = New System.Drawing.Size(40, 51)
        Me.btImprimirLGPD.Text = "LGPD"
        Me.btImprimirLGPD.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btImprimirLGPD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 54)
        '
        'btCancelar
        '
        Me.btCancelar.Image = My.Resources.Resources.remove
        Me.btCancelar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(57, 51)
        Me.btCancelar.Text = "Cancelar"
        Me.btCancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmCadastroConsumidor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 624)
        Me.Controls.Add(Me.tclConsumidorOutrosDados)
        Me.Controls.Add(Me.txtConsRegFatwin)
        Me.Controls.Add(Me.gbxDadosUC)
        Me.Controls.Add(Me.gbxDadosConsumidor)
        Me.Controls.Add(Me.txtCodigoPrincipal)
        Me.Controls.Add(Me.tsMenuPrincipal)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCadastroConsumidor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Consumidor"
        Me.gbxInformacaoContato.ResumeLayout(False)
        Me.gbxInformacaoContato.PerformLayout()
        Me.gbxDadosConsumidor.ResumeLayout(False)
        Me.gbxDadosConsumidor.PerformLayout()
        Me.gbxDadosUC.ResumeLayout(False)
        Me.btDireitoListUC.ResumeLayout(False)
        Me.gbxFiliacao.ResumeLayout(False)
        Me.gbxFiliacao.PerformLayout()
        Me.gbxDadosBancarios.ResumeLayout(False)
        Me.gbxDadosBancarios.PerformLayout()
        Me.tclConsumidorOutrosDados.ResumeLayout(False)
        Me.tpgEndereco.ResumeLayout(False)
        Me.gbxEndereco.ResumeLayout(False)
        Me.gbxEndereco.PerformLayout()
        Me.tpgInformacaoContato.ResumeLayout(False)
        Me.tpgFiliacao.ResumeLayout(False)
        Me.GroupBoxConjuge.ResumeLayout(False)
        Me.GroupBoxConjuge.PerformLayout()
        Me.tpgOutasInformacoes.ResumeLayout(False)
        Me.tsMenuPrincipal.ResumeLayout(False)
        Me.tsMenuPrincipal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
