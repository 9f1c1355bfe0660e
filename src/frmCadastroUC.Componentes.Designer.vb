Partial Class frmCadastroUC
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Você pode modificá-lo usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroUC))
        Me.Txt_Principal_Id = New System.Windows.Forms.TextBox
        Me.Gbx_Dados_Uc = New System.Windows.Forms.GroupBox
        Me.Txt_Rota = New System.Windows.Forms.TextBox
        Me.Txt_Zlc = New System.Windows.Forms.TextBox
        Me.Txt_Situacao = New System.Windows.Forms.TextBox
        Me.Btn_Limpar_Rota_Sequencia = New System.Windows.Forms.Button
        Me.Lbl_Sequencia = New System.Windows.Forms.Label
        Me.Btn_Busca_Rota_Sequencia = New System.Windows.Forms.Button
        Me.Txt_Sequencia = New System.Windows.Forms.TextBox
        Me.Txt_Nome_Consumidor = New System.Windows.Forms.TextBox
        Me.Txt_Id_Consumidor = New System.Windows.Forms.TextBox
        Me.Lbl_Id_Consumidor = New System.Windows.Forms.Label
        Me.Lbl_Grupo = New System.Windows.Forms.Label
        Me.Cmb_Grupo = New System.Windows.Forms.ComboBox
        Me.Cmb_Classe = New System.Windows.Forms.ComboBox
        Me.Lbl_Classe_Tarifaria = New System.Windows.Forms.Label
        Me.Lbl_Classe = New System.Windows.Forms.Label
        Me.Lbl_Rota = New System.Windows.Forms.Label
        Me.Lbl_Situacao = New System.Windows.Forms.Label
        Me.Lbl_Data_Cadastro = New System.Windows.Forms.Label
        Me.Dtp_Data_Cadastro = New System.Windows.Forms.DateTimePicker
        Me.Txt_Id = New System.Windows.Forms.TextBox
        Me.Lbl_Id = New System.Windows.Forms.Label
        Me.Tcl_Dados = New System.Windows.Forms.TabControl
        Me.Tcl_Dados_Tcp_Dados = New System.Windows.Forms.TabPage
        Me.Gbx_Indentificacao_Uc = New System.Windows.Forms.GroupBox
        Me.Txt_Nome = New System.Windows.Forms.TextBox
        Me.Lbl_Nome = New System.Windows.Forms.Label
        Me.Txt_Celular = New System.Windows.Forms.TextBox
        Me.Txt_Fax = New System.Windows.Forms.TextBox
        Me.Txt_Telefone = New System.Windows.Forms.TextBox
        Me.Txt_Rg = New System.Windows.Forms.TextBox
        Me.Lbl_Rg = New System.Windows.Forms.Label
        Me.Txt_Tipo = New System.Windows.Forms.TextBox
        Me.Txt_Cpf_Cnpj = New System.Windows.Forms.MaskedTextBox
        Me.Txt_Ie = New System.Windows.Forms.TextBox
        Me.Lbl_Ie = New System.Windows.Forms.Label
        Me.Lbl_Cpf_Cnpj = New System.Windows.Forms.Label
        Me.Lbl_Tipo = New System.Windows.Forms.Label
        Me.Lbl_Fax = New System.Windows.Forms.Label
        Me.Lbl_Celular = New System.Windows.Forms.Label
        Me.Lbl_Telefone = New System.Windows.Forms.Label
        Me.Gbx_Dados_Bancarios = New System.Windows.Forms.GroupBox
        Me.Cmb_Banco = New System.Windows.Forms.ComboBox
        Me.Txt_Conta_Corrente = New System.Windows.Forms.TextBox
        Me.Txt_Agencia = New System.Windows.Forms.TextBox
        Me.Lbl_Conta_Corrente = New System.Windows.Forms.Label
        Me.Lbl_Agencia = New System.Windows.Forms.Label
        Me.Lbl_Banco = New System.Windows.Forms.Label
        Me.Tcl_Dados_Tcp_Endereco = New System.Windows.Forms.TabPage
        Me.Gbx_Endereco = New System.Windows.Forms.GroupBox
        Me.Txt_Numero_Caixa = New System.Windows.Forms.TextBox
        Me.Lbl_Numero_Caixa = New System.Windows.Forms.Label
        Me.Txt_Registro_Imovel = New System.Windows.Forms.TextBox
        Me.Btn_Cadastro_Endereco = New System.Windows.Forms.Button
        Me.Lbl_Distrito = New System.Windows.Forms.Label
        Me.Lbl_Registro_Imovel = New System.Windows.Forms.Label
        Me.Txt_Distrito = New System.Windows.Forms.TextBox
        Me.Txt_Endereco = New System.Windows.Forms.TextBox
        Me.Btn_Limpar_Campos_Endereco = New System.Windows.Forms.Button
        Me.Txt_Lote = New System.Windows.Forms.TextBox
        Me.Lbl_Endereco = New System.Windows.Forms.Label
        Me.Btn_Localiza_Endereco = New System.Windows.Forms.Button
        Me.Lbl_Lote = New System.Windows.Forms.Label
        Me.Txt_Id_Endereco = New System.Windows.Forms.TextBox
        Me.Txt_Numero = New System.Windows.Forms.TextBox
        Me.Txt_Quadra = New System.Windows.Forms.TextBox
        Me.Txt_Bairro = New System.Windows.Forms.TextBox
        Me.Lbl_Quadra = New System.Windows.Forms.Label
        Me.Lbl_Bairro = New System.Windows.Forms.Label
        Me.Txt_Complemento = New System.Windows.Forms.TextBox
        Me.Lbl_Complemento = New System.Windows.Forms.Label
        Me.Lbl_Numero = New System.Windows.Forms.Label
        Me.Lbl_Cidade = New System.Windows.Forms.Label
        Me.Txt_Cidade = New System.Windows.Forms.TextBox
        Me.Txt_Cep = New System.Windows.Forms.MaskedTextBox
        Me.Txt_Uf = New System.Windows.Forms.TextBox
        Me.Tcl_Dados_Tcp_Informacoes = New System.Windows.Forms.TabPage
        Me.Gbx_Demanda_Contratada = New System.Windows.Forms.GroupBox
        Me.Lbl_Data_Contrato_Demanda = New System.Windows.Forms.Label
        Me.Dtp_Data_Contrato_Demanda = New System.Windows.Forms.DateTimePicker
        Me.Txt_Demanda_Contratada_Fp = New System.Windows.Forms.TextBox
        Me.Txt_Demanda_Contratada_Ponta = New System.Windows.Forms.TextBox
        Me.Txt_Demanda_Contratada = New System.Windows.Forms.TextBox
        Me.Lbl_Demanda_Contratada_Fp = New System.Windows.Forms.Label
        Me.Lbl_Demanda_Contratada_Ponta = New System.Windows.Forms.Label
        Me.Lbl_Demanda_Contratada = New System.Windows.Forms.Label
        Me.Gbx_Informacoes = New System.Windows.Forms.GroupBox
        Me.btnImprimeCarga = New System.Windows.Forms.Button
        Me.lblCargaValor = New System.Windows.Forms.Label
        Me.lblCargaInstalada = New System.Windows.Forms.Label
        Me.Btn_Pesquisar_Cnae = New System.Windows.Forms.Button
        Me.Txt_Codigo_Cnae = New System.Windows.Forms.TextBox
        Me.Txt_Id_Cnae = New System.Windows.Forms.TextBox
        Me.Txt_Descricao_Cnae = New System.Windows.Forms.TextBox
        Me.Lbl_Id_Cnae = New System.Windows.Forms.Label
        Me.Txt_Perdas = New System.Windows.Forms.TextBox
        Me.Lbl_Perdas = New System.Windows.Forms.Label
        Me.Lbl_Regiao = New System.Windows.Forms.Label
        Me.Lbl_Tipo_Ligacao = New System.Windows.Forms.Label
        Me.Lbl_Tensao = New System.Windows.Forms.Label
        Me.Lbl_Tipo_Fase = New System.Windows.Forms.Label
        Me.Lbl_Fase_Ligacao = New System.Windows.Forms.Label
        Me.Lbl_Conjunto = New System.Windows.Forms.Label
        Me.Cmb_Regiao = New System.Windows.Forms.ComboBox
        Me.Cmb_Tensao = New System.Windows.Forms.ComboBox
        Me.Cmb_Tipo_Fase = New System.Windows.Forms.ComboBox
        Me.Cmb_Fase_Ligacao = New System.Windows.Forms.ComboBox
        Me.Cmb_Tipo_Ligacao = New System.Windows.Forms.ComboBox
        Me.Cmb_Conjunto = New System.Windows.Forms.ComboBox
        Me.Tcl_Dados_Tcp_Medidor = New System.Windows.Forms.TabPage
        Me.Gbx_Medidor = New System.Windows.Forms.GroupBox
        Me.Txt_Data_Instalacao_Medidor = New System.Windows.Forms.TextBox
        Me.Lbl_Data_Instalacao_Medidor = New System.Windows.Forms.Label
        Me.Txt_Leitura_kWh = New System.Windows.Forms.TextBox
        Me.Lbl_Leitura_kWh = New System.Windows.Forms.Label
        Me.Txt_Numero_Medidor = New System.Windows.Forms.TextBox
        Me.Txt_Id_Medidor = New System.Windows.Forms.TextBox
        Me.Txt_Constante_Medidor = New System.Windows.Forms.TextBox
        Me.Lbl_Constante_Medidor = New System.Windows.Forms.Label
        Me.Txt_Modelo_Medidor = New System.Windows.Forms.TextBox
        Me.Lbl_Modelo_Medidor = New System.Windows.Forms.Label
        Me.Lbl_Numero_Medidor = New System.Windows.Forms.Label
        Me.Lbl_Id_Medidor = New System.Windows.Forms.Label
        Me.Tcl_Dados_Tcp_Historico = New System.Windows.Forms.TabPage
        Me.Gbx_Historico = New System.Windows.Forms.GroupBox
        Me.Btn_Historico_Fatwin = New System.Windows.Forms.Button
        Me.Btn_Adiciona_Historico = New System.Windows.Forms.Button
        Me.Lbl_Descricao_Historico = New System.Windows.Forms.Label
        Me.Txt_Descricao_Historico = New System.Windows.Forms.TextBox
        Me.Txt_Historico = New System.Windows.Forms.TextBox
        Me.Tcl_Dados_Tcp_Agrupamento = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Txt_EmailAlternativo = New System.Windows.Forms.TextBox
        Me.chkEmailAlternativo = New System.Windows.Forms.CheckBox
        Me.Gbx_Grupo_Agrupamento = New System.Windows.Forms.GroupBox
        Me.Cmb_Agrupamento = New System.Windows.Forms.ComboBox
        Me.Gbx_Agrupamento = New System.Windows.Forms.GroupBox
        Me.Lbl_Sequencia_Uc_Agrupamento = New System.Windows.Forms.Label
        Me.Txt_Sequencia_Uc_Agrupamento = New System.Windows.Forms.TextBox
        Me.Txt_Rota_Uc_Agrupamento = New System.Windows.Forms.TextBox
        Me.Lbl_Rota_Uc_Agrupamento = New System.Windows.Forms.Label
        Me.Txt_Nome_UC_Agrupamento = New System.Windows.Forms.TextBox
        Me.Btn_Limpa_Uc_Agrupamento = New System.Windows.Forms.Button
        Me.Btn_Localizar_Uc_Agrupamento = New System.Windows.Forms.Button
        Me.Txt_Id_Uc_Agrupamento = New System.Windows.Forms.TextBox
        Me.Lbl_Id_Uc_Agrupamento = New System.Windows.Forms.Label
        Me.Tcl_Dados_Tcp_Endereco_Entrega = New System.Windows.Forms.TabPage
        Me.Gbx_Endereco_Entrega = New System.Windows.Forms.GroupBox
        Me.Txt_Lote_Entrega = New System.Windows.Forms.TextBox
        Me.Lbl_Distrito_Entrega = New System.Windows.Forms.Label
        Me.Lbl_Lote_Entrega = New System.Windows.Forms.Label
        Me.Txt_Distrito_Entrega = New System.Windows.Forms.TextBox
        Me.Txt_Cep_Entrega = New System.Windows.Forms.MaskedTextBox
        Me.Txt_Uf_Entrega = New System.Windows.Forms.TextBox
        Me.Chk_Endereco_Entrega = New System.Windows.Forms.CheckBox
        Me.Txt_Endereco_Entrega = New System.Windows.Forms.TextBox
        Me.Txt_Quadra_Entrega = New System.Windows.Forms.TextBox
        Me.Btn_Limpar_Campos_Endereco_Entrega = New System.Windows.Forms.Button
        Me.Lbl_Quadra_Entrega = New System.Windows.Forms.Label
        Me.Btn_Localiza_Endereco_Entrega = New System.Windows.Forms.Button
        Me.Txt_Id_Endereco_Entrega = New System.Windows.Forms.TextBox
        Me.Lbl_Endereco_Entrega = New System.Windows.Forms.Label
        Me.Txt_Numero_Entrega = New System.Windows.Forms.TextBox
        Me.Lbl_Numero_Entrega = New System.Windows.Forms.Label
        Me.Txt_Bairro_Entrega = New System.Windows.Forms.TextBox
        Me.Lbl_Bairro_Entrega = New System.Windows.Forms.Label
        Me.Txt_Cidade_Entrega = New System.Windows.Forms.TextBox
        Me.Lbl_Cidade_Entrega = New System.Windows.Forms.Label
        Me.Txt_Complemento_Entrega = New System.Windows.Forms.TextBox
        Me.Lbl_Complemento_Entrega = New System.Windows.Forms.Label
        Me.Tcl_Dados_Tcp_Outros = New System.Windows.Forms.TabPage
        Me.grpSorteioAneel = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Cmb_TipoMedicao = New System.Windows.Forms.ComboBox
        Me.chkSorteioAneel = New System.Windows.Forms.CheckBox
        Me.Gbx_Outros = New System.Windows.Forms.GroupBox
        Me.chkIsentoCorrerio = New System.Windows.Forms.CheckBox
        Me.Chk_Conjuge_Fatura = New System.Windows.Forms.CheckBox
        Me.Chk_Tarifa_Branca = New System.Windows.Forms.CheckBox
        Me.Chk_Irrigante = New System.Windows.Forms.CheckBox
        Me.Chk_Micro_Geracao = New System.Windows.Forms.CheckBox
        Me.Chk_Bloqueo_Transferencia = New System.Windows.Forms.CheckBox
        Me.Chk_QH = New System.Windows.Forms.CheckBox
        Me.Chk_Aliquota_Diferente = New System.Windows.Forms.CheckBox
        Me.Chk_Pagamento_Duvidoso = New System.Windows.Forms.CheckBox
        Me.Chk_Vencimento_Prox_Mes = New System.Windows.Forms.CheckBox
        Me.Chk_Isento_Iluminacao = New System.Windows.Forms.CheckBox
        Me.Chk_Vip_Tecnico = New System.Windows.Forms.CheckBox
        Me.Chk_Vip_Comercial = New System.Windows.Forms.CheckBox
        Me.Chk_Pagamento_Governo = New System.Windows.Forms.CheckBox
        Me.Chk_Aparelho_Saude = New System.Windows.Forms.CheckBox
        Me.Txt_Principal_Id_Agrupa = New System.Windows.Forms.TextBox
        Me.Txt_Principal_Id_Endereco = New System.Windows.Forms.TextBox
        Me.Txt_Principal_Id_Endereco_Entrega = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Txt_Unid_Id_Fatwin = New System.Windows.Forms.TextBox
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tsb_Novo = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tsb_Excluir = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar = New System.Windows.Forms.ToolStripButton
        Me.cmb_Classe_Tarifaria = New System.Windows.Forms.ComboBox
        Me.Gbx_Dados_Uc.SuspendLayout()
        Me.Tcl_Dados.SuspendLayout()
        Me.Tcl_Dados_Tcp_Dados.SuspendLayout()
        Me.Gbx_Indentificacao_Uc.SuspendLayout()
        Me.Gbx_Dados_Bancarios.SuspendLayout()
        Me.Tcl_Dados_Tcp_Endereco.SuspendLayout()
        Me.Gbx_Endereco.SuspendLayout()
        Me.Tcl_Dados_Tcp_Informacoes.SuspendLayout()
        Me.Gbx_Demanda_Contratada.SuspendLayout()
        Me.Gbx_Informacoes.SuspendLayout()
        Me.Tcl_Dados_Tcp_Medidor.SuspendLayout()
        Me.Gbx_Medidor.SuspendLayout()
        Me.Tcl_Dados_Tcp_Historico.SuspendLayout()
        Me.Gbx_Historico.SuspendLayout()
        Me.Tcl_Dados_Tcp_Agrupamento.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gbx_Grupo_Agrupamento.SuspendLayout()
        Me.Gbx_Agrupamento.SuspendLayout()
        Me.Tcl_Dados_Tcp_Endereco_Entrega.SuspendLayout()
        Me.Gbx_Endereco_Entrega.SuspendLayout()
        Me.Tcl_Dados_Tcp_Outros.SuspendLayout()
        Me.grpSorteioAneel.SuspendLayout()
        Me.Gbx_Outros.SuspendLayout()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.SuspendLayout()
        '
        'Txt_Principal_Id
        '
        Me.Txt_Principal_Id.Enabled = False
        Me.Txt_Principal_Id.Location = New System.Drawing.Point(631, 12)
        Me.Txt_Principal_Id.Name = "Txt_Principal_Id"
        Me.Txt_Principal_Id.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Principal_Id.TabIndex = 4
        Me.Txt_Principal_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Principal_Id.Visible = False
        '
        'Gbx_Dados_Uc
        '
        Me.Gbx_Dados_Uc.Controls.Add(Me.cmb_Classe_Tarifaria)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Txt_Rota)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Txt_Zlc)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Txt_Situacao)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Btn_Limpar_Rota_Sequencia)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Sequencia)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Btn_Busca_Rota_Sequencia)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Txt_Sequencia)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Txt_Nome_Consumidor)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Txt_Id_Consumidor)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Id_Consumidor)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Grupo)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Cmb_Grupo)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Cmb_Classe)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Classe_Tarifaria)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Classe)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Rota)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Situacao)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Data_Cadastro)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Dtp_Data_Cadastro)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Txt_Id)
        Me.Gbx_Dados_Uc.Controls.Add(Me.Lbl_Id)
        Me.Gbx_Dados_Uc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_Uc.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Dados_Uc.Name = "Gbx_Dados_Uc"
        Me.Gbx_Dados_Uc.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Dados_Uc.Size = New System.Drawing.Size(669, 171)
        Me.Gbx_Dados_Uc.TabIndex = 0
        Me.Gbx_Dados_Uc.TabStop = False
        Me.Gbx_Dados_Uc.Text = "Dados da Unidade Consumidora"
        '
        'Txt_Rota
        '
        Me.Txt_Rota.AccessibleDescription = "Rota"
        Me.Txt_Rota.Enabled = False
        Me.Txt_Rota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Rota.Location = New System.Drawing.Point(95, 138)
        Me.Txt_Rota.Name = "Txt_Rota"
        Me.Txt_Rota.Size = New System.Drawing.Size(77, 23)
        Me.Txt_Rota.TabIndex = 24
        Me.Txt_Rota.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Rota.Visible = False
        '
        'Txt_Zlc
        '
        Me.Txt_Zlc.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Zlc.Location = New System.Drawing.Point(151, 22)
        Me.Txt_Zlc.Name = "Txt_Zlc"
        Me.Txt_Zlc.ReadOnly = True
        Me.Txt_Zlc.Size = New System.Drawing.Size(137, 23)
        Me.Txt_Zlc.TabIndex = 23
        '
        'Txt_Situacao
        '
        Me.Txt_Situacao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Situacao.Location = New System.Drawing.Point(473, 138)
        Me.Txt_Situacao.Name = "Txt_Situacao"
        Me.Txt_Situacao.ReadOnly = True
        Me.Txt_Situacao.Size = New System.Drawing.Size(186, 23)
        Me.Txt_Situacao.TabIndex = 22
        '
        'Btn_Limpar_Rota_Sequencia
        '
        Me.Btn_Limpar_Rota_Sequencia.Enabled = False
        Me.Btn_Limpar_Rota_Sequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpar_Rota_Sequencia.Image = CType(resources.GetObject("Btn_Limpar_Rota_Sequencia.Image"), System.Drawing.Image)
        Me.Btn_Limpar_Rota_Sequencia.Location = New System.Drawing.Point(372, 137)
        Me.Btn_Limpar_Rota_Sequencia.Name = "Btn_Limpar_Rota_Sequencia"
        Me.Btn_Limpar_Rota_Sequencia.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Limpar_Rota_Sequencia.TabIndex = 20
        Me.Btn_Limpar_Rota_Sequencia.TabStop = False
        Me.Btn_Limpar_Rota_Sequencia.UseVisualStyleBackColor = True
        Me.Btn_Limpar_Rota_Sequencia.Visible = False
        '
        'Lbl_Sequencia
        '
        Me.Lbl_Sequencia.AutoSize = True
        Me.Lbl_Sequencia.Enabled = False
        Me.Lbl_Sequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sequencia.Location = New System.Drawing.Point(178, 141)
        Me.Lbl_Sequencia.Name = "Lbl_Sequencia"
        Me.Lbl_Sequencia.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_Sequencia.TabIndex = 17
        Me.Lbl_Sequencia.Text = "Sequência:"
        Me.Lbl_Sequencia.Visible = False
        '
        'Btn_Busca_Rota_Sequencia
        '
        Me.Btn_Busca_Rota_Sequencia.Enabled = False
        Me.Btn_Busca_Rota_Sequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Busca_Rota_Sequencia.Image = CType(resources.GetObject("Btn_Busca_Rota_Sequencia.Image"), System.Drawing.Image)
        Me.Btn_Busca_Rota_Sequencia.Location = New System.Drawing.Point(349, 137)
        Me.Btn_Busca_Rota_Sequencia.Name = "Btn_Busca_Rota_Sequencia"
        Me.Btn_Busca_Rota_Sequencia.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Busca_Rota_Sequencia.TabIndex = 19
        Me.Btn_Busca_Rota_Sequencia.TabStop = False
        Me.Btn_Busca_Rota_Sequencia.UseVisualStyleBackColor = True
        Me.Btn_Busca_Rota_Sequencia.Visible = False
        '
        'Txt_Sequencia
        '
        Me.Txt_Sequencia.AccessibleDescription = "Rota"
        Me.Txt_Sequencia.Enabled = False
        Me.Txt_Sequencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sequencia.Location = New System.Drawing.Point(248, 138)
        Me.Txt_Sequencia.Name = "Txt_Sequencia"
        Me.Txt_Sequencia.Size = New System.Drawing.Size(95, 23)
        Me.Txt_Sequencia.TabIndex = 18
        Me.Txt_Sequencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Sequencia.Visible = False
        '
        'Txt_Nome_Consumidor
        '
        Me.Txt_Nome_Consumidor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Nome_Consumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Nome_Consumidor.Location = New System.Drawing.Point(151, 51)
        Me.Txt_Nome_Consumidor.Name = "Txt_Nome_Consumidor"
        Me.Txt_Nome_Consumidor.ReadOnly = True
        Me.Txt_Nome_Consumidor.Size = New System.Drawing.Size(508, 23)
        Me.Txt_Nome_Consumidor.TabIndex = 10
        '
        'Txt_Id_Consumidor
        '
        Me.Txt_Id_Consumidor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Id_Consumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Consumidor.Location = New System.Drawing.Point(95, 51)
        Me.Txt_Id_Consumidor.Name = "Txt_Id_Consumidor"
        Me.Txt_Id_Consumidor.ReadOnly = True
        Me.Txt_Id_Consumidor.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Id_Consumidor.TabIndex = 7
        Me.Txt_Id_Consumidor.TabStop = False
        Me.Txt_Id_Consumidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id_Consumidor
        '
        Me.Lbl_Id_Consumidor.AutoSize = True
        Me.Lbl_Id_Consumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Consumidor.Location = New System.Drawing.Point(2, 54)
        Me.Lbl_Id_Consumidor.Name = "Lbl_Id_Consumidor"
        Me.Lbl_Id_Consumidor.Size = New System.Drawing.Size(76, 15)
        Me.Lbl_Id_Consumidor.TabIndex = 6
        Me.Lbl_Id_Consumidor.Text = "Consumidor:"
        '
        'Lbl_Grupo
        '
        Me.Lbl_Grupo.AutoSize = True
        Me.Lbl_Grupo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Grupo.Location = New System.Drawing.Point(294, 25)
        Me.Lbl_Grupo.Name = "Lbl_Grupo"
        Me.Lbl_Grupo.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_Grupo.TabIndex = 2
        Me.Lbl_Grupo.Text = "Grupo:"
        '
        'Cmb_Grupo
        '
        Me.Cmb_Grupo.AccessibleDescription = "Grupo"
        Me.Cmb_Grupo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Grupo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Grupo.FormattingEnabled = True
        Me.Cmb_Grupo.Items.AddRange(New Object() {"Grupo A", "Grupo B"})
        Me.Cmb_Grupo.Location = New System.Drawing.Point(343, 22)
        Me.Cmb_Grupo.Name = "Cmb_Grupo"
        Me.Cmb_Grupo.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Grupo.TabIndex = 3
        '
        'Cmb_Classe
        '
        Me.Cmb_Classe.AccessibleDescription = "Classe"
        Me.Cmb_Classe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Classe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Classe.FormattingEnabled = True
        Me.Cmb_Classe.Location = New System.Drawing.Point(95, 80)
        Me.Cmb_Classe.Name = "Cmb_Classe"
        Me.Cmb_Classe.Size = New System.Drawing.Size(564, 23)
        Me.Cmb_Classe.TabIndex = 12
        '
        'Lbl_Classe_Tarifaria
        '
        Me.Lbl_Classe_Tarifaria.AutoSize = True
        Me.Lbl_Classe_Tarifaria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Classe_Tarifaria.Location = New System.Drawing.Point(2, 112)
        Me.Lbl_Classe_Tarifaria.Name = "Lbl_Classe_Tarifaria"
        Me.Lbl_Classe_Tarifaria.Size = New System.Drawing.Size(88, 15)
        Me.Lbl_Classe_Tarifaria.TabIndex = 13
        Me.Lbl_Classe_Tarifaria.Text = "Classe Tarifária:"
        '
        'Lbl_Classe
        '
        Me.Lbl_Classe.AutoSize = True
        Me.Lbl_Classe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Classe.Location = New System.Drawing.Point(2, 83)
        Me.Lbl_Classe.Name = "Lbl_Classe"
        Me.Lbl_Classe.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_Classe.TabIndex = 11
        Me.Lbl_Classe.Text = "Classe:"
        '
        'Lbl_Rota
        '
        Me.Lbl_Rota.AutoSize = True
        Me.Lbl_Rota.Enabled = False
        Me.Lbl_Rota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Rota.Location = New System.Drawing.Point(2, 141)
        Me.Lbl_Rota.Name = "Lbl_Rota"
        Me.Lbl_Rota.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_Rota.TabIndex = 15
        Me.Lbl_Rota.Text = "Rota:"
        Me.Lbl_Rota.Visible = False
        '
        'Lbl_Situacao
        '
        Me.Lbl_Situacao.AutoSize = True
        Me.Lbl_Situacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Situacao.Location = New System.Drawing.Point(412, 141)
        Me.Lbl_Situacao.Name = "Lbl_Situacao"
        Me.Lbl_Situacao.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_Situacao.TabIndex = 21
        Me.Lbl_Situacao.Text = "Situação:"
        '
        'Lbl_Data_Cadastro
        '
        Me.Lbl_Data_Cadastro.AutoSize = True
        Me.Lbl_Data_Cadastro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Cadastro.Location = New System.Drawing.Point(449, 25)
        Me.Lbl_Data_Cadastro.Name = "Lbl_Data_Cadastro"
        Me.Lbl_Data_Cadastro.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_Data_Cadastro.TabIndex = 4
        Me.Lbl_Data_Cadastro.Text = "Data do Cadastro:"
        '
        'Dtp_Data_Cadastro
        '
        Me.Dtp_Data_Cadastro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Cadastro.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Data_Cadastro.Location = New System.Drawing.Point(556, 22)
        Me.Dtp_Data_Cadastro.Name = "Dtp_Data_Cadastro"
        Me.Dtp_Data_Cadastro.Size = New System.Drawing.Size(95, 23)
        Me.Dtp_Data_Cadastro.TabIndex = 5
        '
        'Txt_Id
        '
        Me.Txt_Id.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(95, 22)
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.ReadOnly = True
        Me.Txt_Id.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Id.TabIndex = 1
        Me.Txt_Id.TabStop = False
        Me.Txt_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id
        '
        Me.Lbl_Id.AutoSize = True
        Me.Lbl_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.Location = New System.Drawing.Point(2, 25)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id.TabIndex = 0
        Me.Lbl_Id.Text = "Código:"
        '
        'Tcl_Dados
        '
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Dados)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Endereco)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Informacoes)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Medidor)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Historico)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Agrupamento)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Endereco_Entrega)
        Me.Tcl_Dados.Controls.Add(Me.Tcl_Dados_Tcp_Outros)
        Me.Tcl_Dados.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tcl_Dados.Location = New System.Drawing.Point(12, 234)
        Me.Tcl_Dados.Name = "Tcl_Dados"
        Me.Tcl_Dados.SelectedIndex = 0
        Me.Tcl_Dados.Size = New System.Drawing.Size(669, 291)
        Me.Tcl_Dados.TabIndex = 1
        '
        'Tcl_Dados_Tcp_Dados
        '
        Me.Tcl_Dados_Tcp_Dados.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Dados.Controls.Add(Me.Gbx_Indentificacao_Uc)
        Me.Tcl_Dados_Tcp_Dados.Controls.Add(Me.Gbx_Dados_Bancarios)
        Me.Tcl_Dados_Tcp_Dados.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Dados.Name = "Tcl_Dados_Tcp_Dados"
        Me.Tcl_Dados_Tcp_Dados.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tcp_Dados.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Dados.TabIndex = 0
        Me.Tcl_Dados_Tcp_Dados.Text = "Dados"
        '
        'Gbx_Indentificacao_Uc
        '
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Nome)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Nome)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Celular)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Fax)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Telefone)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Rg)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Rg)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Tipo)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Cpf_Cnpj)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Txt_Ie)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Ie)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Cpf_Cnpj)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Tipo)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Fax)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Celular)
        Me.Gbx_Indentificacao_Uc.Controls.Add(Me.Lbl_Telefone)
        Me.Gbx_Indentificacao_Uc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Indentificacao_Uc.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Indentificacao_Uc.Name = "Gbx_Indentificacao_Uc"
        Me.Gbx_Indentificacao_Uc.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Indentificacao_Uc.Size = New System.Drawing.Size(649, 115)
        Me.Gbx_Indentificacao_Uc.TabIndex = 0
        Me.Gbx_Indentificacao_Uc.TabStop = False
        Me.Gbx_Indentificacao_Uc.Text = "Identificação"
        '
        'Txt_Nome
        '
        Me.Txt_Nome.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Nome.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Nome.Location = New System.Drawing.Point(62, 22)
        Me.Txt_Nome.Name = "Txt_Nome"
        Me.Txt_Nome.Size = New System.Drawing.Size(579, 23)
        Me.Txt_Nome.TabIndex = 1
        '
        'Lbl_Nome
        '
        Me.Lbl_Nome.AutoSize = True
        Me.Lbl_Nome.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Nome.Location = New System.Drawing.Point(2, 25)
        Me.Lbl_Nome.Name = "Lbl_Nome"
        Me.Lbl_Nome.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_Nome.TabIndex = 0
        Me.Lbl_Nome.Text = "Nome:"
        '
        'Txt_Celular
        '
        Me.Txt_Celular.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Celular.Location = New System.Drawing.Point(392, 80)
        Me.Txt_Celular.Name = "Txt_Celular"
        Me.Txt_Celular.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Celular.TabIndex = 13
        '
        'Txt_Fax
        '
        Me.Txt_Fax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Fax.Location = New System.Drawing.Point(541, 80)
        Me.Txt_Fax.Name = "Txt_Fax"
        Me.Txt_Fax.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Fax.TabIndex = 15
        '
        'Txt_Telefone
        '
        Me.Txt_Telefone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Telefone.Location = New System.Drawing.Point(62, 80)
        Me.Txt_Telefone.Name = "Txt_Telefone"
        Me.Txt_Telefone.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Telefone.TabIndex = 11
        '
        'Txt_Rg
        '
        Me.Txt_Rg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Rg.Location = New System.Drawing.Point(392, 51)
        Me.Txt_Rg.Name = "Txt_Rg"
        Me.Txt_Rg.ReadOnly = True
        Me.Txt_Rg.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Rg.TabIndex = 7
        '
        'Lbl_Rg
        '
        Me.Lbl_Rg.AutoSize = True
        Me.Lbl_Rg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Rg.Location = New System.Drawing.Point(361, 54)
        Me.Lbl_Rg.Name = "Lbl_Rg"
        Me.Lbl_Rg.Size = New System.Drawing.Size(25, 15)
        Me.Lbl_Rg.TabIndex = 6
        Me.Lbl_Rg.Text = "RG:"
        '
        'Txt_Tipo
        '
        Me.Txt_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Tipo.Location = New System.Drawing.Point(240, 51)
        Me.Txt_Tipo.Name = "Txt_Tipo"
        Me.Txt_Tipo.ReadOnly = True
        Me.Txt_Tipo.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Tipo.TabIndex = 3
        '
        'Txt_Cpf_Cnpj
        '
        Me.Txt_Cpf_Cnpj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cpf_Cnpj.HidePromptOnLeave = True
        Me.Txt_Cpf_Cnpj.Location = New System.Drawing.Point(62, 51)
        Me.Txt_Cpf_Cnpj.Mask = "###,###,###-##"
        Me.Txt_Cpf_Cnpj.Name = "Txt_Cpf_Cnpj"
        Me.Txt_Cpf_Cnpj.Size = New System.Drawing.Size(135, 23)
        Me.Txt_Cpf_Cnpj.TabIndex = 5
        Me.Txt_Cpf_Cnpj.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Ie
        '
        Me.Txt_Ie.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Ie.Location = New System.Drawing.Point(541, 51)
        Me.Txt_Ie.Name = "Txt_Ie"
        Me.Txt_Ie.ReadOnly = True
        Me.Txt_Ie.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Ie.TabIndex = 9
        '
        'Lbl_Ie
        '
        Me.Lbl_Ie.AutoSize = True
        Me.Lbl_Ie.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Ie.Location = New System.Drawing.Point(516, 54)
        Me.Lbl_Ie.Name = "Lbl_Ie"
        Me.Lbl_Ie.Size = New System.Drawing.Size(19, 15)
        Me.Lbl_Ie.TabIndex = 8
        Me.Lbl_Ie.Text = "IE:"
        '
        'Lbl_Cpf_Cnpj
        '
        Me.Lbl_Cpf_Cnpj.AutoSize = True
        Me.Lbl_Cpf_Cnpj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cpf_Cnpj.Location = New System.Drawing.Point(2, 54)
        Me.Lbl_Cpf_Cnpj.Name = "Lbl_Cpf_Cnpj"
        Me.Lbl_Cpf_Cnpj.Size = New System.Drawing.Size(40, 15)
        Me.Lbl_Cpf_Cnpj.TabIndex = 4
        Me.Lbl_Cpf_Cnpj.Text = "C.P.F.:"
        Me.Lbl_Cpf_Cnpj.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lbl_Tipo
        '
        Me.Lbl_Tipo.AutoSize = True
        Me.Lbl_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Tipo.Location = New System.Drawing.Point(200, 54)
        Me.Lbl_Tipo.Name = "Lbl_Tipo"
        Me.Lbl_Tipo.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_Tipo.TabIndex = 2
        Me.Lbl_Tipo.Text = "Tipo:"
        '
        'Lbl_Fax
        '
        Me.Lbl_Fax.AutoSize = True
        Me.Lbl_Fax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Fax.Location = New System.Drawing.Point(508, 83)
        Me.Lbl_Fax.Name = "Lbl_Fax"
        Me.Lbl_Fax.Size = New System.Drawing.Size(27, 15)
        Me.Lbl_Fax.TabIndex = 14
        Me.Lbl_Fax.Text = "Fax:"
        '
        'Lbl_Celular
        '
        Me.Lbl_Celular.AutoSize = True
        Me.Lbl_Celular.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Celular.Location = New System.Drawing.Point(339, 83)
        Me.Lbl_Celular.Name = "Lbl_Celular"
        Me.Lbl_Celular.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Celular.TabIndex = 12
        Me.Lbl_Celular.Text = "Celular:"
        '
        'Lbl_Telefone
        '
        Me.Lbl_Telefone.AutoSize = True
        Me.Lbl_Telefone.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Telefone.Location = New System.Drawing.Point(2, 83)
        Me.Lbl_Telefone.Name = "Lbl_Telefone"
        Me.Lbl_Telefone.Size = New System.Drawing.Size(55, 15)
        Me.Lbl_Telefone.TabIndex = 10
        Me.Lbl_Telefone.Text = "Telefone:"
        '
        'Gbx_Dados_Bancarios
        '
        Me.Gbx_Dados_Bancarios.Controls.Add(Me.Cmb_Banco)
        Me.Gbx_Dados_Bancarios.Controls.Add(Me.Txt_Conta_Corrente)
        Me.Gbx_Dados_Bancarios.Controls.Add(Me.Txt_Agencia)
        Me.Gbx_Dados_Bancarios.Controls.Add(Me.Lbl_Conta_Corrente)
        Me.Gbx_Dados_Bancarios.Controls.Add(Me.Lbl_Agencia)
        Me.Gbx_Dados_Bancarios.Controls.Add(Me.Lbl_Banco)
        Me.Gbx_Dados_Bancarios.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_Bancarios.Location = New System.Drawing.Point(6, 127)
        Me.Gbx_Dados_Bancarios.Name = "Gbx_Dados_Bancarios"
        Me.Gbx_Dados_Bancarios.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Dados_Bancarios.Size = New System.Drawing.Size(649, 84)
        Me.Gbx_Dados_Bancarios.TabIndex = 1
        Me.Gbx_Dados_Bancarios.TabStop = False
        Me.Gbx_Dados_Bancarios.Text = "Dados Bancários"
        '
        'Cmb_Banco
        '
        Me.Cmb_Banco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Banco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Banco.FormattingEnabled = True
        Me.Cmb_Banco.Location = New System.Drawing.Point(62, 22)
        Me.Cmb_Banco.Name = "Cmb_Banco"
        Me.Cmb_Banco.Size = New System.Drawing.Size(579, 23)
        Me.Cmb_Banco.TabIndex = 1
        '
        'Txt_Conta_Corrente
        '
        Me.Txt_Conta_Corrente.AccessibleDescription = "Conta"
        Me.Txt_Conta_Corrente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Conta_Corrente.Location = New System.Drawing.Point(260, 51)
        Me.Txt_Conta_Corrente.MaxLength = 50
        Me.Txt_Conta_Corrente.Name = "Txt_Conta_Corrente"
        Me.Txt_Conta_Corrente.Size = New System.Drawing.Size(381, 23)
        Me.Txt_Conta_Corrente.TabIndex = 5
        '
        'Txt_Agencia
        '
        Me.Txt_Agencia.AccessibleDescription = "Agência"
        Me.Txt_Agencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Agencia.Location = New System.Drawing.Point(62, 51)
        Me.Txt_Agencia.MaxLength = 4
        Me.Txt_Agencia.Name = "Txt_Agencia"
        Me.Txt_Agencia.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Agencia.TabIndex = 3
        '
        'Lbl_Conta_Corrente
        '
        Me.Lbl_Conta_Corrente.AutoSize = True
        Me.Lbl_Conta_Corrente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Conta_Corrente.Location = New System.Drawing.Point(212, 54)
        Me.Lbl_Conta_Corrente.Name = "Lbl_Conta_Corrente"
        Me.Lbl_Conta_Corrente.Size = New System.Drawing.Size(42, 15)
        Me.Lbl_Conta_Corrente.TabIndex = 4
        Me.Lbl_Conta_Corrente.Text = "Conta:"
        '
        'Lbl_Agencia
        '
        Me.Lbl_Agencia.AutoSize = True
        Me.Lbl_Agencia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Agencia.Location = New System.Drawing.Point(2, 54)
        Me.Lbl_Agencia.Name = "Lbl_Agencia"
        Me.Lbl_Agencia.Size = New System.Drawing.Size(53, 15)
        Me.Lbl_Agencia.TabIndex = 2
        Me.Lbl_Agencia.Text = "Agência:"
        '
        'Lbl_Banco
        '
        Me.Lbl_Banco.AutoSize = True
        Me.Lbl_Banco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Banco.Location = New System.Drawing.Point(2, 25)
        Me.Lbl_Banco.Name = "Lbl_Banco"
        Me.Lbl_Banco.Size = New System.Drawing.Size(43, 15)
        Me.Lbl_Banco.TabIndex = 0
        Me.Lbl_Banco.Text = "Banco:"
        '
        'Tcl_Dados_Tcp_Endereco
        '
        Me.Tcl_Dados_Tcp_Endereco.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Endereco.Controls.Add(Me.Gbx_Endereco)
        Me.Tcl_Dados_Tcp_Endereco.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Endereco.Name = "Tcl_Dados_Tcp_Endereco"
        Me.Tcl_Dados_Tcp_Endereco.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tcp_Endereco.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Endereco.TabIndex = 1
        Me.Tcl_Dados_Tcp_Endereco.Text = "Endereço"
        '
        'Gbx_Endereco
        '
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Numero_Caixa)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Numero_Caixa)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Registro_Imovel)
        Me.Gbx_Endereco.Controls.Add(Me.Btn_Cadastro_Endereco)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Distrito)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Registro_Imovel)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Distrito)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Endereco)
        Me.Gbx_Endereco.Controls.Add(Me.Btn_Limpar_Campos_Endereco)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Lote)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Endereco)
        Me.Gbx_Endereco.Controls.Add(Me.Btn_Localiza_Endereco)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Lote)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Id_Endereco)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Numero)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Quadra)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Bairro)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Quadra)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Bairro)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Complemento)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Complemento)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Numero)
        Me.Gbx_Endereco.Controls.Add(Me.Lbl_Cidade)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Cidade)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Cep)
        Me.Gbx_Endereco.Controls.Add(Me.Txt_Uf)
        Me.Gbx_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Endereco.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Endereco.Name = "Gbx_Endereco"
        Me.Gbx_Endereco.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Endereco.Size = New System.Drawing.Size(649, 252)
        Me.Gbx_Endereco.TabIndex = 0
        Me.Gbx_Endereco.TabStop = False
        Me.Gbx_Endereco.Text = "Endereço da Unidade Consumidora"
        '
        'Txt_Numero_Caixa
        '
        Me.Txt_Numero_Caixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Numero_Caixa.Location = New System.Drawing.Point(457, 51)
        Me.Txt_Numero_Caixa.MaxLength = 50
        Me.Txt_Numero_Caixa.Name = "Txt_Numero_Caixa"
        Me.Txt_Numero_Caixa.Size = New System.Drawing.Size(181, 23)
        Me.Txt_Numero_Caixa.TabIndex = 27
        '
        'Lbl_Numero_Caixa
        '
        Me.Lbl_Numero_Caixa.AutoSize = True
        Me.Lbl_Numero_Caixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Numero_Caixa.Location = New System.Drawing.Point(402, 56)
        Me.Lbl_Numero_Caixa.Name = "Lbl_Numero_Caixa"
        Me.Lbl_Numero_Caixa.Size = New System.Drawing.Size(38, 15)
        Me.Lbl_Numero_Caixa.TabIndex = 26
        Me.Lbl_Numero_Caixa.Text = "Caixa:"
        '
        'Txt_Registro_Imovel
        '
        Me.Txt_Registro_Imovel.AccessibleDescription = "Numero"
        Me.Txt_Registro_Imovel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Registro_Imovel.Location = New System.Drawing.Point(56, 81)
        Me.Txt_Registro_Imovel.MaxLength = 255
        Me.Txt_Registro_Imovel.Name = "Txt_Registro_Imovel"
        Me.Txt_Registro_Imovel.Size = New System.Drawing.Size(582, 23)
        Me.Txt_Registro_Imovel.TabIndex = 24
        '
        'Btn_Cadastro_Endereco
        '
        Me.Btn_Cadastro_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Cadastro_Endereco.Image = My.Resources.Resources.add1
        Me.Btn_Cadastro_Endereco.Location = New System.Drawing.Point(104, 21)
        Me.Btn_Cadastro_Endereco.Name = "Btn_Cadastro_Endereco"
        Me.Btn_Cadastro_Endereco.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Cadastro_Endereco.TabIndex = 24
        Me.Btn_Cadastro_Endereco.TabStop = False
        Me.Btn_Cadastro_Endereco.UseVisualStyleBackColor = True
        '
        'Lbl_Distrito
        '
        Me.Lbl_Distrito.AutoSize = True
        Me.Lbl_Distrito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Distrito.Location = New System.Drawing.Point(2, 223)
        Me.Lbl_Distrito.Name = "Lbl_Distrito"
        Me.Lbl_Distrito.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_Distrito.TabIndex = 11
        Me.Lbl_Distrito.Text = "Distrito:"
        '
        'Lbl_Registro_Imovel
        '
        Me.Lbl_Registro_Imovel.AutoSize = True
        Me.Lbl_Registro_Imovel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Registro_Imovel.Location = New System.Drawing.Point(2, 85)
        Me.Lbl_Registro_Imovel.Name = "Lbl_Registro_Imovel"
        Me.Lbl_Registro_Imovel.Size = New System.Drawing.Size(56, 15)
        Me.Lbl_Registro_Imovel.TabIndex = 25
        Me.Lbl_Registro_Imovel.Text = "R.Imóvel:"
        '
        'Txt_Distrito
        '
        Me.Txt_Distrito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Distrito.Location = New System.Drawing.Point(56, 219)
        Me.Txt_Distrito.Name = "Txt_Distrito"
        Me.Txt_Distrito.ReadOnly = True
        Me.Txt_Distrito.Size = New System.Drawing.Size(514, 23)
        Me.Txt_Distrito.TabIndex = 12
        '
        'Txt_Endereco
        '
        Me.Txt_Endereco.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Endereco.Location = New System.Drawing.Point(56, 110)
        Me.Txt_Endereco.Multiline = True
        Me.Txt_Endereco.Name = "Txt_Endereco"
        Me.Txt_Endereco.ReadOnly = True
        Me.Txt_Endereco.Size = New System.Drawing.Size(582, 45)
        Me.Txt_Endereco.TabIndex = 4
        '
        'Btn_Limpar_Campos_Endereco
        '
        Me.Btn_Limpar_Campos_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpar_Campos_Endereco.Image = CType(resources.GetObject("Btn_Limpar_Campos_Endereco.Image"), System.Drawing.Image)
        Me.Btn_Limpar_Campos_Endereco.Location = New System.Drawing.Point(80, 21)
        Me.Btn_Limpar_Campos_Endereco.Name = "Btn_Limpar_Campos_Endereco"
        Me.Btn_Limpar_Campos_Endereco.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Limpar_Campos_Endereco.TabIndex = 3
        Me.Btn_Limpar_Campos_Endereco.TabStop = False
        Me.Btn_Limpar_Campos_Endereco.UseVisualStyleBackColor = True
        '
        'Txt_Lote
        '
        Me.Txt_Lote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Lote.Location = New System.Drawing.Point(570, 22)
        Me.Txt_Lote.MaxLength = 10
        Me.Txt_Lote.Name = "Txt_Lote"
        Me.Txt_Lote.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Lote.TabIndex = 23
        '
        'Lbl_Endereco
        '
        Me.Lbl_Endereco.AutoSize = True
        Me.Lbl_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Endereco.Location = New System.Drawing.Point(2, 115)
        Me.Lbl_Endereco.Name = "Lbl_Endereco"
        Me.Lbl_Endereco.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Endereco.TabIndex = 0
        Me.Lbl_Endereco.Text = "End.:"
        '
        'Btn_Localiza_Endereco
        '
        Me.Btn_Localiza_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Endereco.Image = CType(resources.GetObject("Btn_Localiza_Endereco.Image"), System.Drawing.Image)
        Me.Btn_Localiza_Endereco.Location = New System.Drawing.Point(56, 21)
        Me.Btn_Localiza_Endereco.Name = "Btn_Localiza_Endereco"
        Me.Btn_Localiza_Endereco.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Localiza_Endereco.TabIndex = 2
        Me.Btn_Localiza_Endereco.TabStop = False
        Me.Btn_Localiza_Endereco.UseVisualStyleBackColor = True
        '
        'Lbl_Lote
        '
        Me.Lbl_Lote.AutoSize = True
        Me.Lbl_Lote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lote.Location = New System.Drawing.Point(531, 26)
        Me.Lbl_Lote.Name = "Lbl_Lote"
        Me.Lbl_Lote.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Lote.TabIndex = 22
        Me.Lbl_Lote.Text = "Lote:"
        '
        'Txt_Id_Endereco
        '
        Me.Txt_Id_Endereco.AccessibleDescription = "Código Endereço"
        Me.Txt_Id_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Endereco.Location = New System.Drawing.Point(5, 22)
        Me.Txt_Id_Endereco.Name = "Txt_Id_Endereco"
        Me.Txt_Id_Endereco.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Id_Endereco.TabIndex = 1
        Me.Txt_Id_Endereco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Numero
        '
        Me.Txt_Numero.AccessibleDescription = "Numero"
        Me.Txt_Numero.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Numero.Location = New System.Drawing.Point(194, 22)
        Me.Txt_Numero.MaxLength = 50
        Me.Txt_Numero.Name = "Txt_Numero"
        Me.Txt_Numero.Size = New System.Drawing.Size(202, 23)
        Me.Txt_Numero.TabIndex = 16
        '
        'Txt_Quadra
        '
        Me.Txt_Quadra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Quadra.Location = New System.Drawing.Point(457, 22)
        Me.Txt_Quadra.MaxLength = 10
        Me.Txt_Quadra.Name = "Txt_Quadra"
        Me.Txt_Quadra.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Quadra.TabIndex = 21
        '
        'Txt_Bairro
        '
        Me.Txt_Bairro.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Bairro.Location = New System.Drawing.Point(56, 161)
        Me.Txt_Bairro.Name = "Txt_Bairro"
        Me.Txt_Bairro.ReadOnly = True
        Me.Txt_Bairro.Size = New System.Drawing.Size(582, 23)
        Me.Txt_Bairro.TabIndex = 6
        '
        'Lbl_Quadra
        '
        Me.Lbl_Quadra.AutoSize = True
        Me.Lbl_Quadra.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Quadra.Location = New System.Drawing.Point(402, 26)
        Me.Lbl_Quadra.Name = "Lbl_Quadra"
        Me.Lbl_Quadra.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Quadra.TabIndex = 20
        Me.Lbl_Quadra.Text = "Quadra:"
        '
        'Lbl_Bairro
        '
        Me.Lbl_Bairro.AutoSize = True
        Me.Lbl_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Bairro.Location = New System.Drawing.Point(2, 165)
        Me.Lbl_Bairro.Name = "Lbl_Bairro"
        Me.Lbl_Bairro.Size = New System.Drawing.Size(41, 15)
        Me.Lbl_Bairro.TabIndex = 5
        Me.Lbl_Bairro.Text = "Bairro:"
        '
        'Txt_Complemento
        '
        Me.Txt_Complemento.AccessibleDescription = "Complemento"
        Me.Txt_Complemento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Complemento.Location = New System.Drawing.Point(56, 52)
        Me.Txt_Complemento.MaxLength = 255
        Me.Txt_Complemento.Name = "Txt_Complemento"
        Me.Txt_Complemento.Size = New System.Drawing.Size(340, 23)
        Me.Txt_Complemento.TabIndex = 18
        '
        'Lbl_Complemento
        '
        Me.Lbl_Complemento.AutoSize = True
        Me.Lbl_Complemento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Complemento.Location = New System.Drawing.Point(2, 56)
        Me.Lbl_Complemento.Name = "Lbl_Complemento"
        Me.Lbl_Complemento.Size = New System.Drawing.Size(46, 15)
        Me.Lbl_Complemento.TabIndex = 17
        Me.Lbl_Complemento.Text = "Comp.:"
        '
        'Lbl_Numero
        '
        Me.Lbl_Numero.AutoSize = True
        Me.Lbl_Numero.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Numero.Location = New System.Drawing.Point(134, 26)
        Me.Lbl_Numero.Name = "Lbl_Numero"
        Me.Lbl_Numero.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Numero.TabIndex = 15
        Me.Lbl_Numero.Text = "Número:"
        '
        'Lbl_Cidade
        '
        Me.Lbl_Cidade.AutoSize = True
        Me.Lbl_Cidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cidade.Location = New System.Drawing.Point(2, 194)
        Me.Lbl_Cidade.Name = "Lbl_Cidade"
        Me.Lbl_Cidade.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Cidade.TabIndex = 7
        Me.Lbl_Cidade.Text = "Cidade:"
        '
        'Txt_Cidade
        '
        Me.Txt_Cidade.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Cidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cidade.Location = New System.Drawing.Point(56, 190)
        Me.Txt_Cidade.Name = "Txt_Cidade"
        Me.Txt_Cidade.ReadOnly = True
        Me.Txt_Cidade.Size = New System.Drawing.Size(514, 23)
        Me.Txt_Cidade.TabIndex = 8
        '
        'Txt_Cep
        '
        Me.Txt_Cep.AccessibleDescription = "CEP"
        Me.Txt_Cep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cep.HidePromptOnLeave = True
        Me.Txt_Cep.Location = New System.Drawing.Point(573, 219)
        Me.Txt_Cep.Mask = "00000-999"
        Me.Txt_Cep.Name = "Txt_Cep"
        Me.Txt_Cep.ReadOnly = True
        Me.Txt_Cep.Size = New System.Drawing.Size(65, 23)
        Me.Txt_Cep.TabIndex = 14
        '
        'Txt_Uf
        '
        Me.Txt_Uf.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Uf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Uf.Location = New System.Drawing.Point(573, 190)
        Me.Txt_Uf.MaxLength = 2
        Me.Txt_Uf.Name = "Txt_Uf"
        Me.Txt_Uf.ReadOnly = True
        Me.Txt_Uf.Size = New System.Drawing.Size(65, 23)
        Me.Txt_Uf.TabIndex = 10
        Me.Txt_Uf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tcl_Dados_Tcp_Informacoes
        '
        Me.Tcl_Dados_Tcp_Informacoes.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Informacoes.Controls.Add(Me.Gbx_Demanda_Contratada)
        Me.Tcl_Dados_Tcp_Informacoes.Controls.Add(Me.Gbx_Informacoes)
        Me.Tcl_Dados_Tcp_Informacoes.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Informacoes.Name = "Tcl_Dados_Tcp_Informacoes"
        Me.Tcl_Dados_Tcp_Informacoes.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tcp_Informacoes.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Informacoes.TabIndex = 3
        Me.Tcl_Dados_Tcp_Informacoes.Text = "Informações"
        '
        'Gbx_Demanda_Contratada
        '
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Lbl_Data_Contrato_Demanda)
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Dtp_Data_Contrato_Demanda)
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Txt_Demanda_Contratada_Fp)
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Txt_Demanda_Contratada_Ponta)
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Txt_Demanda_Contratada)
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Lbl_Demanda_Contratada_Fp)
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Lbl_Demanda_Contratada_Ponta)
        Me.Gbx_Demanda_Contratada.Controls.Add(Me.Lbl_Demanda_Contratada)
        Me.Gbx_Demanda_Contratada.Location = New System.Drawing.Point(6, 173)
        Me.Gbx_Demanda_Contratada.Name = "Gbx_Demanda_Contratada"
        Me.Gbx_Demanda_Contratada.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Demanda_Contratada.Size = New System.Drawing.Size(649, 84)
        Me.Gbx_Demanda_Contratada.TabIndex = 0
        Me.Gbx_Demanda_Contratada.TabStop = False
        '
        'Lbl_Data_Contrato_Demanda
        '
        Me.Lbl_Data_Contrato_Demanda.AutoSize = True
        Me.Lbl_Data_Contrato_Demanda.Location = New System.Drawing.Point(289, 54)
        Me.Lbl_Data_Contrato_Demanda.Name = "Lbl_Data_Contrato_Demanda"
        Me.Lbl_Data_Contrato_Demanda.Size = New System.Drawing.Size(101, 15)
        Me.Lbl_Data_Contrato_Demanda.TabIndex = 6
        Me.Lbl_Data_Contrato_Demanda.Text = "Data do Contrato:"
        '
        'Dtp_Data_Contrato_Demanda
        '
        Me.Dtp_Data_Contrato_Demanda.AccessibleDescription = "Data do Contrato de Demanda"
        Me.Dtp_Data_Contrato_Demanda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dtp_Data_Contrato_Demanda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Dtp_Data_Contrato_Demanda.Location = New System.Drawing.Point(396, 51)
        Me.Dtp_Data_Contrato_Demanda.Name = "Dtp_Data_Contrato_Demanda"
        Me.Dtp_Data_Contrato_Demanda.Size = New System.Drawing.Size(100, 23)
        Me.Dtp_Data_Contrato_Demanda.TabIndex = 7
        '
        'Txt_Demanda_Contratada_Fp
        '
        Me.Txt_Demanda_Contratada_Fp.AccessibleDescription = "Demanda Fora de Ponta"
        Me.Txt_Demanda_Contratada_Fp.Location = New System.Drawing.Point(396, 22)
        Me.Txt_Demanda_Contratada_Fp.MaxLength = 50
        Me.Txt_Demanda_Contratada_Fp.Name = "Txt_Demanda_Contratada_Fp"
        Me.Txt_Demanda_Contratada_Fp.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Demanda_Contratada_Fp.TabIndex = 5
        Me.Txt_Demanda_Contratada_Fp.Text = "0"
        Me.Txt_Demanda_Contratada_Fp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Demanda_Contratada_Ponta
        '
        Me.Txt_Demanda_Contratada_Ponta.AccessibleDescription = "Demanda na Ponta"
        Me.Txt_Demanda_Contratada_Ponta.Location = New System.Drawing.Point(137, 51)
        Me.Txt_Demanda_Contratada_Ponta.MaxLength = 50
        Me.Txt_Demanda_Contratada_Ponta.Name = "Txt_Demanda_Contratada_Ponta"
        Me.Txt_Demanda_Contratada_Ponta.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Demanda_Contratada_Ponta.TabIndex = 3
        Me.Txt_Demanda_Contratada_Ponta.Text = "0"
        Me.Txt_Demanda_Contratada_Ponta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Demanda_Contratada
        '
        Me.Txt_Demanda_Contratada.AccessibleDescription = "Demanda Contratada"
        Me.Txt_Demanda_Contratada.Location = New System.Drawing.Point(137, 22)
        Me.Txt_Demanda_Contratada.MaxLength = 50
        Me.Txt_Demanda_Contratada.Name = "Txt_Demanda_Contratada"
        Me.Txt_Demanda_Contratada.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Demanda_Contratada.TabIndex = 1
        Me.Txt_Demanda_Contratada.Text = "0"
        Me.Txt_Demanda_Contratada.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Demanda_Contratada_Fp
        '
        Me.Lbl_Demanda_Contratada_Fp.AutoSize = True
        Me.Lbl_Demanda_Contratada_Fp.Location = New System.Drawing.Point(253, 25)
        Me.Lbl_Demanda_Contratada_Fp.Name = "Lbl_Demanda_Contratada_Fp"
        Me.Lbl_Demanda_Contratada_Fp.Size = New System.Drawing.Size(137, 15)
        Me.Lbl_Demanda_Contratada_Fp.TabIndex = 4
        Me.Lbl_Demanda_Contratada_Fp.Text = "Demanda Fora de Ponta:"
        '
        'Lbl_Demanda_Contratada_Ponta
        '
        Me.Lbl_Demanda_Contratada_Ponta.AutoSize = True
        Me.Lbl_Demanda_Contratada_Ponta.Location = New System.Drawing.Point(20, 54)
        Me.Lbl_Demanda_Contratada_Ponta.Name = "Lbl_Demanda_Contratada_Ponta"
        Me.Lbl_Demanda_Contratada_Ponta.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_Demanda_Contratada_Ponta.TabIndex = 2
        Me.Lbl_Demanda_Contratada_Ponta.Text = "Demanda na Ponta:"
        '
        'Lbl_Demanda_Contratada
        '
        Me.Lbl_Demanda_Contratada.AutoSize = True
        Me.Lbl_Demanda_Contratada.Location = New System.Drawing.Point(18, 25)
        Me.Lbl_Demanda_Contratada.Name = "Lbl_Demanda_Contratada"
        Me.Lbl_Demanda_Contratada.Size = New System.Drawing.Size(113, 15)
        Me.Lbl_Demanda_Contratada.TabIndex = 0
        Me.Lbl_Demanda_Contratada.Text = "Deman. Contratada:"
        '
        'Gbx_Informacoes
        '
        Me.Gbx_Informacoes.Controls.Add(Me.btnImprimeCarga)
        Me.Gbx_Informacoes.Controls.Add(Me.lblCargaValor)
        Me.Gbx_Informacoes.Controls.Add(Me.lblCargaInstalada)
        Me.Gbx_Informacoes.Controls.Add(Me.Btn_Pesquisar_Cnae)
        Me.Gbx_Informacoes.Controls.Add(Me.Txt_Codigo_Cnae)
        Me.Gbx_Informacoes.Controls.Add(Me.Txt_Id_Cnae)
        Me.Gbx_Informacoes.Controls.Add(Me.Txt_Descricao_Cnae)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Id_Cnae)
        Me.Gbx_Informacoes.Controls.Add(Me.Txt_Perdas)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Perdas)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Regiao)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Tipo_Ligacao)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Tensao)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Tipo_Fase)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Fase_Ligacao)
        Me.Gbx_Informacoes.Controls.Add(Me.Lbl_Conjunto)
        Me.Gbx_Informacoes.Controls.Add(Me.Cmb_Regiao)
        Me.Gbx_Informacoes.Controls.Add(Me.Cmb_Tensao)
        Me.Gbx_Informacoes.Controls.Add(Me.Cmb_Tipo_Fase)
        Me.Gbx_Informacoes.Controls.Add(Me.Cmb_Fase_Ligacao)
        Me.Gbx_Informacoes.Controls.Add(Me.Cmb_Tipo_Ligacao)
        Me.Gbx_Informacoes.Controls.Add(Me.Cmb_Conjunto)
        Me.Gbx_Informacoes.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Informacoes.Name = "Gbx_Informacoes"
        Me.Gbx_Informacoes.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Informacoes.Size = New System.Drawing.Size(649, 170)
        Me.Gbx_Informacoes.TabIndex = 0
        Me.Gbx_Informacoes.TabStop = False
        '
        'btnImprimeCarga
        '
        Me.btnImprimeCarga.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimeCarga.Image = My.Resources.Resources.printer
        Me.btnImprimeCarga.Location = New System.Drawing.Point(177, 139)
        Me.btnImprimeCarga.Name = "btnImprimeCarga"
        Me.btnImprimeCarga.Size = New System.Drawing.Size(24, 25)
        Me.btnImprimeCarga.TabIndex = 25
        Me.btnImprimeCarga.TabStop = False
        Me.btnImprimeCarga.UseVisualStyleBackColor = True
        '
        'lblCargaValor
        '
        Me.lblCargaValor.AutoSize = True
        Me.lblCargaValor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargaValor.Location = New System.Drawing.Point(125, 144)
        Me.lblCargaValor.Name = "lblCargaValor"
        Me.lblCargaValor.Size = New System.Drawing.Size(10, 15)
        Me.lblCargaValor.TabIndex = 20
        Me.lblCargaValor.Text = "."
        '
        'lblCargaInstalada
        '
        Me.lblCargaInstalada.AutoSize = True
        Me.lblCargaInstalada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargaInstalada.Location = New System.Drawing.Point(2, 144)
        Me.lblCargaInstalada.Name = "lblCargaInstalada"
        Me.lblCargaInstalada.Size = New System.Drawing.Size(119, 15)
        Me.lblCargaInstalada.TabIndex = 19
        Me.lblCargaInstalada.Text = "Carga Instalada (W): "
        '
        'Btn_Pesquisar_Cnae
        '
        Me.Btn_Pesquisar_Cnae.Image = CType(resources.GetObject("Btn_Pesquisar_Cnae.Image"), System.Drawing.Image)
        Me.Btn_Pesquisar_Cnae.Location = New System.Drawing.Point(177, 108)
        Me.Btn_Pesquisar_Cnae.Name = "Btn_Pesquisar_Cnae"
        Me.Btn_Pesquisar_Cnae.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Pesquisar_Cnae.TabIndex = 16
        Me.Btn_Pesquisar_Cnae.UseVisualStyleBackColor = True
        '
        'Txt_Codigo_Cnae
        '
        Me.Txt_Codigo_Cnae.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Codigo_Cnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Codigo_Cnae.Location = New System.Drawing.Point(204, 109)
        Me.Txt_Codigo_Cnae.Name = "Txt_Codigo_Cnae"
        Me.Txt_Codigo_Cnae.ReadOnly = True
        Me.Txt_Codigo_Cnae.Size = New System.Drawing.Size(70, 23)
        Me.Txt_Codigo_Cnae.TabIndex = 17
        '
        'Txt_Id_Cnae
        '
        Me.Txt_Id_Cnae.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Id_Cnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Cnae.Location = New System.Drawing.Point(101, 109)
        Me.Txt_Id_Cnae.Name = "Txt_Id_Cnae"
        Me.Txt_Id_Cnae.Size = New System.Drawing.Size(70, 23)
        Me.Txt_Id_Cnae.TabIndex = 15
        Me.Txt_Id_Cnae.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Descricao_Cnae
        '
        Me.Txt_Descricao_Cnae.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Txt_Descricao_Cnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Cnae.Location = New System.Drawing.Point(280, 109)
        Me.Txt_Descricao_Cnae.Name = "Txt_Descricao_Cnae"
        Me.Txt_Descricao_Cnae.ReadOnly = True
        Me.Txt_Descricao_Cnae.Size = New System.Drawing.Size(351, 23)
        Me.Txt_Descricao_Cnae.TabIndex = 18
        '
        'Lbl_Id_Cnae
        '
        Me.Lbl_Id_Cnae.AutoSize = True
        Me.Lbl_Id_Cnae.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Cnae.Location = New System.Drawing.Point(2, 112)
        Me.Lbl_Id_Cnae.Name = "Lbl_Id_Cnae"
        Me.Lbl_Id_Cnae.Size = New System.Drawing.Size(41, 15)
        Me.Lbl_Id_Cnae.TabIndex = 14
        Me.Lbl_Id_Cnae.Text = "CNAE:"
        '
        'Txt_Perdas
        '
        Me.Txt_Perdas.AccessibleDescription = "Demanda Contratada"
        Me.Txt_Perdas.Location = New System.Drawing.Point(531, 80)
        Me.Txt_Perdas.MaxLength = 50
        Me.Txt_Perdas.Name = "Txt_Perdas"
        Me.Txt_Perdas.Size = New System.Drawing.Size(100, 23)
        Me.Txt_Perdas.TabIndex = 13
        Me.Txt_Perdas.Text = "0"
        Me.Txt_Perdas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Perdas
        '
        Me.Lbl_Perdas.AutoSize = True
        Me.Lbl_Perdas.Location = New System.Drawing.Point(480, 83)
        Me.Lbl_Perdas.Name = "Lbl_Perdas"
        Me.Lbl_Perdas.Size = New System.Drawing.Size(45, 15)
        Me.Lbl_Perdas.TabIndex = 12
        Me.Lbl_Perdas.Text = "Perdas:"
        '
        'Lbl_Regiao
        '
        Me.Lbl_Regiao.AutoSize = True
        Me.Lbl_Regiao.Location = New System.Drawing.Point(479, 54)
        Me.Lbl_Regiao.Name = "Lbl_Regiao"
        Me.Lbl_Regiao.Size = New System.Drawing.Size(46, 15)
        Me.Lbl_Regiao.TabIndex = 8
        Me.Lbl_Regiao.Text = "Região:"
        '
        'Lbl_Tipo_Ligacao
        '
        Me.Lbl_Tipo_Ligacao.AutoSize = True
        Me.Lbl_Tipo_Ligacao.Location = New System.Drawing.Point(2, 54)
        Me.Lbl_Tipo_Ligacao.Name = "Lbl_Tipo_Ligacao"
        Me.Lbl_Tipo_Ligacao.Size = New System.Drawing.Size(94, 15)
        Me.Lbl_Tipo_Ligacao.TabIndex = 2
        Me.Lbl_Tipo_Ligacao.Text = "Tipo de Ligação:"
        '
        'Lbl_Tensao
        '
        Me.Lbl_Tensao.AutoSize = True
        Me.Lbl_Tensao.Location = New System.Drawing.Point(271, 54)
        Me.Lbl_Tensao.Name = "Lbl_Tensao"
        Me.Lbl_Tensao.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Tensao.TabIndex = 6
        Me.Lbl_Tensao.Text = "Tensão:"
        '
        'Lbl_Tipo_Fase
        '
        Me.Lbl_Tipo_Fase.AutoSize = True
        Me.Lbl_Tipo_Fase.Location = New System.Drawing.Point(259, 83)
        Me.Lbl_Tipo_Fase.Name = "Lbl_Tipo_Fase"
        Me.Lbl_Tipo_Fase.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Tipo_Fase.TabIndex = 10
        Me.Lbl_Tipo_Fase.Text = "Tipo Fase:"
        '
        'Lbl_Fase_Ligacao
        '
        Me.Lbl_Fase_Ligacao.AutoSize = True
        Me.Lbl_Fase_Ligacao.Location = New System.Drawing.Point(2, 83)
        Me.Lbl_Fase_Ligacao.Name = "Lbl_Fase_Ligacao"
        Me.Lbl_Fase_Ligacao.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_Fase_Ligacao.TabIndex = 4
        Me.Lbl_Fase_Ligacao.Text = "Fase Ligação:"
        '
        'Lbl_Conjunto
        '
        Me.Lbl_Conjunto.AutoSize = True
        Me.Lbl_Conjunto.Location = New System.Drawing.Point(2, 25)
        Me.Lbl_Conjunto.Name = "Lbl_Conjunto"
        Me.Lbl_Conjunto.Size = New System.Drawing.Size(60, 15)
        Me.Lbl_Conjunto.TabIndex = 0
        Me.Lbl_Conjunto.Text = "Conjunto:"
        '
        'Cmb_Regiao
        '
        Me.Cmb_Regiao.AccessibleDescription = "Região"
        Me.Cmb_Regiao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Regiao.FormattingEnabled = True
        Me.Cmb_Regiao.Items.AddRange(New Object() {"Urbana", "Rural"})
        Me.Cmb_Regiao.Location = New System.Drawing.Point(531, 51)
        Me.Cmb_Regiao.Name = "Cmb_Regiao"
        Me.Cmb_Regiao.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Regiao.TabIndex = 9
        '
        'Cmb_Tensao
        '
        Me.Cmb_Tensao.AccessibleDescription = "Tensão"
        Me.Cmb_Tensao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Tensao.FormattingEnabled = True
        Me.Cmb_Tensao.Location = New System.Drawing.Point(325, 51)
        Me.Cmb_Tensao.Name = "Cmb_Tensao"
        Me.Cmb_Tensao.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Tensao.TabIndex = 7
        '
        'Cmb_Tipo_Fase
        '
        Me.Cmb_Tipo_Fase.AccessibleDescription = "Tipo Fase"
        Me.Cmb_Tipo_Fase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Tipo_Fase.FormattingEnabled = True
        Me.Cmb_Tipo_Fase.Items.AddRange(New Object() {"Monofásico", "Bifásico", "Trifásico"})
        Me.Cmb_Tipo_Fase.Location = New System.Drawing.Point(325, 80)
        Me.Cmb_Tipo_Fase.Name = "Cmb_Tipo_Fase"
        Me.Cmb_Tipo_Fase.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Tipo_Fase.TabIndex = 11
        '
        'Cmb_Fase_Ligacao
        '
        Me.Cmb_Fase_Ligacao.AccessibleDescription = "Fase de Ligação"
        Me.Cmb_Fase_Ligacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Fase_Ligacao.FormattingEnabled = True
        Me.Cmb_Fase_Ligacao.Items.AddRange(New Object() {"", "AN", "BN", "CN", "ABN", "ACN", "BCN", "ABCN", "AB", "AC", "BC", "ABC"})
        Me.Cmb_Fase_Ligacao.Location = New System.Drawing.Point(101, 80)
        Me.Cmb_Fase_Ligacao.Name = "Cmb_Fase_Ligacao"
        Me.Cmb_Fase_Ligacao.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Fase_Ligacao.TabIndex = 5
        '
        'Cmb_Tipo_Ligacao
        '
        Me.Cmb_Tipo_Ligacao.AccessibleDescription = "Tipo de Ligação"
        Me.Cmb_Tipo_Ligacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Tipo_Ligacao.FormattingEnabled = True
        Me.Cmb_Tipo_Ligacao.Items.AddRange(New Object() {"Aérea", "Subterrânea"})
        Me.Cmb_Tipo_Ligacao.Location = New System.Drawing.Point(101, 51)
        Me.Cmb_Tipo_Ligacao.Name = "Cmb_Tipo_Ligacao"
        Me.Cmb_Tipo_Ligacao.Size = New System.Drawing.Size(100, 23)
        Me.Cmb_Tipo_Ligacao.TabIndex = 3
        '
        'Cmb_Conjunto
        '
        Me.Cmb_Conjunto.AccessibleDescription = "Conjunto"
        Me.Cmb_Conjunto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Conjunto.FormattingEnabled = True
        Me.Cmb_Conjunto.Location = New System.Drawing.Point(101, 22)
        Me.Cmb_Conjunto.Name = "Cmb_Conjunto"
        Me.Cmb_Conjunto.Size = New System.Drawing.Size(530, 23)
        Me.Cmb_Conjunto.TabIndex = 1
        '
        'Tcl_Dados_Tcp_Medidor
        '
        Me.Tcl_Dados_Tcp_Medidor.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Medidor.Controls.Add(Me.Gbx_Medidor)
        Me.Tcl_Dados_Tcp_Medidor.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Medidor.Name = "Tcl_Dados_Tcp_Medidor"
        Me.Tcl_Dados_Tcp_Medidor.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tcp_Medidor.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Medidor.TabIndex = 4
        Me.Tcl_Dados_Tcp_Medidor.Text = "Medidor"
        '
        'Gbx_Medidor
        '
        Me.Gbx_Medidor.Controls.Add(Me.Txt_Data_Instalacao_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Lbl_Data_Instalacao_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Txt_Leitura_kWh)
        Me.Gbx_Medidor.Controls.Add(Me.Lbl_Leitura_kWh)
        Me.Gbx_Medidor.Controls.Add(Me.Txt_Numero_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Txt_Id_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Txt_Constante_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Lbl_Constante_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Txt_Modelo_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Lbl_Modelo_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Lbl_Numero_Medidor)
        Me.Gbx_Medidor.Controls.Add(Me.Lbl_Id_Medidor)
        Me.Gbx_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Medidor.Location = New System.Drawing.Point(7, 3)
        Me.Gbx_Medidor.Name = "Gbx_Medidor"
        Me.Gbx_Medidor.Size = New System.Drawing.Size(646, 120)
        Me.Gbx_Medidor.TabIndex = 0
        Me.Gbx_Medidor.TabStop = False
        Me.Gbx_Medidor.Text = "Informações de Medição"
        '
        'Txt_Data_Instalacao_Medidor
        '
        Me.Txt_Data_Instalacao_Medidor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Data_Instalacao_Medidor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Data_Instalacao_Medidor.Location = New System.Drawing.Point(527, 81)
        Me.Txt_Data_Instalacao_Medidor.Name = "Txt_Data_Instalacao_Medidor"
        Me.Txt_Data_Instalacao_Medidor.ReadOnly = True
        Me.Txt_Data_Instalacao_Medidor.Size = New System.Drawing.Size(110, 20)
        Me.Txt_Data_Instalacao_Medidor.TabIndex = 12
        '
        'Lbl_Data_Instalacao_Medidor
        '
        Me.Lbl_Data_Instalacao_Medidor.AutoSize = True
        Me.Lbl_Data_Instalacao_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Data_Instalacao_Medidor.Location = New System.Drawing.Point(443, 84)
        Me.Lbl_Data_Instalacao_Medidor.Name = "Lbl_Data_Instalacao_Medidor"
        Me.Lbl_Data_Instalacao_Medidor.Size = New System.Drawing.Size(78, 15)
        Me.Lbl_Data_Instalacao_Medidor.TabIndex = 0
        Me.Lbl_Data_Instalacao_Medidor.Text = "Dt.Instalação:"
        '
        'Txt_Leitura_kWh
        '
        Me.Txt_Leitura_kWh.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Leitura_kWh.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Leitura_kWh.Location = New System.Drawing.Point(123, 80)
        Me.Txt_Leitura_kWh.Name = "Txt_Leitura_kWh"
        Me.Txt_Leitura_kWh.ReadOnly = True
        Me.Txt_Leitura_kWh.Size = New System.Drawing.Size(110, 23)
        Me.Txt_Leitura_kWh.TabIndex = 11
        '
        'Lbl_Leitura_kWh
        '
        Me.Lbl_Leitura_kWh.AutoSize = True
        Me.Lbl_Leitura_kWh.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Leitura_kWh.Location = New System.Drawing.Point(6, 83)
        Me.Lbl_Leitura_kWh.Name = "Lbl_Leitura_kWh"
        Me.Lbl_Leitura_kWh.Size = New System.Drawing.Size(111, 15)
        Me.Lbl_Leitura_kWh.TabIndex = 10
        Me.Lbl_Leitura_kWh.Text = "Última Leitura kWh:"
        '
        'Txt_Numero_Medidor
        '
        Me.Txt_Numero_Medidor.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Numero_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Numero_Medidor.Location = New System.Drawing.Point(123, 51)
        Me.Txt_Numero_Medidor.Name = "Txt_Numero_Medidor"
        Me.Txt_Numero_Medidor.ReadOnly = True
        Me.Txt_Numero_Medidor.Size = New System.Drawing.Size(110, 23)
        Me.Txt_Numero_Medidor.TabIndex = 5
        '
        'Txt_Id_Medidor
        '
        Me.Txt_Id_Medidor.AccessibleDescription = "Código Medidor"
        Me.Txt_Id_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Medidor.Location = New System.Drawing.Point(123, 22)
        Me.Txt_Id_Medidor.Name = "Txt_Id_Medidor"
        Me.Txt_Id_Medidor.ReadOnly = True
        Me.Txt_Id_Medidor.Size = New System.Drawing.Size(110, 23)
        Me.Txt_Id_Medidor.TabIndex = 1
        Me.Txt_Id_Medidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Txt_Constante_Medidor
        '
        Me.Txt_Constante_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Constante_Medidor.Location = New System.Drawing.Point(586, 51)
        Me.Txt_Constante_Medidor.Name = "Txt_Constante_Medidor"
        Me.Txt_Constante_Medidor.ReadOnly = True
        Me.Txt_Constante_Medidor.Size = New System.Drawing.Size(51, 23)
        Me.Txt_Constante_Medidor.TabIndex = 9
        Me.Txt_Constante_Medidor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Constante_Medidor
        '
        Me.Lbl_Constante_Medidor.AutoSize = True
        Me.Lbl_Constante_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Constante_Medidor.Location = New System.Drawing.Point(516, 54)
        Me.Lbl_Constante_Medidor.Name = "Lbl_Constante_Medidor"
        Me.Lbl_Constante_Medidor.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_Constante_Medidor.TabIndex = 8
        Me.Lbl_Constante_Medidor.Text = "Constante:"
        '
        'Txt_Modelo_Medidor
        '
        Me.Txt_Modelo_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Modelo_Medidor.Location = New System.Drawing.Point(296, 51)
        Me.Txt_Modelo_Medidor.Name = "Txt_Modelo_Medidor"
        Me.Txt_Modelo_Medidor.ReadOnly = True
        Me.Txt_Modelo_Medidor.Size = New System.Drawing.Size(214, 23)
        Me.Txt_Modelo_Medidor.TabIndex = 7
        '
        'Lbl_Modelo_Medidor
        '
        Me.Lbl_Modelo_Medidor.AutoSize = True
        Me.Lbl_Modelo_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Modelo_Medidor.Location = New System.Drawing.Point(239, 54)
        Me.Lbl_Modelo_Medidor.Name = "Lbl_Modelo_Medidor"
        Me.Lbl_Modelo_Medidor.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_Modelo_Medidor.TabIndex = 6
        Me.Lbl_Modelo_Medidor.Text = "Modelo:"
        '
        'Lbl_Numero_Medidor
        '
        Me.Lbl_Numero_Medidor.AutoSize = True
        Me.Lbl_Numero_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Numero_Medidor.Location = New System.Drawing.Point(63, 54)
        Me.Lbl_Numero_Medidor.Name = "Lbl_Numero_Medidor"
        Me.Lbl_Numero_Medidor.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Numero_Medidor.TabIndex = 4
        Me.Lbl_Numero_Medidor.Text = "Número:"
        '
        'Lbl_Id_Medidor
        '
        Me.Lbl_Id_Medidor.AutoSize = True
        Me.Lbl_Id_Medidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Medidor.Location = New System.Drawing.Point(68, 25)
        Me.Lbl_Id_Medidor.Name = "Lbl_Id_Medidor"
        Me.Lbl_Id_Medidor.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id_Medidor.TabIndex = 0
        Me.Lbl_Id_Medidor.Text = "Código:"
        '
        'Tcl_Dados_Tcp_Historico
        '
        Me.Tcl_Dados_Tcp_Historico.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Historico.Controls.Add(Me.Gbx_Historico)
        Me.Tcl_Dados_Tcp_Historico.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Historico.Name = "Tcl_Dados_Tcp_Historico"
        Me.Tcl_Dados_Tcp_Historico.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tcp_Historico.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Historico.TabIndex = 5
        Me.Tcl_Dados_Tcp_Historico.Text = "Histórico"
        '
        'Gbx_Historico
        '
        Me.Gbx_Historico.Controls.Add(Me.Btn_Historico_Fatwin)
        Me.Gbx_Historico.Controls.Add(Me.Btn_Adiciona_Historico)
        Me.Gbx_Historico.Controls.Add(Me.Lbl_Descricao_Historico)
        Me.Gbx_Historico.Controls.Add(Me.Txt_Descricao_Historico)
        Me.Gbx_Historico.Controls.Add(Me.Txt_Historico)
        Me.Gbx_Historico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Historico.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Historico.Name = "Gbx_Historico"
        Me.Gbx_Historico.Size = New System.Drawing.Size(647, 251)
        Me.Gbx_Historico.TabIndex = 11
        Me.Gbx_Historico.TabStop = False
        Me.Gbx_Historico.Text = "Histórico"
        '
        'Btn_Historico_Fatwin
        '
        Me.Btn_Historico_Fatwin.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Historico_Fatwin.Image = CType(resources.GetObject("Btn_Historico_Fatwin.Image"), System.Drawing.Image)
        Me.Btn_Historico_Fatwin.Location = New System.Drawing.Point(617, 21)
        Me.Btn_Historico_Fatwin.Name = "Btn_Historico_Fatwin"
        Me.Btn_Historico_Fatwin.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Historico_Fatwin.TabIndex = 18
        Me.Btn_Historico_Fatwin.UseVisualStyleBackColor = True
        '
        'Btn_Adiciona_Historico
        '
        Me.Btn_Adiciona_Historico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Adiciona_Historico.Image = My.Resources.Resources.add1
        Me.Btn_Adiciona_Historico.Location = New System.Drawing.Point(594, 21)
        Me.Btn_Adiciona_Historico.Name = "Btn_Adiciona_Historico"
        Me.Btn_Adiciona_Historico.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Adiciona_Historico.TabIndex = 17
        Me.Btn_Adiciona_Historico.TabStop = False
        Me.Btn_Adiciona_Historico.UseVisualStyleBackColor = True
        '
        'Lbl_Descricao_Historico
        '
        Me.Lbl_Descricao_Historico.AutoSize = True
        Me.Lbl_Descricao_Historico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao_Historico.Location = New System.Drawing.Point(15, 26)
        Me.Lbl_Descricao_Historico.Name = "Lbl_Descricao_Historico"
        Me.Lbl_Descricao_Historico.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao_Historico.TabIndex = 16
        Me.Lbl_Descricao_Historico.Text = "Descrição:"
        '
        'Txt_Descricao_Historico
        '
        Me.Txt_Descricao_Historico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Historico.Location = New System.Drawing.Point(82, 22)
        Me.Txt_Descricao_Historico.Name = "Txt_Descricao_Historico"
        Me.Txt_Descricao_Historico.Size = New System.Drawing.Size(506, 23)
        Me.Txt_Descricao_Historico.TabIndex = 1
        '
        'Txt_Historico
        '
        Me.Txt_Historico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Historico.Location = New System.Drawing.Point(7, 53)
        Me.Txt_Historico.Multiline = True
        Me.Txt_Historico.Name = "Txt_Historico"
        Me.Txt_Historico.ReadOnly = True
        Me.Txt_Historico.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt_Historico.Size = New System.Drawing.Size(634, 192)
        Me.Txt_Historico.TabIndex = 0
        Me.Txt_Historico.TabStop = False
        '
        'Tcl_Dados_Tcp_Agrupamento
        '
        Me.Tcl_Dados_Tcp_Agrupamento.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Agrupamento.Controls.Add(Me.GroupBox1)
        Me.Tcl_Dados_Tcp_Agrupamento.Controls.Add(Me.Gbx_Grupo_Agrupamento)
        Me.Tcl_Dados_Tcp_Agrupamento.Controls.Add(Me.Gbx_Agrupamento)
        Me.Tcl_Dados_Tcp_Agrupamento.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Agrupamento.Name = "Tcl_Dados_Tcp_Agrupamento"
        Me.Tcl_Dados_Tcp_Agrupamento.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tcp_Agrupamento.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Agrupamento.TabIndex = 6
        Me.Tcl_Dados_Tcp_Agrupamento.Text = "Agrupamento"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Txt_EmailAlternativo)
        Me.GroupBox1.Controls.Add(Me.chkEmailAlternativo)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(647, 55)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'Txt_EmailAlternativo
        '
        Me.Txt_EmailAlternativo.BackColor = System.Drawing.SystemColors.Window
        Me.Txt_EmailAlternativo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_EmailAlternativo.Location = New System.Drawing.Point(11, 25)
        Me.Txt_EmailAlternativo.Name = "Txt_EmailAlternativo"
        Me.Txt_EmailAlternativo.Size = New System.Drawing.Size(630, 23)
        Me.Txt_EmailAlternativo.TabIndex = 16
        '
        'chkEmailAlternativo
        '
        Me.chkEmailAlternativo.AutoSize = True
        Me.chkEmailAlternativo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkEmailAlternativo.Location = New System.Drawing.Point(11, 0)
        Me.chkEmailAlternativo.Name = "chkEmailAlternativo"
        Me.chkEmailAlternativo.Size = New System.Drawing.Size(226, 19)
        Me.chkEmailAlternativo.TabIndex = 7
        Me.chkEmailAlternativo.Text = "Informar e-mail alternativo para envio"
        Me.chkEmailAlternativo.UseVisualStyleBackColor = True
        '
        'Gbx_Grupo_Agrupamento
        '
        Me.Gbx_Grupo_Agrupamento.Controls.Add(Me.Cmb_Agrupamento)
        Me.Gbx_Grupo_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Grupo_Agrupamento.Location = New System.Drawing.Point(6, 99)
        Me.Gbx_Grupo_Agrupamento.Name = "Gbx_Grupo_Agrupamento"
        Me.Gbx_Grupo_Agrupamento.Size = New System.Drawing.Size(647, 55)
        Me.Gbx_Grupo_Agrupamento.TabIndex = 7
        Me.Gbx_Grupo_Agrupamento.TabStop = False
        Me.Gbx_Grupo_Agrupamento.Text = "Grupo"
        '
        'Cmb_Agrupamento
        '
        Me.Cmb_Agrupamento.AccessibleDescription = "Agrupamento"
        Me.Cmb_Agrupamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Agrupamento.FormattingEnabled = True
        Me.Cmb_Agrupamento.Location = New System.Drawing.Point(11, 22)
        Me.Cmb_Agrupamento.Name = "Cmb_Agrupamento"
        Me.Cmb_Agrupamento.Size = New System.Drawing.Size(630, 23)
        Me.Cmb_Agrupamento.TabIndex = 6
        '
        'Gbx_Agrupamento
        '
        Me.Gbx_Agrupamento.Controls.Add(Me.Lbl_Sequencia_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Txt_Sequencia_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Txt_Rota_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Lbl_Rota_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Txt_Nome_UC_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Btn_Limpa_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Btn_Localizar_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Txt_Id_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Controls.Add(Me.Lbl_Id_Uc_Agrupamento)
        Me.Gbx_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Agrupamento.Location = New System.Drawing.Point(6, 7)
        Me.Gbx_Agrupamento.Name = "Gbx_Agrupamento"
        Me.Gbx_Agrupamento.Size = New System.Drawing.Size(647, 86)
        Me.Gbx_Agrupamento.TabIndex = 3
        Me.Gbx_Agrupamento.TabStop = False
        Me.Gbx_Agrupamento.Text = "Agrupar com outra UC:"
        '
        'Lbl_Sequencia_Uc_Agrupamento
        '
        Me.Lbl_Sequencia_Uc_Agrupamento.AutoSize = True
        Me.Lbl_Sequencia_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Sequencia_Uc_Agrupamento.Location = New System.Drawing.Point(242, 54)
        Me.Lbl_Sequencia_Uc_Agrupamento.Name = "Lbl_Sequencia_Uc_Agrupamento"
        Me.Lbl_Sequencia_Uc_Agrupamento.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_Sequencia_Uc_Agrupamento.TabIndex = 20
        Me.Lbl_Sequencia_Uc_Agrupamento.Text = "Sequência:"
        '
        'Txt_Sequencia_Uc_Agrupamento
        '
        Me.Txt_Sequencia_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Sequencia_Uc_Agrupamento.Location = New System.Drawing.Point(312, 51)
        Me.Txt_Sequencia_Uc_Agrupamento.Name = "Txt_Sequencia_Uc_Agrupamento"
        Me.Txt_Sequencia_Uc_Agrupamento.ReadOnly = True
        Me.Txt_Sequencia_Uc_Agrupamento.Size = New System.Drawing.Size(96, 23)
        Me.Txt_Sequencia_Uc_Agrupamento.TabIndex = 19
        '
        'Txt_Rota_Uc_Agrupamento
        '
        Me.Txt_Rota_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Rota_Uc_Agrupamento.Location = New System.Drawing.Point(119, 51)
        Me.Txt_Rota_Uc_Agrupamento.Name = "Txt_Rota_Uc_Agrupamento"
        Me.Txt_Rota_Uc_Agrupamento.ReadOnly = True
        Me.Txt_Rota_Uc_Agrupamento.Size = New System.Drawing.Size(117, 23)
        Me.Txt_Rota_Uc_Agrupamento.TabIndex = 17
        '
        'Lbl_Rota_Uc_Agrupamento
        '
        Me.Lbl_Rota_Uc_Agrupamento.AutoSize = True
        Me.Lbl_Rota_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Rota_Uc_Agrupamento.Location = New System.Drawing.Point(79, 54)
        Me.Lbl_Rota_Uc_Agrupamento.Name = "Lbl_Rota_Uc_Agrupamento"
        Me.Lbl_Rota_Uc_Agrupamento.Size = New System.Drawing.Size(34, 15)
        Me.Lbl_Rota_Uc_Agrupamento.TabIndex = 16
        Me.Lbl_Rota_Uc_Agrupamento.Text = "Rota:"
        '
        'Txt_Nome_UC_Agrupamento
        '
        Me.Txt_Nome_UC_Agrupamento.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Nome_UC_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Nome_UC_Agrupamento.Location = New System.Drawing.Point(235, 22)
        Me.Txt_Nome_UC_Agrupamento.Name = "Txt_Nome_UC_Agrupamento"
        Me.Txt_Nome_UC_Agrupamento.ReadOnly = True
        Me.Txt_Nome_UC_Agrupamento.Size = New System.Drawing.Size(406, 23)
        Me.Txt_Nome_UC_Agrupamento.TabIndex = 15
        '
        'Btn_Limpa_Uc_Agrupamento
        '
        Me.Btn_Limpa_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpa_Uc_Agrupamento.Image = CType(resources.GetObject("Btn_Limpa_Uc_Agrupamento.Image"), System.Drawing.Image)
        Me.Btn_Limpa_Uc_Agrupamento.Location = New System.Drawing.Point(206, 21)
        Me.Btn_Limpa_Uc_Agrupamento.Name = "Btn_Limpa_Uc_Agrupamento"
        Me.Btn_Limpa_Uc_Agrupamento.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Limpa_Uc_Agrupamento.TabIndex = 14
        Me.Btn_Limpa_Uc_Agrupamento.TabStop = False
        Me.Btn_Limpa_Uc_Agrupamento.UseVisualStyleBackColor = True
        '
        'Btn_Localizar_Uc_Agrupamento
        '
        Me.Btn_Localizar_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localizar_Uc_Agrupamento.Image = CType(resources.GetObject("Btn_Localizar_Uc_Agrupamento.Image"), System.Drawing.Image)
        Me.Btn_Localizar_Uc_Agrupamento.Location = New System.Drawing.Point(183, 21)
        Me.Btn_Localizar_Uc_Agrupamento.Name = "Btn_Localizar_Uc_Agrupamento"
        Me.Btn_Localizar_Uc_Agrupamento.Size = New System.Drawing.Size(23, 23)
        Me.Btn_Localizar_Uc_Agrupamento.TabIndex = 13
        Me.Btn_Localizar_Uc_Agrupamento.TabStop = False
        Me.Btn_Localizar_Uc_Agrupamento.UseVisualStyleBackColor = True
        '
        'Txt_Id_Uc_Agrupamento
        '
        Me.Txt_Id_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Uc_Agrupamento.Location = New System.Drawing.Point(119, 22)
        Me.Txt_Id_Uc_Agrupamento.Name = "Txt_Id_Uc_Agrupamento"
        Me.Txt_Id_Uc_Agrupamento.Size = New System.Drawing.Size(58, 23)
        Me.Txt_Id_Uc_Agrupamento.TabIndex = 12
        Me.Txt_Id_Uc_Agrupamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Id_Uc_Agrupamento
        '
        Me.Lbl_Id_Uc_Agrupamento.AutoSize = True
        Me.Lbl_Id_Uc_Agrupamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Uc_Agrupamento.Location = New System.Drawing.Point(17, 25)
        Me.Lbl_Id_Uc_Agrupamento.Name = "Lbl_Id_Uc_Agrupamento"
        Me.Lbl_Id_Uc_Agrupamento.Size = New System.Drawing.Size(96, 15)
        Me.Lbl_Id_Uc_Agrupamento.TabIndex = 11
        Me.Lbl_Id_Uc_Agrupamento.Text = "Código Unidade:"
        '
        'Tcl_Dados_Tcp_Endereco_Entrega
        '
        Me.Tcl_Dados_Tcp_Endereco_Entrega.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Endereco_Entrega.Controls.Add(Me.Gbx_Endereco_Entrega)
        Me.Tcl_Dados_Tcp_Endereco_Entrega.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Endereco_Entrega.Name = "Tcl_Dados_Tcp_Endereco_Entrega"
        Me.Tcl_Dados_Tcp_Endereco_Entrega.Padding = New System.Windows.Forms.Padding(3)
        Me.Tcl_Dados_Tcp_Endereco_Entrega.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Endereco_Entrega.TabIndex = 7
        Me.Tcl_Dados_Tcp_Endereco_Entrega.Text = "End.Entrega"
        '
        'Gbx_Endereco_Entrega
        '
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Lote_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Distrito_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Lote_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Distrito_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Cep_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Uf_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Chk_Endereco_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Endereco_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Quadra_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Btn_Limpar_Campos_Endereco_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Quadra_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Btn_Localiza_Endereco_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Id_Endereco_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Endereco_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Numero_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Numero_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Bairro_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Bairro_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Cidade_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Cidade_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Txt_Complemento_Entrega)
        Me.Gbx_Endereco_Entrega.Controls.Add(Me.Lbl_Complemento_Entrega)
        Me.Gbx_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Endereco_Entrega.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Endereco_Entrega.Name = "Gbx_Endereco_Entrega"
        Me.Gbx_Endereco_Entrega.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Endereco_Entrega.Size = New System.Drawing.Size(649, 252)
        Me.Gbx_Endereco_Entrega.TabIndex = 1
        Me.Gbx_Endereco_Entrega.TabStop = False
        Me.Gbx_Endereco_Entrega.Text = "Endereço de Entrega"
        '
        'Txt_Lote_Entrega
        '
        Me.Txt_Lote_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Lote_Entrega.Location = New System.Drawing.Point(570, 23)
        Me.Txt_Lote_Entrega.MaxLength = 10
        Me.Txt_Lote_Entrega.Name = "Txt_Lote_Entrega"
        Me.Txt_Lote_Entrega.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Lote_Entrega.TabIndex = 24
        '
        'Lbl_Distrito_Entrega
        '
        Me.Lbl_Distrito_Entrega.AutoSize = True
        Me.Lbl_Distrito_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Distrito_Entrega.Location = New System.Drawing.Point(2, 194)
        Me.Lbl_Distrito_Entrega.Name = "Lbl_Distrito_Entrega"
        Me.Lbl_Distrito_Entrega.Size = New System.Drawing.Size(48, 15)
        Me.Lbl_Distrito_Entrega.TabIndex = 12
        Me.Lbl_Distrito_Entrega.Text = "Distrito:"
        '
        'Lbl_Lote_Entrega
        '
        Me.Lbl_Lote_Entrega.AutoSize = True
        Me.Lbl_Lote_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Lote_Entrega.Location = New System.Drawing.Point(531, 26)
        Me.Lbl_Lote_Entrega.Name = "Lbl_Lote_Entrega"
        Me.Lbl_Lote_Entrega.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Lote_Entrega.TabIndex = 23
        Me.Lbl_Lote_Entrega.Text = "Lote:"
        '
        'Txt_Distrito_Entrega
        '
        Me.Txt_Distrito_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Distrito_Entrega.Location = New System.Drawing.Point(56, 190)
        Me.Txt_Distrito_Entrega.Name = "Txt_Distrito_Entrega"
        Me.Txt_Distrito_Entrega.ReadOnly = True
        Me.Txt_Distrito_Entrega.Size = New System.Drawing.Size(514, 23)
        Me.Txt_Distrito_Entrega.TabIndex = 13
        '
        'Txt_Cep_Entrega
        '
        Me.Txt_Cep_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cep_Entrega.HidePromptOnLeave = True
        Me.Txt_Cep_Entrega.Location = New System.Drawing.Point(576, 190)
        Me.Txt_Cep_Entrega.Mask = "00000-999"
        Me.Txt_Cep_Entrega.Name = "Txt_Cep_Entrega"
        Me.Txt_Cep_Entrega.ReadOnly = True
        Me.Txt_Cep_Entrega.Size = New System.Drawing.Size(65, 23)
        Me.Txt_Cep_Entrega.TabIndex = 15
        '
        'Txt_Uf_Entrega
        '
        Me.Txt_Uf_Entrega.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Uf_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Uf_Entrega.Location = New System.Drawing.Point(576, 162)
        Me.Txt_Uf_Entrega.MaxLength = 2
        Me.Txt_Uf_Entrega.Name = "Txt_Uf_Entrega"
        Me.Txt_Uf_Entrega.ReadOnly = True
        Me.Txt_Uf_Entrega.Size = New System.Drawing.Size(65, 23)
        Me.Txt_Uf_Entrega.TabIndex = 11
        '
        'Chk_Endereco_Entrega
        '
        Me.Chk_Endereco_Entrega.AutoSize = True
        Me.Chk_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Endereco_Entrega.Location = New System.Drawing.Point(146, -2)
        Me.Chk_Endereco_Entrega.Name = "Chk_Endereco_Entrega"
        Me.Chk_Endereco_Entrega.Size = New System.Drawing.Size(154, 19)
        Me.Chk_Endereco_Entrega.TabIndex = 0
        Me.Chk_Endereco_Entrega.Text = "Usar o mesmo endereço"
        Me.Chk_Endereco_Entrega.UseVisualStyleBackColor = True
        '
        'Txt_Endereco_Entrega
        '
        Me.Txt_Endereco_Entrega.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Endereco_Entrega.Location = New System.Drawing.Point(56, 81)
        Me.Txt_Endereco_Entrega.Multiline = True
        Me.Txt_Endereco_Entrega.Name = "Txt_Endereco_Entrega"
        Me.Txt_Endereco_Entrega.ReadOnly = True
        Me.Txt_Endereco_Entrega.Size = New System.Drawing.Size(582, 45)
        Me.Txt_Endereco_Entrega.TabIndex = 5
        '
        'Txt_Quadra_Entrega
        '
        Me.Txt_Quadra_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Quadra_Entrega.Location = New System.Drawing.Point(457, 23)
        Me.Txt_Quadra_Entrega.MaxLength = 10
        Me.Txt_Quadra_Entrega.Name = "Txt_Quadra_Entrega"
        Me.Txt_Quadra_Entrega.Size = New System.Drawing.Size(68, 23)
        Me.Txt_Quadra_Entrega.TabIndex = 22
        '
        'Btn_Limpar_Campos_Endereco_Entrega
        '
        Me.Btn_Limpar_Campos_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpar_Campos_Endereco_Entrega.Image = CType(resources.GetObject("Btn_Limpar_Campos_Endereco_Entrega.Image"), System.Drawing.Image)
        Me.Btn_Limpar_Campos_Endereco_Entrega.Location = New System.Drawing.Point(82, 21)
        Me.Btn_Limpar_Campos_Endereco_Entrega.Name = "Btn_Limpar_Campos_Endereco_Entrega"
        Me.Btn_Limpar_Campos_Endereco_Entrega.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Limpar_Campos_Endereco_Entrega.TabIndex = 4
        Me.Btn_Limpar_Campos_Endereco_Entrega.TabStop = False
        Me.Btn_Limpar_Campos_Endereco_Entrega.UseVisualStyleBackColor = True
        '
        'Lbl_Quadra_Entrega
        '
        Me.Lbl_Quadra_Entrega.AutoSize = True
        Me.Lbl_Quadra_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Quadra_Entrega.Location = New System.Drawing.Point(402, 26)
        Me.Lbl_Quadra_Entrega.Name = "Lbl_Quadra_Entrega"
        Me.Lbl_Quadra_Entrega.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Quadra_Entrega.TabIndex = 21
        Me.Lbl_Quadra_Entrega.Text = "Quadra:"
        '
        'Btn_Localiza_Endereco_Entrega
        '
        Me.Btn_Localiza_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Localiza_Endereco_Entrega.Image = CType(resources.GetObject("Btn_Localiza_Endereco_Entrega.Image"), System.Drawing.Image)
        Me.Btn_Localiza_Endereco_Entrega.Location = New System.Drawing.Point(59, 21)
        Me.Btn_Localiza_Endereco_Entrega.Name = "Btn_Localiza_Endereco_Entrega"
        Me.Btn_Localiza_Endereco_Entrega.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Localiza_Endereco_Entrega.TabIndex = 3
        Me.Btn_Localiza_Endereco_Entrega.TabStop = False
        Me.Btn_Localiza_Endereco_Entrega.UseVisualStyleBackColor = True
        '
        'Txt_Id_Endereco_Entrega
        '
        Me.Txt_Id_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Endereco_Entrega.Location = New System.Drawing.Point(5, 22)
        Me.Txt_Id_Endereco_Entrega.Name = "Txt_Id_Endereco_Entrega"
        Me.Txt_Id_Endereco_Entrega.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Id_Endereco_Entrega.TabIndex = 2
        Me.Txt_Id_Endereco_Entrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Lbl_Endereco_Entrega
        '
        Me.Lbl_Endereco_Entrega.AutoSize = True
        Me.Lbl_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Endereco_Entrega.Location = New System.Drawing.Point(2, 82)
        Me.Lbl_Endereco_Entrega.Name = "Lbl_Endereco_Entrega"
        Me.Lbl_Endereco_Entrega.Size = New System.Drawing.Size(33, 15)
        Me.Lbl_Endereco_Entrega.TabIndex = 1
        Me.Lbl_Endereco_Entrega.Text = "End.:"
        '
        'Txt_Numero_Entrega
        '
        Me.Txt_Numero_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Numero_Entrega.Location = New System.Drawing.Point(172, 23)
        Me.Txt_Numero_Entrega.MaxLength = 50
        Me.Txt_Numero_Entrega.Name = "Txt_Numero_Entrega"
        Me.Txt_Numero_Entrega.Size = New System.Drawing.Size(224, 23)
        Me.Txt_Numero_Entrega.TabIndex = 17
        '
        'Lbl_Numero_Entrega
        '
        Me.Lbl_Numero_Entrega.AutoSize = True
        Me.Lbl_Numero_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Numero_Entrega.Location = New System.Drawing.Point(112, 26)
        Me.Lbl_Numero_Entrega.Name = "Lbl_Numero_Entrega"
        Me.Lbl_Numero_Entrega.Size = New System.Drawing.Size(54, 15)
        Me.Lbl_Numero_Entrega.TabIndex = 16
        Me.Lbl_Numero_Entrega.Text = "Número:"
        '
        'Txt_Bairro_Entrega
        '
        Me.Txt_Bairro_Entrega.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Bairro_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Bairro_Entrega.Location = New System.Drawing.Point(56, 132)
        Me.Txt_Bairro_Entrega.Name = "Txt_Bairro_Entrega"
        Me.Txt_Bairro_Entrega.ReadOnly = True
        Me.Txt_Bairro_Entrega.Size = New System.Drawing.Size(582, 23)
        Me.Txt_Bairro_Entrega.TabIndex = 7
        '
        'Lbl_Bairro_Entrega
        '
        Me.Lbl_Bairro_Entrega.AutoSize = True
        Me.Lbl_Bairro_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Bairro_Entrega.Location = New System.Drawing.Point(2, 136)
        Me.Lbl_Bairro_Entrega.Name = "Lbl_Bairro_Entrega"
        Me.Lbl_Bairro_Entrega.Size = New System.Drawing.Size(41, 15)
        Me.Lbl_Bairro_Entrega.TabIndex = 6
        Me.Lbl_Bairro_Entrega.Text = "Bairro:"
        '
        'Txt_Cidade_Entrega
        '
        Me.Txt_Cidade_Entrega.BackColor = System.Drawing.SystemColors.Control
        Me.Txt_Cidade_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cidade_Entrega.Location = New System.Drawing.Point(56, 161)
        Me.Txt_Cidade_Entrega.Name = "Txt_Cidade_Entrega"
        Me.Txt_Cidade_Entrega.ReadOnly = True
        Me.Txt_Cidade_Entrega.Size = New System.Drawing.Size(514, 23)
        Me.Txt_Cidade_Entrega.TabIndex = 9
        '
        'Lbl_Cidade_Entrega
        '
        Me.Lbl_Cidade_Entrega.AutoSize = True
        Me.Lbl_Cidade_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cidade_Entrega.Location = New System.Drawing.Point(2, 165)
        Me.Lbl_Cidade_Entrega.Name = "Lbl_Cidade_Entrega"
        Me.Lbl_Cidade_Entrega.Size = New System.Drawing.Size(47, 15)
        Me.Lbl_Cidade_Entrega.TabIndex = 8
        Me.Lbl_Cidade_Entrega.Text = "Cidade:"
        '
        'Txt_Complemento_Entrega
        '
        Me.Txt_Complemento_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Complemento_Entrega.Location = New System.Drawing.Point(56, 52)
        Me.Txt_Complemento_Entrega.MaxLength = 255
        Me.Txt_Complemento_Entrega.Name = "Txt_Complemento_Entrega"
        Me.Txt_Complemento_Entrega.Size = New System.Drawing.Size(582, 23)
        Me.Txt_Complemento_Entrega.TabIndex = 19
        '
        'Lbl_Complemento_Entrega
        '
        Me.Lbl_Complemento_Entrega.AutoSize = True
        Me.Lbl_Complemento_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Complemento_Entrega.Location = New System.Drawing.Point(2, 55)
        Me.Lbl_Complemento_Entrega.Name = "Lbl_Complemento_Entrega"
        Me.Lbl_Complemento_Entrega.Size = New System.Drawing.Size(46, 15)
        Me.Lbl_Complemento_Entrega.TabIndex = 18
        Me.Lbl_Complemento_Entrega.Text = "Comp.:"
        '
        'Tcl_Dados_Tcp_Outros
        '
        Me.Tcl_Dados_Tcp_Outros.BackColor = System.Drawing.SystemColors.Control
        Me.Tcl_Dados_Tcp_Outros.Controls.Add(Me.grpSorteioAneel)
        Me.Tcl_Dados_Tcp_Outros.Controls.Add(Me.Gbx_Outros)
        Me.Tcl_Dados_Tcp_Outros.Location = New System.Drawing.Point(4, 24)
        Me.Tcl_Dados_Tcp_Outros.Name = "Tcl_Dados_Tcp_Outros"
        Me.Tcl_Dados_Tcp_Outros.Size = New System.Drawing.Size(661, 263)
        Me.Tcl_Dados_Tcp_Outros.TabIndex = 8
        Me.Tcl_Dados_Tcp_Outros.Text = "Outros"
        '
        'grpSorteioAneel
        '
        Me.grpSorteioAneel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSorteioAneel.Controls.Add(Me.Label1)
        Me.grpSorteioAneel.Controls.Add(Me.Cmb_TipoMedicao)
        Me.grpSorteioAneel.Controls.Add(Me.chkSorteioAneel)
        Me.grpSorteioAneel.Location = New System.Drawing.Point(6, 117)
        Me.grpSorteioAneel.Name = "grpSorteioAneel"
        Me.grpSorteioAneel.Size = New System.Drawing.Size(649, 53)
        Me.grpSorteioAneel.TabIndex = 2
        Me.grpSorteioAneel.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 15)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Tipo Medição Aparelho:"
        '
        'Cmb_TipoMedicao
        '
        Me.Cmb_TipoMedicao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_TipoMedicao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_TipoMedicao.FormattingEnabled = True
        Me.Cmb_TipoMedicao.Location = New System.Drawing.Point(151, 22)
        Me.Cmb_TipoMedicao.Name = "Cmb_TipoMedicao"
        Me.Cmb_TipoMedicao.Size = New System.Drawing.Size(480, 23)
        Me.Cmb_TipoMedicao.TabIndex = 1
        '
        'chkSorteioAneel
        '
        Me.chkSorteioAneel.AutoSize = True
        Me.chkSorteioAneel.Location = New System.Drawing.Point(16, 0)
        Me.chkSorteioAneel.Name = "chkSorteioAneel"
        Me.chkSorteioAneel.Size = New System.Drawing.Size(104, 19)
        Me.chkSorteioAneel.TabIndex = 0
        Me.chkSorteioAneel.Text = "Sorteio ANEEL:"
        Me.chkSorteioAneel.UseVisualStyleBackColor = True
        '
        'Gbx_Outros
        '
        Me.Gbx_Outros.Controls.Add(Me.chkIsentoCorrerio)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Conjuge_Fatura)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Tarifa_Branca)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Irrigante)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Micro_Geracao)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Bloqueo_Transferencia)
        Me.Gbx_Outros.Controls.Add(Me.Chk_QH)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Aliquota_Diferente)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Pagamento_Duvidoso)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Vencimento_Prox_Mes)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Isento_Iluminacao)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Vip_Tecnico)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Vip_Comercial)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Pagamento_Governo)
        Me.Gbx_Outros.Controls.Add(Me.Chk_Aparelho_Saude)
        Me.Gbx_Outros.Location = New System.Drawing.Point(6, 6)
        Me.Gbx_Outros.Name = "Gbx_Outros"
        Me.Gbx_Outros.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Outros.Size = New System.Drawing.Size(649, 105)
        Me.Gbx_Outros.TabIndex = 1
        Me.Gbx_Outros.TabStop = False
        '
        'chkIsentoCorrerio
        '
        Me.chkIsentoCorrerio.AutoSize = True
        Me.chkIsentoCorrerio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsentoCorrerio.Location = New System.Drawing.Point(363, 72)
        Me.chkIsentoCorrerio.Name = "chkIsentoCorrerio"
        Me.chkIsentoCorrerio.Size = New System.Drawing.Size(134, 19)
        Me.chkIsentoCorrerio.TabIndex = 17
        Me.chkIsentoCorrerio.Text = "Isenção Taxa Correio"
        Me.chkIsentoCorrerio.UseVisualStyleBackColor = True
        '
        'Chk_Conjuge_Fatura
        '
        Me.Chk_Conjuge_Fatura.AutoSize = True
        Me.Chk_Conjuge_Fatura.Location = New System.Drawing.Point(18, 72)
        Me.Chk_Conjuge_Fatura.Name = "Chk_Conjuge_Fatura"
        Me.Chk_Conjuge_Fatura.Size = New System.Drawing.Size(158, 19)
        Me.Chk_Conjuge_Fatura.TabIndex = 16
        Me.Chk_Conjuge_Fatura.Text = "Inserir Cônjuge na Fatura"
        Me.Chk_Conjuge_Fatura.UseVisualStyleBackColor = True
        '
        'Chk_Tarifa_Branca
        '
        Me.Chk_Tarifa_Branca.AutoSize = True
        Me.Chk_Tarifa_Branca.Enabled = False
        Me.Chk_Tarifa_Branca.Location = New System.Drawing.Point(500, 53)
        Me.Chk_Tarifa_Branca.Name = "Chk_Tarifa_Branca"
        Me.Chk_Tarifa_Branca.Size = New System.Drawing.Size(94, 19)
        Me.Chk_Tarifa_Branca.TabIndex = 12
        Me.Chk_Tarifa_Branca.Text = "Tarifa Branca"
        Me.Chk_Tarifa_Branca.UseVisualStyleBackColor = True
        '
        'Chk_Irrigante
        '
        Me.Chk_Irrigante.AutoSize = True
        Me.Chk_Irrigante.Enabled = False
        Me.Chk_Irrigante.Location = New System.Drawing.Point(500, 34)
        Me.Chk_Irrigante.Name = "Chk_Irrigante"
        Me.Chk_Irrigante.Size = New System.Drawing.Size(131, 19)
        Me.Chk_Irrigante.TabIndex = 11
        Me.Chk_Irrigante.Text = "Irrigante/Aquicultor"
        Me.Chk_Irrigante.UseVisualStyleBackColor = True
        '
        'Chk_Micro_Geracao
        '
        Me.Chk_Micro_Geracao.AutoSize = True
        Me.Chk_Micro_Geracao.Enabled = False
        Me.Chk_Micro_Geracao.Location = New System.Drawing.Point(500, 15)
        Me.Chk_Micro_Geracao.Name = "Chk_Micro_Geracao"
        Me.Chk_Micro_Geracao.Size = New System.Drawing.Size(103, 19)
        Me.Chk_Micro_Geracao.TabIndex = 10
        Me.Chk_Micro_Geracao.Text = "Micro Geração"
        Me.Chk_Micro_Geracao.UseVisualStyleBackColor = True
        '
        'Chk_Bloqueo_Transferencia
        '
        Me.Chk_Bloqueo_Transferencia.AutoSize = True
        Me.Chk_Bloqueo_Transferencia.Location = New System.Drawing.Point(363, 15)
        Me.Chk_Bloqueo_Transferencia.Name = "Chk_Bloqueo_Transferencia"
        Me.Chk_Bloqueo_Transferencia.Size = New System.Drawing.Size(111, 19)
        Me.Chk_Bloqueo_Transferencia.TabIndex = 6
        Me.Chk_Bloqueo_Transferencia.Text = "Bloquear Transf."
        Me.Chk_Bloqueo_Transferencia.UseVisualStyleBackColor = True
        '
        'Chk_QH
        '
        Me.Chk_QH.AutoSize = True
        Me.Chk_QH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_QH.Location = New System.Drawing.Point(198, 72)
        Me.Chk_QH.Name = "Chk_QH"
        Me.Chk_QH.Size = New System.Drawing.Size(44, 19)
        Me.Chk_QH.TabIndex = 9
        Me.Chk_QH.Text = "QH"
        Me.Chk_QH.UseVisualStyleBackColor = True
        '
        'Chk_Aliquota_Diferente
        '
        Me.Chk_Aliquota_Diferente.AutoSize = True
        Me.Chk_Aliquota_Diferente.Location = New System.Drawing.Point(18, 53)
        Me.Chk_Aliquota_Diferente.Name = "Chk_Aliquota_Diferente"
        Me.Chk_Aliquota_Diferente.Size = New System.Drawing.Size(122, 19)
        Me.Chk_Aliquota_Diferente.TabIndex = 2
        Me.Chk_Aliquota_Diferente.Text = "Aliquota Diferente"
        Me.Chk_Aliquota_Diferente.UseVisualStyleBackColor = True
        '
        'Chk_Pagamento_Duvidoso
        '
        Me.Chk_Pagamento_Duvidoso.AutoSize = True
        Me.Chk_Pagamento_Duvidoso.Location = New System.Drawing.Point(198, 34)
        Me.Chk_Pagamento_Duvidoso.Name = "Chk_Pagamento_Duvidoso"
        Me.Chk_Pagamento_Duvidoso.Size = New System.Drawing.Size(140, 19)
        Me.Chk_Pagamento_Duvidoso.TabIndex = 4
        Me.Chk_Pagamento_Duvidoso.Text = "Pagamento Duvidoso"
        Me.Chk_Pagamento_Duvidoso.UseVisualStyleBackColor = True
        '
        'Chk_Vencimento_Prox_Mes
        '
        Me.Chk_Vencimento_Prox_Mes.AutoSize = True
        Me.Chk_Vencimento_Prox_Mes.Location = New System.Drawing.Point(198, 53)
        Me.Chk_Vencimento_Prox_Mes.Name = "Chk_Vencimento_Prox_Mes"
        Me.Chk_Vencimento_Prox_Mes.Size = New System.Drawing.Size(143, 19)
        Me.Chk_Vencimento_Prox_Mes.TabIndex = 5
        Me.Chk_Vencimento_Prox_Mes.Text = "Vencimento Próx. Mês"
        Me.Chk_Vencimento_Prox_Mes.UseVisualStyleBackColor = True
        '
        'Chk_Isento_Iluminacao
        '
        Me.Chk_Isento_Iluminacao.AutoSize = True
        Me.Chk_Isento_Iluminacao.Location = New System.Drawing.Point(198, 15)
        Me.Chk_Isento_Iluminacao.Name = "Chk_Isento_Iluminacao"
        Me.Chk_Isento_Iluminacao.Size = New System.Drawing.Size(136, 19)
        Me.Chk_Isento_Iluminacao.TabIndex = 3
        Me.Chk_Isento_Iluminacao.TabStop = False
        Me.Chk_Isento_Iluminacao.Text = "Isento de Iluminação"
        Me.Chk_Isento_Iluminacao.UseVisualStyleBackColor = True
        '
        'Chk_Vip_Tecnico
        '
        Me.Chk_Vip_Tecnico.AutoSize = True
        Me.Chk_Vip_Tecnico.Location = New System.Drawing.Point(363, 34)
        Me.Chk_Vip_Tecnico.Name = "Chk_Vip_Tecnico"
        Me.Chk_Vip_Tecnico.Size = New System.Drawing.Size(87, 19)
        Me.Chk_Vip_Tecnico.TabIndex = 7
        Me.Chk_Vip_Tecnico.Text = "Vip Técnico"
        Me.Chk_Vip_Tecnico.UseVisualStyleBackColor = True
        '
        'Chk_Vip_Comercial
        '
        Me.Chk_Vip_Comercial.AutoSize = True
        Me.Chk_Vip_Comercial.Location = New System.Drawing.Point(363, 53)
        Me.Chk_Vip_Comercial.Name = "Chk_Vip_Comercial"
        Me.Chk_Vip_Comercial.Size = New System.Drawing.Size(100, 19)
        Me.Chk_Vip_Comercial.TabIndex = 8
        Me.Chk_Vip_Comercial.Text = "Vip Comercial"
        Me.Chk_Vip_Comercial.UseVisualStyleBackColor = True
        '
        'Chk_Pagamento_Governo
        '
        Me.Chk_Pagamento_Governo.AutoSize = True
        Me.Chk_Pagamento_Governo.Location = New System.Drawing.Point(18, 34)
        Me.Chk_Pagamento_Governo.Name = "Chk_Pagamento_Governo"
        Me.Chk_Pagamento_Governo.Size = New System.Drawing.Size(135, 19)
        Me.Chk_Pagamento_Governo.TabIndex = 1
        Me.Chk_Pagamento_Governo.Text = "Pagamento Governo"
        Me.Chk_Pagamento_Governo.UseVisualStyleBackColor = True
        '
        'Chk_Aparelho_Saude
        '
        Me.Chk_Aparelho_Saude.AutoSize = True
        Me.Chk_Aparelho_Saude.Location = New System.Drawing.Point(18, 15)
        Me.Chk_Aparelho_Saude.Name = "Chk_Aparelho_Saude"
        Me.Chk_Aparelho_Saude.Size = New System.Drawing.Size(125, 19)
        Me.Chk_Aparelho_Saude.TabIndex = 0
        Me.Chk_Aparelho_Saude.Text = "Aparelho de Saúde"
        Me.Chk_Aparelho_Saude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_Aparelho_Saude.UseVisualStyleBackColor = True
        '
        'Txt_Principal_Id_Agrupa
        '
        Me.Txt_Principal_Id_Agrupa.Enabled = False
        Me.Txt_Principal_Id_Agrupa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Principal_Id_Agrupa.Location = New System.Drawing.Point(379, 12)
        Me.Txt_Principal_Id_Agrupa.Name = "Txt_Principal_Id_Agrupa"
        Me.Txt_Principal_Id_Agrupa.Size = New System.Drawing.Size(58, 23)
        Me.Txt_Principal_Id_Agrupa.TabIndex = 21
        Me.Txt_Principal_Id_Agrupa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Txt_Principal_Id_Agrupa.Visible = False
        '
        'Txt_Principal_Id_Endereco
        '
        Me.Txt_Principal_Id_Endereco.Enabled = False
        Me.Txt_Principal_Id_Endereco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Principal_Id_Endereco.Location = New System.Drawing.Point(509, 12)
        Me.Txt_Principal_Id_Endereco.Name = "Txt_Principal_Id_Endereco"
        Me.Txt_Principal_Id_Endereco.Size = New System.Drawing.Size(60, 23)
        Me.Txt_Principal_Id_Endereco.TabIndex = 19
        Me.Txt_Principal_Id_Endereco.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Principal_Id_Endereco.Visible = False
        '
        'Txt_Principal_Id_Endereco_Entrega
        '
        Me.Txt_Principal_Id_Endereco_Entrega.Enabled = False
        Me.Txt_Principal_Id_Endereco_Entrega.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Principal_Id_Endereco_Entrega.Location = New System.Drawing.Point(443, 12)
        Me.Txt_Principal_Id_Endereco_Entrega.Name = "Txt_Principal_Id_Endereco_Entrega"
        Me.Txt_Principal_Id_Endereco_Entrega.Size = New System.Drawing.Size(60, 23)
        Me.Txt_Principal_Id_Endereco_Entrega.TabIndex = 20
        Me.Txt_Principal_Id_Endereco_Entrega.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Principal_Id_Endereco_Entrega.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(254, 48)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Conta:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(31, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Agência:"
        '
        'Txt_Unid_Id_Fatwin
        '
        Me.Txt_Unid_Id_Fatwin.Enabled = False
        Me.Txt_Unid_Id_Fatwin.Location = New System.Drawing.Point(575, 12)
        Me.Txt_Unid_Id_Fatwin.Name = "Txt_Unid_Id_Fatwin"
        Me.Txt_Unid_Id_Fatwin.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Unid_Id_Fatwin.TabIndex = 3
        Me.Txt_Unid_Id_Fatwin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Unid_Id_Fatwin.Visible = False
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Barra_Opcoes_Tsb_Excluir, Me.Tsp_Barra_Opcoes_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Pesquisar, Me.Tsp_Barra_Opcoes_Tss_Separator2, Me.Tsp_Barra_Opcoes_Tsb_Imprimir, Me.Tsp_Barra_Opcoes_Tsb_Cancelar})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(693, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 2
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = My.Resources.Resources.accept
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Novo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Image = CType(resources.GetObject("Tsp_Barra_Opcoes_Tsb_Novo.Image"), System.Drawing.Image)
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Name = "Tsp_Barra_Opcoes_Tsb_Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Text = "Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tsp_Barra_Opcoes_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Visible = False
        '
        'Tsp_Barra_Opcoes_Tsb_Excluir
        '
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Image = CType(resources.GetObject("Tsp_Barra_Opcoes_Tsb_Excluir.Image"), System.Drawing.Image)
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Name = "Tsp_Barra_Opcoes_Tsb_Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Size = New System.Drawing.Size(45, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Text = "Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Visible = False
        '
        'Tsp_Barra_Opcoes_Tss_Separator1
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Pesquisar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Image = CType(resources.GetObject("Tsp_Barra_Opcoes_Tsb_Pesquisar.Image"), System.Drawing.Image)
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Name = "Tsp_Barra_Opcoes_Tsb_Pesquisar"
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Text = "Pesquisar"
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Visible = False
        '
        'Tsp_Barra_Opcoes_Tss_Separator2
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Name = "Tsp_Barra_Opcoes_Tss_Separator2"
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Visible = False
        '
        'Tsp_Barra_Opcoes_Tsb_Imprimir
        '
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Image = CType(resources.GetObject("Tsp_Barra_Opcoes_Tsb_Imprimir.Image"), System.Drawing.Image)
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Name = "Tsp_Barra_Opcoes_Tsb_Imprimir"
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.Text = "&Imprimir"
        Me.Tsp_Barra_Opcoes_Tsb_Imprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Cancelar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.Image = My.Resources.Resources.remove
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.Name = "Tsp_Barra_Opcoes_Tsb_Cancelar"
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.Size = New System.Drawing.Size(57, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.Text = "Cancelar"
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tsp_Barra_Opcoes_Tsb_Cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmb_Classe_Tarifaria
        '
        Me.cmb_Classe_Tarifaria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Classe_Tarifaria.Enabled = False
        Me.cmb_Classe_Tarifaria.FormattingEnabled = True
        Me.cmb_Classe_Tarifaria.Location = New System.Drawing.Point(96, 109)
        Me.cmb_Classe_Tarifaria.Name = "cmb_Classe_Tarifaria"
        Me.cmb_Classe_Tarifaria.Size = New System.Drawing.Size(563, 23)
        Me.cmb_Classe_Tarifaria.TabIndex = 25
        '
        'frmCadastroUC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 561)
        Me.Controls.Add(Me.Txt_Principal_Id_Agrupa)
        Me.Controls.Add(Me.Txt_Principal_Id_Endereco_Entrega)
        Me.Controls.Add(Me.Txt_Principal_Id_Endereco)
        Me.Controls.Add(Me.Txt_Unid_Id_Fatwin)
        Me.Controls.Add(Me.Tcl_Dados)
        Me.Controls.Add(Me.Gbx_Dados_Uc)
        Me.Controls.Add(Me.Txt_Principal_Id)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCadastroUC"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Unidade Consumidora"
        Me.Gbx_Dados_Uc.ResumeLayout(False)
        Me.Gbx_Dados_Uc.PerformLayout()
        Me.Tcl_Dados.ResumeLayout(False)
        Me.Tcl_Dados_Tcp_Dados.ResumeLayout(False)
        Me.Gbx_Indentificacao_Uc.ResumeLayout(False)
        Me.Gbx_Indentificacao_Uc.PerformLayout()
        Me.Gbx_Dados_Bancarios.ResumeLayout(False)
        Me.Gbx_Dados_Bancarios.PerformLayout()
        Me.Tcl_Dados_Tcp_Endereco.ResumeLayout(False)
        Me.Gbx_Endereco.ResumeLayout(False)
        Me.Gbx_Endereco.PerformLayout()
        Me.Tcl_Dados_Tcp_Informacoes.ResumeLayout(False)
        Me.Gbx_Demanda_Contratada.ResumeLayout(False)
        Me.Gbx_Demanda_Contratada.PerformLayout()
        Me.Gbx_Informacoes.ResumeLayout(False)
        Me.Gbx_Informacoes.PerformLayout()
        Me.Tcl_Dados_Tcp_Medidor.ResumeLayout(False)
        Me.Gbx_Medidor.ResumeLayout(False)
        Me.Gbx_Medidor.PerformLayout()
        Me.Tcl_Dados_Tcp_Historico.ResumeLayout(False)
        Me.Gbx_Historico.ResumeLayout(False)
        Me.Gbx_Historico.PerformLayout()
        Me.Tcl_Dados_Tcp_Agrupamento.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Gbx_Grupo_Agrupamento.ResumeLayout(False)
        Me.Gbx_Agrupamento.ResumeLayout(False)
        Me.Gbx_Agrupamento.PerformLayout()
        Me.Tcl_Dados_Tcp_Endereco_Entrega.ResumeLayout(False)
        Me.Gbx_Endereco_Entrega.ResumeLayout(False)
        Me.Gbx_Endereco_Entrega.PerformLayout()
        Me.Tcl_Dados_Tcp_Outros.ResumeLayout(False)
        Me.grpSorteioAneel.ResumeLayout(False)
        Me.grpSorteioAneel.PerformLayout()
        Me.Gbx_Outros.ResumeLayout(False)
        Me.Gbx_Outros.PerformLayout()
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
