Partial Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Gbx_Dados_SubGrupo = New System.Windows.Forms.GroupBox()
        Me.Lbl_Setor = New System.Windows.Forms.Label()
        Me.Cmb_Setor = New System.Windows.Forms.ComboBox()
        Me.lblAbre_Os_Vinculada = New System.Windows.Forms.Label()
        Me.Cmb_Abre_Os_Vinculada = New System.Windows.Forms.ComboBox()
        Me.lblArtigos = New System.Windows.Forms.Label()
        Me.txtArtigos = New System.Windows.Forms.TextBox()
        Me.lblCaminho_Html = New System.Windows.Forms.Label()
        Me.txtCaminho_Html = New System.Windows.Forms.TextBox()
        Me.txtId = New System.Windows.Forms.TextBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.lblDescricao = New System.Windows.Forms.Label()
        Me.txtHistorico = New System.Windows.Forms.TextBox()
        Me.lblHistorico = New System.Windows.Forms.Label()
        Me.chkDesativado = New System.Windows.Forms.CheckBox()
        Me.chkCortado = New System.Windows.Forms.CheckBox()
        Me.chkDesligado = New System.Windows.Forms.CheckBox()
        Me.chkConsumidor = New System.Windows.Forms.CheckBox()
        Me.chkReclamante = New System.Windows.Forms.CheckBox()
        Me.chkLigado = New System.Windows.Forms.CheckBox()
        Me.txtPrazo_BT_Rural = New System.Windows.Forms.TextBox()
        Me.txtPrazo_BT_Urbano = New System.Windows.Forms.TextBox()
        Me.lblPrazo_BT_Urbano = New System.Windows.Forms.Label()
        Me.ttpAjuda = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnLocaliza_Id_Taxa_Monofasico = New System.Windows.Forms.Button()
        Me.btnLocaliza_Id_Taxa_Bifasico = New System.Windows.Forms.Button()
        Me.btnLocaliza_Id_Taxa_Trifasico = New System.Windows.Forms.Button()
        Me.btnLocaliza_Id_Taxa_Grupo_A = New System.Windows.Forms.Button()
        Me.chkImprimir_Autorizacao = New System.Windows.Forms.CheckBox()
        Me.chkImprimir_Croqui = New System.Windows.Forms.CheckBox()
        Me.chkImprimir_Reclamacao = New System.Windows.Forms.CheckBox()
        Me.chkImprimir_Servico = New System.Windows.Forms.CheckBox()
        Me.chkAnexoIII = New System.Windows.Forms.CheckBox()
        Me.chkAnexoI = New System.Windows.Forms.CheckBox()
        Me.chkCalc_Der_Fer = New System.Windows.Forms.CheckBox()
        Me.chkOuvidoria = New System.Windows.Forms.CheckBox()
        Me.chkVerifica_Divida = New System.Windows.Forms.CheckBox()
        Me.rbtAneel = New System.Windows.Forms.RadioButton()
        Me.rbtEmpresa = New System.Windows.Forms.RadioButton()
        Me.chkAbre_Vistoria = New System.Windows.Forms.CheckBox()
        Me.rbtCorridos = New System.Windows.Forms.RadioButton()
        Me.rbtUteis = New System.Windows.Forms.RadioButton()
        Me.rbtHoras = New System.Windows.Forms.RadioButton()
        Me.rbtDias = New System.Windows.Forms.RadioButton()
        Me.txtPrazo_MT_Rural = New System.Windows.Forms.TextBox()
        Me.txtPrazo_MT_Urbano = New System.Windows.Forms.TextBox()
        Me.txtValor_Grupo_A = New System.Windows.Forms.TextBox()
        Me.txtValor_Trifasico = New System.Windows.Forms.TextBox()
        Me.txtValor_Bifasico = New System.Windows.Forms.TextBox()
        Me.txtValor_Monofasico = New System.Windows.Forms.TextBox()
        Me.txtId_Taxa_Monofasico = New System.Windows.Forms.TextBox()
        Me.txtDescricao_Taxa_Monofasico = New System.Windows.Forms.TextBox()
        Me.txtDescricao_Taxa_Bifasico = New System.Windows.Forms.TextBox()
        Me.txtId_Taxa_Bifasico = New System.Windows.Forms.TextBox()
        Me.txtDescricao_Taxa_Trifasico = New System.Windows.Forms.TextBox()
        Me.txtId_Taxa_Trifasico = New System.Windows.Forms.TextBox()
        Me.txtDescricao_Taxa_Grupo_A = New System.Windows.Forms.TextBox()
        Me.txtId_Taxa_Grupo_A = New System.Windows.Forms.TextBox()
        Me.rbtSistema = New System.Windows.Forms.RadioButton()
        Me.Chk_Prazo_Iso = New System.Windows.Forms.CheckBox()
        Me.Chk_Prioridade_Iso = New System.Windows.Forms.CheckBox()
        Me.chkMovimentacao = New System.Windows.Forms.CheckBox()
        Me.lblPrazo_MT_Rural = New System.Windows.Forms.Label()
        Me.lblPrazo_BT_Rural = New System.Windows.Forms.Label()
        Me.lblPrazo_MT_Urbano = New System.Windows.Forms.Label()
        Me.lblValor_Monofasico = New System.Windows.Forms.Label()
        Me.lblValor_Bifasico = New System.Windows.Forms.Label()
        Me.lblValor_Grupo_A = New System.Windows.Forms.Label()
        Me.lblValor_Trifasico = New System.Windows.Forms.Label()
        Me.tvwTiposAnexoI = New System.Windows.Forms.TreeView()
        Me.Gbx_Valores = New System.Windows.Forms.GroupBox()
        Me.Gbx_Prazos = New System.Windows.Forms.GroupBox()
        Me.Pnl_DiasHoras_UteisCorridos = New System.Windows.Forms.Panel()
        Me.Pnl_Prazo_DiasHoras = New System.Windows.Forms.Panel()
        Me.Gbx_Parametros = New System.Windows.Forms.GroupBox()
        Me.chkImprimirAvisAutomatico = New System.Windows.Forms.CheckBox()
        Me.chkImprimirOSAutomatica = New System.Windows.Forms.CheckBox()
        Me.chkImprimeAPR = New System.Windows.Forms.CheckBox()
        Me.chkImpTOI = New System.Windows.Forms.CheckBox()
        Me.gbxClassificacaoComercial = New System.Windows.Forms.GroupBox()
        Me.Gbx_Tipo = New System.Windows.Forms.GroupBox()
        Me.tsmPrincipal = New System.Windows.Forms.ToolStrip()
        Me.tsbNovo = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalvar = New System.Windows.Forms.ToolStripButton()
        Me.tssAuxiliar1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExcluir = New System.Windows.Forms.ToolStripButton()
        Me.tssAuxiliar2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFechar = New System.Windows.Forms.ToolStripButton()
        Me.Gbx_Dados_SubGrupo.SuspendLayout()
        Me.Gbx_Valores.SuspendLayout()
        Me.Gbx_Prazos.SuspendLayout()
        Me.Pnl_DiasHoras_UteisCorridos.SuspendLayout()
        Me.Pnl_Prazo_DiasHoras.SuspendLayout()
        Me.Gbx_Parametros.SuspendLayout()
        Me.gbxClassificacaoComercial.SuspendLayout()
        Me.Gbx_Tipo.SuspendLayout()
        Me.tsmPrincipal.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gbx_Dados_SubGrupo
        '
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.Lbl_Setor)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.Cmb_Setor)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.lblAbre_Os_Vinculada)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.Cmb_Abre_Os_Vinculada)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.lblArtigos)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.txtArtigos)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.lblCaminho_Html)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.txtCaminho_Html)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.txtId)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.txtDescricao)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.lblDescricao)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.txtHistorico)
        Me.Gbx_Dados_SubGrupo.Controls.Add(Me.lblHistorico)
        Me.Gbx_Dados_SubGrupo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados_SubGrupo.Location = New System.Drawing.Point(325, 57)
        Me.Gbx_Dados_SubGrupo.Name = "Gbx_Dados_SubGrupo"
        Me.Gbx_Dados_SubGrupo.Padding = New System.Windows.Forms.Padding(15, 3, 15, 7)
        Me.Gbx_Dados_SubGrupo.Size = New System.Drawing.Size(651, 193)
        Me.Gbx_Dados_SubGrupo.TabIndex = 2
        Me.Gbx_Dados_SubGrupo.TabStop = False
        Me.Gbx_Dados_SubGrupo.Text = "Sub Grupo"
        '
        'Lbl_Setor
        '
        Me.Lbl_Setor.AutoSize = True
        Me.Lbl_Setor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Setor.Location = New System.Drawing.Point(6, 168)
        Me.Lbl_Setor.Name = "Lbl_Setor"
        Me.Lbl_Setor.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_Setor.TabIndex = 11
        Me.Lbl_Setor.Text = "Setor:"
        '
        'Cmb_Setor
        '
        Me.Cmb_Setor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Setor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Setor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Cmb_Setor.FormattingEnabled = True
        Me.Cmb_Setor.Location = New System.Drawing.Point(72, 164)
        Me.Cmb_Setor.Name = "Cmb_Setor"
        Me.Cmb_Setor.Size = New System.Drawing.Size(568, 23)
        Me.Cmb_Setor.TabIndex = 12
        Me.ttpAjuda.SetToolTip(Me.Cmb_Setor, "Código da classificação que deverá ser aberta após a classificação do cadastro")
        '
        'lblAbre_Os_Vinculada
        '
        Me.lblAbre_Os_Vinculada.AutoSize = True
        Me.lblAbre_Os_Vinculada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbre_Os_Vinculada.Location = New System.Drawing.Point(6, 138)
        Me.lblAbre_Os_Vinculada.Name = "lblAbre_Os_Vinculada"
        Me.lblAbre_Os_Vinculada.Size = New System.Drawing.Size(52, 15)
        Me.lblAbre_Os_Vinculada.TabIndex = 9
        Me.lblAbre_Os_Vinculada.Text = "OS.Dep.:"
        '
        'Cmb_Abre_Os_Vinculada
        '
        Me.Cmb_Abre_Os_Vinculada.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cmb_Abre_Os_Vinculada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Abre_Os_Vinculada.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Cmb_Abre_Os_Vinculada.FormattingEnabled = True
        Me.Cmb_Abre_Os_Vinculada.Location = New System.Drawing.Point(72, 134)
        Me.Cmb_Abre_Os_Vinculada.Name = "Cmb_Abre_Os_Vinculada"
        Me.Cmb_Abre_Os_Vinculada.Size = New System.Drawing.Size(568, 23)
        Me.Cmb_Abre_Os_Vinculada.TabIndex = 10
        Me.ttpAjuda.SetToolTip(Me.Cmb_Abre_Os_Vinculada, "Código da classificação que deverá ser aberta após a classificação do cadastro")
        '
        'lblArtigos
        '
        Me.lblArtigos.AutoSize = True
        Me.lblArtigos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtigos.Location = New System.Drawing.Point(6, 110)
        Me.lblArtigos.Name = "lblArtigos"
        Me.lblArtigos.Size = New System.Drawing.Size(48, 15)
        Me.lblArtigos.TabIndex = 7
        Me.lblArtigos.Text = "Artigos:"
        '
        'txtArtigos
        '
        Me.txtArtigos.BackColor = System.Drawing.SystemColors.Window
        Me.txtArtigos.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtArtigos.Location = New System.Drawing.Point(72, 106)
        Me.txtArtigos.MaxLength = 255
        Me.txtArtigos.Name = "txtArtigos"
        Me.txtArtigos.Size = New System.Drawing.Size(568, 23)
        Me.txtArtigos.TabIndex = 8
        Me.ttpAjuda.SetToolTip(Me.txtArtigos, "Artigos da Resolução que define as regras para esta classificação")
        '
        'lblCaminho_Html
        '
        Me.lblCaminho_Html.AutoSize = True
        Me.lblCaminho_Html.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaminho_Html.Location = New System.Drawing.Point(6, 82)
        Me.lblCaminho_Html.Name = "lblCaminho_Html"
        Me.lblCaminho_Html.Size = New System.Drawing.Size(42, 15)
        Me.lblCaminho_Html.TabIndex = 5
        Me.lblCaminho_Html.Text = "HTML:"
        '
        'txtCaminho_Html
        '
        Me.txtCaminho_Html.BackColor = System.Drawing.SystemColors.Window
        Me.txtCaminho_Html.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCaminho_Html.Location = New System.Drawing.Point(72, 78)
        Me.txtCaminho_Html.MaxLength = 255
        Me.txtCaminho_Html.Name = "txtCaminho_Html"
        Me.txtCaminho_Html.Size = New System.Drawing.Size(568, 23)
        Me.txtCaminho_Html.TabIndex = 6
        Me.ttpAjuda.SetToolTip(Me.txtCaminho_Html, "Caminho do arquivo HTML de informações")
        '
        'txtId
        '
        Me.txtId.Location = New System.Drawing.Point(72, 22)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(71, 23)
        Me.txtId.TabIndex = 1
        Me.ttpAjuda.SetToolTip(Me.txtId, "Código da classificação comercial")
        '
        'txtDescricao
        '
        Me.txtDescricao.BackColor = System.Drawing.SystemColors.Window
        Me.txtDescricao.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescricao.Location = New System.Drawing.Point(144, 22)
        Me.txtDescricao.MaxLength = 255
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(496, 23)
        Me.txtDescricao.TabIndex = 2
        Me.ttpAjuda.SetToolTip(Me.txtDescricao, "Descrição da classificação comercial")
        '
        'lblDescricao
        '
        Me.lblDescricao.AutoSize = True
        Me.lblDescricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.Location = New System.Drawing.Point(6, 26)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(61, 15)
        Me.lblDescricao.TabIndex = 0
        Me.lblDescricao.Text = "Descrição:"
        '
        'txtHistorico
        '
        Me.txtHistorico.BackColor = System.Drawing.SystemColors.Window
        Me.txtHistorico.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHistorico.Location = New System.Drawing.Point(72, 50)
        Me.txtHistorico.MaxLength = 255
        Me.txtHistorico.Name = "txtHistorico"
        Me.txtHistorico.Size = New System.Drawing.Size(568, 23)
        Me.txtHistorico.TabIndex = 4
        Me.ttpAjuda.SetToolTip(Me.txtHistorico, "Um histórico padrão para ser utilizado nos atendimentos")
        '
        'lblHistorico
        '
        Me.lblHistorico.AutoSize = True
        Me.lblHistorico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistorico.Location = New System.Drawing.Point(6, 54)
        Me.lblHistorico.Name = "lblHistorico"
        Me.lblHistorico.Size = New System.Drawing.Size(58, 15)
        Me.lblHistorico.TabIndex = 3
        Me.lblHistorico.Text = "Histórico:"
        '
        'chkDesativado
        '
        Me.chkDesativado.AutoSize = True
        Me.chkDesativado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesativado.Location = New System.Drawing.Point(263, 76)
        Me.chkDesativado.Name = "chkDesativado"
        Me.chkDesativado.Size = New System.Drawing.Size(84, 19)
        Me.chkDesativado.TabIndex = 14
        Me.chkDesativado.Text = "Desativado"
        Me.ttpAjuda.SetToolTip(Me.chkDesativado, "Ao marcar este campo será permitido que execute essa classificação para atendimen" & _
                "to de unidades consumidoras desativadas")
        Me.chkDesativado.UseVisualStyleBackColor = True
        '
        'chkCortado
        '
        Me.chkCortado.AutoSize = True
        Me.chkCortado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCortado.Location = New System.Drawing.Point(263, 38)
        Me.chkCortado.Name = "chkCortado"
        Me.chkCortado.Size = New System.Drawing.Size(69, 19)
        Me.chkCortado.TabIndex = 12
        Me.chkCortado.Text = "Cortado"
        Me.ttpAjuda.SetToolTip(Me.chkCortado, "Ao marcar este campo será permitido que execute essa classificação para atendimen" & _
                "to de unidades consumidoras suspendidas")
        Me.chkCortado.UseVisualStyleBackColor = True
        '
        'chkDesligado
        '
        Me.chkDesligado.AutoSize = True
        Me.chkDesligado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesligado.Location = New System.Drawing.Point(263, 57)
        Me.chkDesligado.Name = "chkDesligado"
        Me.chkDesligado.Size = New System.Drawing.Size(78, 19)
        Me.chkDesligado.TabIndex = 13
        Me.chkDesligado.Text = "Desligado"
        Me.ttpAjuda.SetToolTip(Me.chkDesligado, "Ao marcar este campo será permitido que execute essa classificação para atendimen" & _
                "to de unidades consumidoras desligadas")
        Me.chkDesligado.UseVisualStyleBackColor = True
        '
        'chkConsumidor
        '
        Me.chkConsumidor.AutoSize = True
        Me.chkConsumidor.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConsumidor.Location = New System.Drawing.Point(161, 38)
        Me.chkConsumidor.Name = "chkConsumidor"
        Me.chkConsumidor.Size = New System.Drawing.Size(92, 19)
        Me.chkConsumidor.TabIndex = 8
        Me.chkConsumidor.Text = "Consumidor"
        Me.ttpAjuda.SetToolTip(Me.chkConsumidor, "Ao marcar este campo será permitido que execute essa classificação para atendimen" & _
                "to direto ao consumidor")
        Me.chkConsumidor.UseVisualStyleBackColor = True
        '
        'chkReclamante
        '
        Me.chkReclamante.AutoSize = True
        Me.chkReclamante.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReclamante.Location = New System.Drawing.Point(161, 19)
        Me.chkReclamante.Name = "chkReclamante"
        Me.chkReclamante.Size = New System.Drawing.Size(88, 19)
        Me.chkReclamante.TabIndex = 7
        Me.chkReclamante.Text = "Reclamante"
        Me.ttpAjuda.SetToolTip(Me.chkReclamante, "Ao marcar este campo será permitido que execute essa classificação para atendimen" & _
                "to direto ao reclamante")
        Me.chkReclamante.UseVisualStyleBackColor = True
        '
        'chkLigado
        '
        Me.chkLigado.AutoSize = True
        Me.chkLigado.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLigado.Location = New System.Drawing.Point(263, 19)
        Me.chkLigado.Name = "chkLigado"
        Me.chkLigado.Size = New System.Drawing.Size(62, 19)
        Me.chkLigado.TabIndex = 11
        Me.chkLigado.Text = "Ligado"
        Me.ttpAjuda.SetToolTip(Me.chkLigado, "Ao marcar este campo será permitido que execute essa classificação para atendimen" & _
                "to de unidades consumidoras ligadas")
        Me.chkLigado.UseVisualStyleBackColor = True
        '
        'txtPrazo_BT_Rural
        '
        Me.txtPrazo_BT_Rural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrazo_BT_Rural.Location = New System.Drawing.Point(191, 26)
        Me.txtPrazo_BT_Rural.Name = "txtPrazo_BT_Rural"
        Me.txtPrazo_BT_Rural.Size = New System.Drawing.Size(50, 23)
        Me.txtPrazo_BT_Rural.TabIndex = 3
        Me.txtPrazo_BT_Rural.Text = "0,00"
        Me.txtPrazo_BT_Rural.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtPrazo_BT_Rural, "Neste campo você define o prazo para consumidores de baixa tensão em área rurais")
        '
        'txtPrazo_BT_Urbano
        '
        Me.txtPrazo_BT_Urbano.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrazo_BT_Urbano.Location = New System.Drawing.Point(84, 26)
        Me.txtPrazo_BT_Urbano.Name = "txtPrazo_BT_Urbano"
        Me.txtPrazo_BT_Urbano.Size = New System.Drawing.Size(50, 23)
        Me.txtPrazo_BT_Urbano.TabIndex = 1
        Me.txtPrazo_BT_Urbano.Text = "0,00"
        Me.txtPrazo_BT_Urbano.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtPrazo_BT_Urbano, "Neste campo você define o prazo para consumidores de baixa tensão em área urbana")
        '
        'lblPrazo_BT_Urbano
        '
        Me.lblPrazo_BT_Urbano.AutoSize = True
        Me.lblPrazo_BT_Urbano.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazo_BT_Urbano.Location = New System.Drawing.Point(20, 30)
        Me.lblPrazo_BT_Urbano.Name = "lblPrazo_BT_Urbano"
        Me.lblPrazo_BT_Urbano.Size = New System.Drawing.Size(64, 15)
        Me.lblPrazo_BT_Urbano.TabIndex = 0
        Me.lblPrazo_BT_Urbano.Text = "BT Urbano:"
        '
        'ttpAjuda
        '
        Me.ttpAjuda.AutoPopDelay = 5000
        Me.ttpAjuda.InitialDelay = 250
        Me.ttpAjuda.ReshowDelay = 50
        '
        'btnLocaliza_Id_Taxa_Monofasico
        '
        Me.btnLocaliza_Id_Taxa_Monofasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocaliza_Id_Taxa_Monofasico.Image = My.Resources.Resources.search1
        Me.btnLocaliza_Id_Taxa_Monofasico.Location = New System.Drawing.Point(154, 15)
        Me.btnLocaliza_Id_Taxa_Monofasico.Name = "btnLocaliza_Id_Taxa_Monofasico"
        Me.btnLocaliza_Id_Taxa_Monofasico.Size = New System.Drawing.Size(24, 25)
        Me.btnLocaliza_Id_Taxa_Monofasico.TabIndex = 2
        Me.ttpAjuda.SetToolTip(Me.btnLocaliza_Id_Taxa_Monofasico, "Localizar Consumidor")
        Me.btnLocaliza_Id_Taxa_Monofasico.UseVisualStyleBackColor = True
        '
        'btnLocaliza_Id_Taxa_Bifasico
        '
        Me.btnLocaliza_Id_Taxa_Bifasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocaliza_Id_Taxa_Bifasico.Image = My.Resources.Resources.search1
        Me.btnLocaliza_Id_Taxa_Bifasico.Location = New System.Drawing.Point(154, 43)
        Me.btnLocaliza_Id_Taxa_Bifasico.Name = "btnLocaliza_Id_Taxa_Bifasico"
        Me.btnLocaliza_Id_Taxa_Bifasico.Size = New System.Drawing.Size(24, 25)
        Me.btnLocaliza_Id_Taxa_Bifasico.TabIndex = 7
        Me.ttpAjuda.SetToolTip(Me.btnLocaliza_Id_Taxa_Bifasico, "Localizar Consumidor")
        Me.btnLocaliza_Id_Taxa_Bifasico.UseVisualStyleBackColor = True
        '
        'btnLocaliza_Id_Taxa_Trifasico
        '
        Me.btnLocaliza_Id_Taxa_Trifasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocaliza_Id_Taxa_Trifasico.Image = My.Resources.Resources.search1
        Me.btnLocaliza_Id_Taxa_Trifasico.Location = New System.Drawing.Point(154, 71)
        Me.btnLocaliza_Id_Taxa_Trifasico.Name = "btnLocaliza_Id_Taxa_Trifasico"
        Me.btnLocaliza_Id_Taxa_Trifasico.Size = New System.Drawing.Size(24, 25)
        Me.btnLocaliza_Id_Taxa_Trifasico.TabIndex = 12
        Me.ttpAjuda.SetToolTip(Me.btnLocaliza_Id_Taxa_Trifasico, "Localizar Consumidor")
        Me.btnLocaliza_Id_Taxa_Trifasico.UseVisualStyleBackColor = True
        '
        'btnLocaliza_Id_Taxa_Grupo_A
        '
        Me.btnLocaliza_Id_Taxa_Grupo_A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocaliza_Id_Taxa_Grupo_A.Image = My.Resources.Resources.search1
        Me.btnLocaliza_Id_Taxa_Grupo_A.Location = New System.Drawing.Point(154, 99)
        Me.btnLocaliza_Id_Taxa_Grupo_A.Name = "btnLocaliza_Id_Taxa_Grupo_A"
        Me.btnLocaliza_Id_Taxa_Grupo_A.Size = New System.Drawing.Size(24, 25)
        Me.btnLocaliza_Id_Taxa_Grupo_A.TabIndex = 17
        Me.ttpAjuda.SetToolTip(Me.btnLocaliza_Id_Taxa_Grupo_A, "Localizar Consumidor")
        Me.btnLocaliza_Id_Taxa_Grupo_A.UseVisualStyleBackColor = True
        '
        'chkImprimir_Autorizacao
        '
        Me.chkImprimir_Autorizacao.AutoSize = True
        Me.chkImprimir_Autorizacao.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkImprimir_Autorizacao.Location = New System.Drawing.Point(7, 76)
        Me.chkImprimir_Autorizacao.Name = "chkImprimir_Autorizacao"
        Me.chkImprimir_Autorizacao.Size = New System.Drawing.Size(137, 19)
        Me.chkImprimir_Autorizacao.TabIndex = 6
        Me.chkImprimir_Autorizacao.Text = "Imprime Autorização"
        Me.ttpAjuda.SetToolTip(Me.chkImprimir_Autorizacao, "Ao marcar este campo será impresso o formulário de autorização")
        Me.chkImprimir_Autorizacao.UseVisualStyleBackColor = True
        '
        'chkImprimir_Croqui
        '
        Me.chkImprimir_Croqui.AutoSize = True
        Me.chkImprimir_Croqui.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimir_Croqui.Location = New System.Drawing.Point(7, 57)
        Me.chkImprimir_Croqui.Name = "chkImprimir_Croqui"
        Me.chkImprimir_Croqui.Size = New System.Drawing.Size(110, 19)
        Me.chkImprimir_Croqui.TabIndex = 5
        Me.chkImprimir_Croqui.Text = "Imprime Croqui"
        Me.ttpAjuda.SetToolTip(Me.chkImprimir_Croqui, "Ao marcar este campo será impresso o croqui com dados técnicos")
        Me.chkImprimir_Croqui.UseVisualStyleBackColor = True
        '
        'chkImprimir_Reclamacao
        '
        Me.chkImprimir_Reclamacao.AutoSize = True
        Me.chkImprimir_Reclamacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimir_Reclamacao.Location = New System.Drawing.Point(7, 38)
        Me.chkImprimir_Reclamacao.Name = "chkImprimir_Reclamacao"
        Me.chkImprimir_Reclamacao.Size = New System.Drawing.Size(114, 19)
        Me.chkImprimir_Reclamacao.TabIndex = 4
        Me.chkImprimir_Reclamacao.Text = "Imp.Reclamação"
        Me.ttpAjuda.SetToolTip(Me.chkImprimir_Reclamacao, "Ao marcar este campo será impresso a reclamação")
        Me.chkImprimir_Reclamacao.UseVisualStyleBackColor = True
        '
        'chkImprimir_Servico
        '
        Me.chkImprimir_Servico.AutoSize = True
        Me.chkImprimir_Servico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimir_Servico.Location = New System.Drawing.Point(7, 19)
        Me.chkImprimir_Servico.Name = "chkImprimir_Servico"
        Me.chkImprimir_Servico.Size = New System.Drawing.Size(144, 19)
        Me.chkImprimir_Servico.TabIndex = 3
        Me.chkImprimir_Servico.Text = "Imp.Ordem de Serviço"
        Me.ttpAjuda.SetToolTip(Me.chkImprimir_Servico, "Ao marcar este campo será impresso a ordem de serviço")
        Me.chkImprimir_Servico.UseVisualStyleBackColor = True
        '
        'chkAnexoIII
        '
        Me.chkAnexoIII.AutoSize = True
        Me.chkAnexoIII.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnexoIII.Location = New System.Drawing.Point(347, 38)
        Me.chkAnexoIII.Name = "chkAnexoIII"
        Me.chkAnexoIII.Size = New System.Drawing.Size(72, 19)
        Me.chkAnexoIII.TabIndex = 16
        Me.chkAnexoIII.Text = "Anexo III"
        Me.ttpAjuda.SetToolTip(Me.chkAnexoIII, "Ao marcar este campo esta classificação irá ser utilizado no relatório do anexo i" & _
                "ii")
        Me.chkAnexoIII.UseVisualStyleBackColor = True
        '
        'chkAnexoI
        '
        Me.chkAnexoI.AutoSize = True
        Me.chkAnexoI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnexoI.Location = New System.Drawing.Point(347, 19)
        Me.chkAnexoI.Name = "chkAnexoI"
        Me.chkAnexoI.Size = New System.Drawing.Size(66, 19)
        Me.chkAnexoI.TabIndex = 15
        Me.chkAnexoI.Text = "Anexo I"
        Me.ttpAjuda.SetToolTip(Me.chkAnexoI, "Ao marcar este campo esta classificação irá ser utilizado no relatório do anexo i")
        Me.chkAnexoI.UseVisualStyleBackColor = True
        '
        'chkCalc_Der_Fer
        '
        Me.chkCalc_Der_Fer.AutoSize = True
        Me.chkCalc_Der_Fer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalc_Der_Fer.Location = New System.Drawing.Point(347, 76)
        Me.chkCalc_Der_Fer.Name = "chkCalc_Der_Fer"
        Me.chkCalc_Der_Fer.Size = New System.Drawing.Size(107, 19)
        Me.chkCalc_Der_Fer.TabIndex = 18
        Me.chkCalc_Der_Fer.Text = "Calc. DER e FER"
        Me.ttpAjuda.SetToolTip(Me.chkCalc_Der_Fer, "Ao marcar este campo esta classificação irá ser utilizado no cálculo de DER e FER")
        Me.chkCalc_Der_Fer.UseVisualStyleBackColor = True
        '
        'chkOuvidoria
        '
        Me.chkOuvidoria.AutoSize = True
        Me.chkOuvidoria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOuvidoria.Location = New System.Drawing.Point(347, 57)
        Me.chkOuvidoria.Name = "chkOuvidoria"
        Me.chkOuvidoria.Size = New System.Drawing.Size(78, 19)
        Me.chkOuvidoria.TabIndex = 17
        Me.chkOuvidoria.Text = "Ouvidoria"
        Me.ttpAjuda.SetToolTip(Me.chkOuvidoria, "Ao marcar este campo esta classificação irá ser utilizado pelo módulo de ouvidori" & _
                "a")
        Me.chkOuvidoria.UseVisualStyleBackColor = True
        '
        'chkVerifica_Divida
        '
        Me.chkVerifica_Divida.AutoSize = True
        Me.chkVerifica_Divida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVerifica_Divida.Location = New System.Drawing.Point(161, 57)
        Me.chkVerifica_Divida.Name = "chkVerifica_Divida"
        Me.chkVerifica_Divida.Size = New System.Drawing.Size(100, 19)
        Me.chkVerifica_Divida.TabIndex = 9
        Me.chkVerifica_Divida.Text = "Verifica Dívida"
        Me.ttpAjuda.SetToolTip(Me.chkVerifica_Divida, "Ao marcar este campo será verificado se possuí alguma dívida em aberto")
        Me.chkVerifica_Divida.UseVisualStyleBackColor = True
        '
        'rbtAneel
        '
        Me.rbtAneel.AutoSize = True
        Me.rbtAneel.Location = New System.Drawing.Point(6, 46)
        Me.rbtAneel.Name = "rbtAneel"
        Me.rbtAneel.Size = New System.Drawing.Size(57, 19)
        Me.rbtAneel.TabIndex = 1
        Me.rbtAneel.Text = "Aneel"
        Me.ttpAjuda.SetToolTip(Me.rbtAneel, "Indica que essa classificação é definido pela ANEEL")
        Me.rbtAneel.UseVisualStyleBackColor = True
        '
        'rbtEmpresa
        '
        Me.rbtEmpresa.AutoSize = True
        Me.rbtEmpresa.Checked = True
        Me.rbtEmpresa.Location = New System.Drawing.Point(6, 22)
        Me.rbtEmpresa.Name = "rbtEmpresa"
        Me.rbtEmpresa.Size = New System.Drawing.Size(72, 19)
        Me.rbtEmpresa.TabIndex = 0
        Me.rbtEmpresa.TabStop = True
        Me.rbtEmpresa.Text = "Empresa"
        Me.ttpAjuda.SetToolTip(Me.rbtEmpresa, "Indica que essa classificação é de uso da empresa")
        Me.rbtEmpresa.UseVisualStyleBackColor = True
        '
        'chkAbre_Vistoria
        '
        Me.chkAbre_Vistoria.AutoSize = True
        Me.chkAbre_Vistoria.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAbre_Vistoria.Location = New System.Drawing.Point(161, 76)
        Me.chkAbre_Vistoria.Name = "chkAbre_Vistoria"
        Me.chkAbre_Vistoria.Size = New System.Drawing.Size(93, 19)
        Me.chkAbre_Vistoria.TabIndex = 10
        Me.chkAbre_Vistoria.Text = "Abre Vistoria"
        Me.ttpAjuda.SetToolTip(Me.chkAbre_Vistoria, "Ao marcar este campo o sistema abre a tela de vistoria")
        Me.chkAbre_Vistoria.UseVisualStyleBackColor = True
        '
        'rbtCorridos
        '
        Me.rbtCorridos.AutoSize = True
        Me.rbtCorridos.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rbtCorridos.Location = New System.Drawing.Point(52, 3)
        Me.rbtCorridos.Name = "rbtCorridos"
        Me.rbtCorridos.Size = New System.Drawing.Size(70, 19)
        Me.rbtCorridos.TabIndex = 1
        Me.rbtCorridos.TabStop = True
        Me.rbtCorridos.Text = "Corridos"
        Me.ttpAjuda.SetToolTip(Me.rbtCorridos, "Marcando este campo o prazo será calculado em dias/horas corridos")
        Me.rbtCorridos.UseVisualStyleBackColor = True
        '
        'rbtUteis
        '
        Me.rbtUteis.AutoSize = True
        Me.rbtUteis.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rbtUteis.Location = New System.Drawing.Point(3, 3)
        Me.rbtUteis.Name = "rbtUteis"
        Me.rbtUteis.Size = New System.Drawing.Size(51, 19)
        Me.rbtUteis.TabIndex = 0
        Me.rbtUteis.TabStop = True
        Me.rbtUteis.Text = "Úteis"
        Me.ttpAjuda.SetToolTip(Me.rbtUteis, "Marcando este campo o prazo será calculado em dias/horas úteis")
        Me.rbtUteis.UseVisualStyleBackColor = True
        '
        'rbtHoras
        '
        Me.rbtHoras.AutoSize = True
        Me.rbtHoras.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rbtHoras.Location = New System.Drawing.Point(52, 3)
        Me.rbtHoras.Name = "rbtHoras"
        Me.rbtHoras.Size = New System.Drawing.Size(56, 19)
        Me.rbtHoras.TabIndex = 1
        Me.rbtHoras.TabStop = True
        Me.rbtHoras.Text = "Horas"
        Me.ttpAjuda.SetToolTip(Me.rbtHoras, "Marcando este campo o prazo será calculado em horas")
        Me.rbtHoras.UseVisualStyleBackColor = True
        '
        'rbtDias
        '
        Me.rbtDias.AutoSize = True
        Me.rbtDias.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rbtDias.Location = New System.Drawing.Point(3, 3)
        Me.rbtDias.Name = "rbtDias"
        Me.rbtDias.Size = New System.Drawing.Size(47, 19)
        Me.rbtDias.TabIndex = 0
        Me.rbtDias.TabStop = True
        Me.rbtDias.Text = "Dias"
        Me.ttpAjuda.SetToolTip(Me.rbtDias, "Marcando este campo o prazo será calculado em dias")
        Me.rbtDias.UseVisualStyleBackColor = True
        '
        'txtPrazo_MT_Rural
        '
        Me.txtPrazo_MT_Rural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrazo_MT_Rural.Location = New System.Drawing.Point(437, 26)
        Me.txtPrazo_MT_Rural.Name = "txtPrazo_MT_Rural"
        Me.txtPrazo_MT_Rural.Size = New System.Drawing.Size(50, 23)
        Me.txtPrazo_MT_Rural.TabIndex = 7
        Me.txtPrazo_MT_Rural.Text = "0,00"
        Me.txtPrazo_MT_Rural.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtPrazo_MT_Rural, "Neste campo você define o prazo para consumidores de média tensão em área rural")
        '
        'txtPrazo_MT_Urbano
        '
        Me.txtPrazo_MT_Urbano.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrazo_MT_Urbano.Location = New System.Drawing.Point(325, 26)
        Me.txtPrazo_MT_Urbano.Name = "txtPrazo_MT_Urbano"
        Me.txtPrazo_MT_Urbano.Size = New System.Drawing.Size(50, 23)
        Me.txtPrazo_MT_Urbano.TabIndex = 5
        Me.txtPrazo_MT_Urbano.Text = "0,00"
        Me.txtPrazo_MT_Urbano.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtPrazo_MT_Urbano, "Neste campo você define o prazo para consumidores de média tensão em área urbana")
        '
        'txtValor_Grupo_A
        '
        Me.txtValor_Grupo_A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor_Grupo_A.Location = New System.Drawing.Point(579, 100)
        Me.txtValor_Grupo_A.Name = "txtValor_Grupo_A"
        Me.txtValor_Grupo_A.ReadOnly = True
        Me.txtValor_Grupo_A.Size = New System.Drawing.Size(50, 23)
        Me.txtValor_Grupo_A.TabIndex = 19
        Me.txtValor_Grupo_A.Text = "0,00"
        Me.txtValor_Grupo_A.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtValor_Grupo_A, "Valor do código no sistema de faturamento para unidade consumidora ligado em circ" & _
                "uito de média tensão")
        '
        'txtValor_Trifasico
        '
        Me.txtValor_Trifasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor_Trifasico.Location = New System.Drawing.Point(579, 72)
        Me.txtValor_Trifasico.Name = "txtValor_Trifasico"
        Me.txtValor_Trifasico.ReadOnly = True
        Me.txtValor_Trifasico.Size = New System.Drawing.Size(50, 23)
        Me.txtValor_Trifasico.TabIndex = 14
        Me.txtValor_Trifasico.Text = "0,00"
        Me.txtValor_Trifasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtValor_Trifasico, "Valor do código no sistema de faturamento para unidade consumidora ligado em circ" & _
                "uito de baixa tensão trifásico")
        '
        'txtValor_Bifasico
        '
        Me.txtValor_Bifasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor_Bifasico.Location = New System.Drawing.Point(579, 44)
        Me.txtValor_Bifasico.Name = "txtValor_Bifasico"
        Me.txtValor_Bifasico.ReadOnly = True
        Me.txtValor_Bifasico.Size = New System.Drawing.Size(50, 23)
        Me.txtValor_Bifasico.TabIndex = 9
        Me.txtValor_Bifasico.Text = "0,00"
        Me.txtValor_Bifasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtValor_Bifasico, "Valor do código no sistema de faturamento para unidade consumidora ligado em circ" & _
                "uito de baixa tensão bifásico")
        '
        'txtValor_Monofasico
        '
        Me.txtValor_Monofasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValor_Monofasico.Location = New System.Drawing.Point(579, 16)
        Me.txtValor_Monofasico.Name = "txtValor_Monofasico"
        Me.txtValor_Monofasico.ReadOnly = True
        Me.txtValor_Monofasico.Size = New System.Drawing.Size(50, 23)
        Me.txtValor_Monofasico.TabIndex = 4
        Me.txtValor_Monofasico.Text = "0,00"
        Me.txtValor_Monofasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ttpAjuda.SetToolTip(Me.txtValor_Monofasico, "Valor do código no sistema de faturamento para unidade consumidora ligado em circ" & _
                "uito de baixa tensão monofásico")
        '
        'txtId_Taxa_Monofasico
        '
        Me.txtId_Taxa_Monofasico.Location = New System.Drawing.Point(51, 16)
        Me.txtId_Taxa_Monofasico.Name = "txtId_Taxa_Monofasico"
        Me.txtId_Taxa_Monofasico.ReadOnly = True
        Me.txtId_Taxa_Monofasico.Size = New System.Drawing.Size(100, 23)
        Me.txtId_Taxa_Monofasico.TabIndex = 1
        Me.txtId_Taxa_Monofasico.TabStop = False
        Me.txtId_Taxa_Monofasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttpAjuda.SetToolTip(Me.txtId_Taxa_Monofasico, "Código no sistema de faturamento para unidade consumidora ligado em circuito de b" & _
                "aixa tensão monofásico")
        '
        'txtDescricao_Taxa_Monofasico
        '
        Me.txtDescricao_Taxa_Monofasico.Location = New System.Drawing.Point(181, 16)
        Me.txtDescricao_Taxa_Monofasico.Name = "txtDescricao_Taxa_Monofasico"
        Me.txtDescricao_Taxa_Monofasico.ReadOnly = True
        Me.txtDescricao_Taxa_Monofasico.Size = New System.Drawing.Size(392, 23)
        Me.txtDescricao_Taxa_Monofasico.TabIndex = 3
        Me.txtDescricao_Taxa_Monofasico.TabStop = False
        Me.ttpAjuda.SetToolTip(Me.txtDescricao_Taxa_Monofasico, "Descrição do código no sistema de faturamento para unidade consumidora ligado em " & _
                "circuito de baixa tensão monofásico")
        '
        'txtDescricao_Taxa_Bifasico
        '
        Me.txtDescricao_Taxa_Bifasico.Location = New System.Drawing.Point(181, 44)
        Me.txtDescricao_Taxa_Bifasico.Name = "txtDescricao_Taxa_Bifasico"
        Me.txtDescricao_Taxa_Bifasico.ReadOnly = True
        Me.txtDescricao_Taxa_Bifasico.Size = New System.Drawing.Size(392, 23)
        Me.txtDescricao_Taxa_Bifasico.TabIndex = 8
        Me.txtDescricao_Taxa_Bifasico.TabStop = False
        Me.ttpAjuda.SetToolTip(Me.txtDescricao_Taxa_Bifasico, "Descrição do código no sistema de faturamento para unidade consumidora ligado em " & _
                "circuito de baixa tensão bifásico")
        '
        'txtId_Taxa_Bifasico
        '
        Me.txtId_Taxa_Bifasico.Location = New System.Drawing.Point(51, 44)
        Me.txtId_Taxa_Bifasico.Name = "txtId_Taxa_Bifasico"
        Me.txtId_Taxa_Bifasico.ReadOnly = True
        Me.txtId_Taxa_Bifasico.Size = New System.Drawing.Size(100, 23)
        Me.txtId_Taxa_Bifasico.TabIndex = 6
        Me.txtId_Taxa_Bifasico.TabStop = False
        Me.txtId_Taxa_Bifasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttpAjuda.SetToolTip(Me.txtId_Taxa_Bifasico, "Código no sistema de faturamento para unidade consumidora ligado em circuito de b" & _
                "aixa tensão bifásico")
        '
        'txtDescricao_Taxa_Trifasico
        '
        Me.txtDescricao_Taxa_Trifasico.Location = New System.Drawing.Point(181, 72)
        Me.txtDescricao_Taxa_Trifasico.Name = "txtDescricao_Taxa_Trifasico"
        Me.txtDescricao_Taxa_Trifasico.ReadOnly = True
        Me.txtDescricao_Taxa_Trifasico.Size = New System.Drawing.Size(392, 23)
        Me.txtDescricao_Taxa_Trifasico.TabIndex = 13
        Me.txtDescricao_Taxa_Trifasico.TabStop = False
        Me.ttpAjuda.SetToolTip(Me.txtDescricao_Taxa_Trifasico, "Descrição do código no sistema de faturamento para unidade consumidora ligado em " & _
                "circuito de baixa tensão trifásico")
        '
        'txtId_Taxa_Trifasico
        '
        Me.txtId_Taxa_Trifasico.Location = New System.Drawing.Point(51, 72)
        Me.txtId_Taxa_Trifasico.Name = "txtId_Taxa_Trifasico"
        Me.txtId_Taxa_Trifasico.ReadOnly = True
        Me.txtId_Taxa_Trifasico.Size = New System.Drawing.Size(100, 23)
        Me.txtId_Taxa_Trifasico.TabIndex = 11
        Me.txtId_Taxa_Trifasico.TabStop = False
        Me.txtId_Taxa_Trifasico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttpAjuda.SetToolTip(Me.txtId_Taxa_Trifasico, "Código no sistema de faturamento para unidade consumidora ligado em circuito de b" & _
                "aixa tensão trifásico")
        '
        'txtDescricao_Taxa_Grupo_A
        '
        Me.txtDescricao_Taxa_Grupo_A.Location = New System.Drawing.Point(181, 100)
        Me.txtDescricao_Taxa_Grupo_A.Name = "txtDescricao_Taxa_Grupo_A"
        Me.txtDescricao_Taxa_Grupo_A.ReadOnly = True
        Me.txtDescricao_Taxa_Grupo_A.Size = New System.Drawing.Size(392, 23)
        Me.txtDescricao_Taxa_Grupo_A.TabIndex = 18
        Me.txtDescricao_Taxa_Grupo_A.TabStop = False
        Me.ttpAjuda.SetToolTip(Me.txtDescricao_Taxa_Grupo_A, "Descrição do código no sistema de faturamento para unidade consumidora ligado em " & _
                "circuito de média tensão")
        '
        'txtId_Taxa_Grupo_A
        '
        Me.txtId_Taxa_Grupo_A.Location = New System.Drawing.Point(51, 100)
        Me.txtId_Taxa_Grupo_A.Name = "txtId_Taxa_Grupo_A"
        Me.txtId_Taxa_Grupo_A.ReadOnly = True
        Me.txtId_Taxa_Grupo_A.Size = New System.Drawing.Size(100, 23)
        Me.txtId_Taxa_Grupo_A.TabIndex = 16
        Me.txtId_Taxa_Grupo_A.TabStop = False
        Me.txtId_Taxa_Grupo_A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttpAjuda.SetToolTip(Me.txtId_Taxa_Grupo_A, "Código no sistema de faturamento para unidade consumidora ligado em circuito de m" & _
                "édia tensão")
        '
        'rbtSistema
        '
        Me.rbtSistema.AutoSize = True
        Me.rbtSistema.Location = New System.Drawing.Point(6, 71)
        Me.rbtSistema.Name = "rbtSistema"
        Me.rbtSistema.Size = New System.Drawing.Size(69, 19)
        Me.rbtSistema.TabIndex = 2
        Me.rbtSistema.Text = "Sistema"
        Me.ttpAjuda.SetToolTip(Me.rbtSistema, "Indica que essa classificação é de uso privativo do sistema")
        Me.rbtSistema.UseVisualStyleBackColor = True
        '
        'Chk_Prazo_Iso
        '
        Me.Chk_Prazo_Iso.AutoSize = True
        Me.Chk_Prazo_Iso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Prazo_Iso.Location = New System.Drawing.Point(457, 19)
        Me.Chk_Prazo_Iso.Name = "Chk_Prazo_Iso"
        Me.Chk_Prazo_Iso.Size = New System.Drawing.Size(76, 19)
        Me.Chk_Prazo_Iso.TabIndex = 19
        Me.Chk_Prazo_Iso.Text = "Prazo ISO"
        Me.ttpAjuda.SetToolTip(Me.Chk_Prazo_Iso, "Ao marcar este campo esta classificação irá ser utilizado no cálculo de DER e FER")
        Me.Chk_Prazo_Iso.UseVisualStyleBackColor = True
        '
        'Chk_Prioridade_Iso
        '
        Me.Chk_Prioridade_Iso.AutoSize = True
        Me.Chk_Prioridade_Iso.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Prioridade_Iso.Location = New System.Drawing.Point(457, 38)
        Me.Chk_Prioridade_Iso.Name = "Chk_Prioridade_Iso"
        Me.Chk_Prioridade_Iso.Size = New System.Drawing.Size(101, 19)
        Me.Chk_Prioridade_Iso.TabIndex = 20
        Me.Chk_Prioridade_Iso.Text = "Prioridade ISO"
        Me.ttpAjuda.SetToolTip(Me.Chk_Prioridade_Iso, "Ao marcar este campo esta classificação irá ser utilizado no cálculo de DER e FER")
        Me.Chk_Prioridade_Iso.UseVisualStyleBackColor = True
        '
        'chkMovimentacao
        '
        Me.chkMovimentacao.AutoSize = True
        Me.chkMovimentacao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMovimentacao.Location = New System.Drawing.Point(457, 57)
        Me.chkMovimentacao.Name = "chkMovimentacao"
        Me.chkMovimentacao.Size = New System.Drawing.Size(81, 19)
        Me.chkMovimentacao.TabIndex = 21
        Me.chkMovimentacao.Text = "Moviment"
        Me.chkMovimentacao.UseVisualStyleBackColor = True
        Me.chkMovimentacao.Visible = False
        '
        'lblPrazo_MT_Rural
        '
        Me.lblPrazo_MT_Rural.AutoSize = True
        Me.lblPrazo_MT_Rural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazo_MT_Rural.Location = New System.Drawing.Point(380, 30)
        Me.lblPrazo_MT_Rural.Name = "lblPrazo_MT_Rural"
        Me.lblPrazo_MT_Rural.Size = New System.Drawing.Size(57, 15)
        Me.lblPrazo_MT_Rural.TabIndex = 6
        Me.lblPrazo_MT_Rural.Text = "MT Rural:"
        '
        'lblPrazo_BT_Rural
        '
        Me.lblPrazo_BT_Rural.AutoSize = True
        Me.lblPrazo_BT_Rural.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazo_BT_Rural.Location = New System.Drawing.Point(139, 30)
        Me.lblPrazo_BT_Rural.Name = "lblPrazo_BT_Rural"
        Me.lblPrazo_BT_Rural.Size = New System.Drawing.Size(52, 15)
        Me.lblPrazo_BT_Rural.TabIndex = 2
        Me.lblPrazo_BT_Rural.Text = "BT Rural:"
        '
        'lblPrazo_MT_Urbano
        '
        Me.lblPrazo_MT_Urbano.AutoSize = True
        Me.lblPrazo_MT_Urbano.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazo_MT_Urbano.Location = New System.Drawing.Point(256, 30)
        Me.lblPrazo_MT_Urbano.Name = "lblPrazo_MT_Urbano"
        Me.lblPrazo_MT_Urbano.Size = New System.Drawing.Size(69, 15)
        Me.lblPrazo_MT_Urbano.TabIndex = 4
        Me.lblPrazo_MT_Urbano.Text = "MT Urbano:"
        '
        'lblValor_Monofasico
        '
        Me.lblValor_Monofasico.AutoSize = True
        Me.lblValor_Monofasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor_Monofasico.Location = New System.Drawing.Point(9, 20)
        Me.lblValor_Monofasico.Name = "lblValor_Monofasico"
        Me.lblValor_Monofasico.Size = New System.Drawing.Size(42, 15)
        Me.lblValor_Monofasico.TabIndex = 0
        Me.lblValor_Monofasico.Text = "Mono:"
        '
        'lblValor_Bifasico
        '
        Me.lblValor_Bifasico.AutoSize = True
        Me.lblValor_Bifasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor_Bifasico.Location = New System.Drawing.Point(9, 48)
        Me.lblValor_Bifasico.Name = "lblValor_Bifasico"
        Me.lblValor_Bifasico.Size = New System.Drawing.Size(20, 15)
        Me.lblValor_Bifasico.TabIndex = 5
        Me.lblValor_Bifasico.Text = "Bi:"
        '
        'lblValor_Grupo_A
        '
        Me.lblValor_Grupo_A.AutoSize = True
        Me.lblValor_Grupo_A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor_Grupo_A.Location = New System.Drawing.Point(9, 104)
        Me.lblValor_Grupo_A.Name = "lblValor_Grupo_A"
        Me.lblValor_Grupo_A.Size = New System.Drawing.Size(33, 15)
        Me.lblValor_Grupo_A.TabIndex = 15
        Me.lblValor_Grupo_A.Text = "Gr A:"
        '
        'lblValor_Trifasico
        '
        Me.lblValor_Trifasico.AutoSize = True
        Me.lblValor_Trifasico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValor_Trifasico.Location = New System.Drawing.Point(9, 76)
        Me.lblValor_Trifasico.Name = "lblValor_Trifasico"
        Me.lblValor_Trifasico.Size = New System.Drawing.Size(22, 15)
        Me.lblValor_Trifasico.TabIndex = 10
        Me.lblValor_Trifasico.Text = "Tri:"
        '
        'tvwTiposAnexoI
        '
        Me.tvwTiposAnexoI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwTiposAnexoI.Location = New System.Drawing.Point(3, 19)
        Me.tvwTiposAnexoI.Name = "tvwTiposAnexoI"
        Me.tvwTiposAnexoI.ShowNodeToolTips = True
        Me.tvwTiposAnexoI.Size = New System.Drawing.Size(310, 510)
        Me.tvwTiposAnexoI.TabIndex = 0
        '
        'Gbx_Valores
        '
        Me.Gbx_Valores.Controls.Add(Me.btnLocaliza_Id_Taxa_Grupo_A)
        Me.Gbx_Valores.Controls.Add(Me.lblValor_Monofasico)
        Me.Gbx_Valores.Controls.Add(Me.btnLocaliza_Id_Taxa_Trifasico)
        Me.Gbx_Valores.Controls.Add(Me.lblValor_Trifasico)
        Me.Gbx_Valores.Controls.Add(Me.btnLocaliza_Id_Taxa_Bifasico)
        Me.Gbx_Valores.Controls.Add(Me.lblValor_Grupo_A)
        Me.Gbx_Valores.Controls.Add(Me.btnLocaliza_Id_Taxa_Monofasico)
        Me.Gbx_Valores.Controls.Add(Me.lblValor_Bifasico)
        Me.Gbx_Valores.Controls.Add(Me.txtDescricao_Taxa_Grupo_A)
        Me.Gbx_Valores.Controls.Add(Me.txtValor_Monofasico)
        Me.Gbx_Valores.Controls.Add(Me.txtId_Taxa_Grupo_A)
        Me.Gbx_Valores.Controls.Add(Me.txtValor_Bifasico)
        Me.Gbx_Valores.Controls.Add(Me.txtDescricao_Taxa_Trifasico)
        Me.Gbx_Valores.Controls.Add(Me.txtValor_Trifasico)
        Me.Gbx_Valores.Controls.Add(Me.txtId_Taxa_Trifasico)
        Me.Gbx_Valores.Controls.Add(Me.txtValor_Grupo_A)
        Me.Gbx_Valores.Controls.Add(Me.txtDescricao_Taxa_Bifasico)
        Me.Gbx_Valores.Controls.Add(Me.txtId_Taxa_Monofasico)
        Me.Gbx_Valores.Controls.Add(Me.txtId_Taxa_Bifasico)
        Me.Gbx_Valores.Controls.Add(Me.txtDescricao_Taxa_Monofasico)
        Me.Gbx_Valores.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Gbx_Valores.Location = New System.Drawing.Point(325, 460)
        Me.Gbx_Valores.Name = "Gbx_Valores"
        Me.Gbx_Valores.Size = New System.Drawing.Size(651, 129)
        Me.Gbx_Valores.TabIndex = 5
        Me.Gbx_Valores.TabStop = False
        Me.Gbx_Valores.Text = "Valores"
        '
        'Gbx_Prazos
        '
        Me.Gbx_Prazos.Controls.Add(Me.Pnl_DiasHoras_UteisCorridos)
        Me.Gbx_Prazos.Controls.Add(Me.lblPrazo_MT_Urbano)
        Me.Gbx_Prazos.Controls.Add(Me.lblPrazo_BT_Urbano)
        Me.Gbx_Prazos.Controls.Add(Me.Pnl_Prazo_DiasHoras)
        Me.Gbx_Prazos.Controls.Add(Me.txtPrazo_BT_Urbano)
        Me.Gbx_Prazos.Controls.Add(Me.txtPrazo_BT_Rural)
        Me.Gbx_Prazos.Controls.Add(Me.lblPrazo_MT_Rural)
        Me.Gbx_Prazos.Controls.Add(Me.txtPrazo_MT_Urbano)
        Me.Gbx_Prazos.Controls.Add(Me.lblPrazo_BT_Rural)
        Me.Gbx_Prazos.Controls.Add(Me.txtPrazo_MT_Rural)
        Me.Gbx_Prazos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Gbx_Prazos.Location = New System.Drawing.Point(325, 380)
        Me.Gbx_Prazos.Name = "Gbx_Prazos"
        Me.Gbx_Prazos.Size = New System.Drawing.Size(651, 74)
        Me.Gbx_Prazos.TabIndex = 4
        Me.Gbx_Prazos.TabStop = False
        Me.Gbx_Prazos.Text = "Prazos"
        '
        'Pnl_DiasHoras_UteisCorridos
        '
        Me.Pnl_DiasHoras_UteisCorridos.Controls.Add(Me.rbtCorridos)
        Me.Pnl_DiasHoras_UteisCorridos.Controls.Add(Me.rbtUteis)
        Me.Pnl_DiasHoras_UteisCorridos.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Pnl_DiasHoras_UteisCorridos.Location = New System.Drawing.Point(503, 39)
        Me.Pnl_DiasHoras_UteisCorridos.Name = "Pnl_DiasHoras_UteisCorridos"
        Me.Pnl_DiasHoras_UteisCorridos.Size = New System.Drawing.Size(126, 25)
        Me.Pnl_DiasHoras_UteisCorridos.TabIndex = 9
        '
        'Pnl_Prazo_DiasHoras
        '
        Me.Pnl_Prazo_DiasHoras.Controls.Add(Me.rbtHoras)
        Me.Pnl_Prazo_DiasHoras.Controls.Add(Me.rbtDias)
        Me.Pnl_Prazo_DiasHoras.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Pnl_Prazo_DiasHoras.Location = New System.Drawing.Point(503, 13)
        Me.Pnl_Prazo_DiasHoras.Name = "Pnl_Prazo_DiasHoras"
        Me.Pnl_Prazo_DiasHoras.Size = New System.Drawing.Size(126, 25)
        Me.Pnl_Prazo_DiasHoras.TabIndex = 8
        '
        'Gbx_Parametros
        '
        Me.Gbx_Parametros.Controls.Add(Me.chkImprimirAvisAutomatico)
        Me.Gbx_Parametros.Controls.Add(Me.chkImprimirOSAutomatica)
        Me.Gbx_Parametros.Controls.Add(Me.chkImprimeAPR)
        Me.Gbx_Parametros.Controls.Add(Me.chkImpTOI)
        Me.Gbx_Parametros.Controls.Add(Me.chkMovimentacao)
        Me.Gbx_Parametros.Controls.Add(Me.Chk_Prioridade_Iso)
        Me.Gbx_Parametros.Controls.Add(Me.Chk_Prazo_Iso)
        Me.Gbx_Parametros.Controls.Add(Me.chkAnexoIII)
        Me.Gbx_Parametros.Controls.Add(Me.chkImprimir_Servico)
        Me.Gbx_Parametros.Controls.Add(Me.chkAnexoI)
        Me.Gbx_Parametros.Controls.Add(Me.chkCalc_Der_Fer)
        Me.Gbx_Parametros.Controls.Add(Me.chkOuvidoria)
        Me.Gbx_Parametros.Controls.Add(Me.chkImprimir_Reclamacao)
        Me.Gbx_Parametros.Controls.Add(Me.chkImprimir_Croqui)
        Me.Gbx_Parametros.Controls.Add(Me.chkVerifica_Divida)
        Me.Gbx_Parametros.Controls.Add(Me.chkImprimir_Autorizacao)
        Me.Gbx_Parametros.Controls.Add(Me.chkLigado)
        Me.Gbx_Parametros.Controls.Add(Me.chkCortado)
        Me.Gbx_Parametros.Controls.Add(Me.chkReclamante)
        Me.Gbx_Parametros.Controls.Add(Me.chkConsumidor)
        Me.Gbx_Parametros.Controls.Add(Me.chkDesativado)
        Me.Gbx_Parametros.Controls.Add(Me.chkDesligado)
        Me.Gbx_Parametros.Controls.Add(Me.chkAbre_Vistoria)
        Me.Gbx_Parametros.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Gbx_Parametros.Location = New System.Drawing.Point(407, 253)
        Me.Gbx_Parametros.Name = "Gbx_Parametros"
        Me.Gbx_Parametros.Size = New System.Drawing.Size(569, 121)
        Me.Gbx_Parametros.TabIndex = 3
        Me.Gbx_Parametros.TabStop = False
        Me.Gbx_Parametros.Text = "Parâmetros"
        '
        'chkImprimirAvisAutomatico
        '
        Me.chkImprimirAvisAutomatico.AutoSize = True
        Me.chkImprimirAvisAutomatico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirAvisAutomatico.Location = New System.Drawing.Point(161, 96)
        Me.chkImprimirAvisAutomatico.Name = "chkImprimirAvisAutomatico"
        Me.chkImprimirAvisAutomatico.Size = New System.Drawing.Size(107, 19)
        Me.chkImprimirAvisAutomatico.TabIndex = 25
        Me.chkImprimirAvisAutomatico.Text = "Imp. Aviso Aut."
        Me.chkImprimirAvisAutomatico.UseVisualStyleBackColor = True
        '
        'chkImprimirOSAutomatica
        '
        Me.chkImprimirOSAutomatica.AutoSize = True
        Me.chkImprimirOSAutomatica.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirOSAutomatica.Location = New System.Drawing.Point(7, 96)
        Me.chkImprimirOSAutomatica.Name = "chkImprimirOSAutomatica"
        Me.chkImprimirOSAutomatica.Size = New System.Drawing.Size(123, 19)
        Me.chkImprimirOSAutomatica.TabIndex = 24
        Me.chkImprimirOSAutomatica.Text = "Impressão OS Aut."
        Me.chkImprimirOSAutomatica.UseVisualStyleBackColor = True
        '
        'chkImprimeAPR
        '
        Me.chkImprimeAPR.AutoSize = True
        Me.chkImprimeAPR.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimeAPR.Location = New System.Drawing.Point(457, 57)
        Me.chkImprimeAPR.Name = "chkImprimeAPR"
        Me.chkImprimeAPR.Size = New System.Drawing.Size(75, 19)
        Me.chkImprimeAPR.TabIndex = 23
        Me.chkImprimeAPR.Text = "Imp. APR"
        Me.chkImprimeAPR.UseVisualStyleBackColor = True
        '
        'chkImpTOI
        '
        Me.chkImpTOI.AutoSize = True
        Me.chkImpTOI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImpTOI.Location = New System.Drawing.Point(457, 76)
        Me.chkImpTOI.Name = "chkImpTOI"
        Me.chkImpTOI.Size = New System.Drawing.Size(70, 19)
        Me.chkImpTOI.TabIndex = 22
        Me.chkImpTOI.Text = "Imp. TOI"
        Me.chkImpTOI.UseVisualStyleBackColor = True
        '
        'gbxClassificacaoComercial
        '
        Me.gbxClassificacaoComercial.Controls.Add(Me.tvwTiposAnexoI)
        Me.gbxClassificacaoComercial.Location = New System.Drawing.Point(5, 57)
        Me.gbxClassificacaoComercial.Name = "gbxClassificacaoComercial"
        Me.gbxClassificacaoComercial.Size = New System.Drawing.Size(316, 532)
        Me.gbxClassificacaoComercial.TabIndex = 1
        Me.gbxClassificacaoComercial.TabStop = False
        Me.gbxClassificacaoComercial.Text = "Classificação Comercial"
        '
        'Gbx_Tipo
        '
        Me.Gbx_Tipo.Controls.Add(Me.rbtSistema)
        Me.Gbx_Tipo.Controls.Add(Me.rbtEmpresa)
        Me.Gbx_Tipo.Controls.Add(Me.rbtAneel)
        Me.Gbx_Tipo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Tipo.Location = New System.Drawing.Point(325, 253)
        Me.Gbx_Tipo.Name = "Gbx_Tipo"
        Me.Gbx_Tipo.Size = New System.Drawing.Size(80, 121)
        Me.Gbx_Tipo.TabIndex = 6
        Me.Gbx_Tipo.TabStop = False
        Me.Gbx_Tipo.Text = "Tipo"
        '
        'tsmPrincipal
        '
        Me.tsmPrincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNovo, Me.tsbSalvar, Me.tssAuxiliar1, Me.tsbExcluir, Me.tssAuxiliar2, Me.tsbFechar})
        Me.tsmPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tsmPrincipal.Name = "tsmPrincipal"
        Me.tsmPrincipal.Size = New System.Drawing.Size(988, 54)
        Me.tsmPrincipal.TabIndex = 0
        Me.tsmPrincipal.Text = "ToolStrip1"
        '
        'tsbNovo
        '
        Me.tsbNovo.Image = My.Resources.Resources.add
        Me.tsbNovo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNovo.Name = "tsbNovo"
        Me.tsbNovo.Size = New System.Drawing.Size(40, 51)
        Me.tsbNovo.Text = "&Novo"
        Me.tsbNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbSalvar
        '
        Me.tsbSalvar.Image = My.Resources.Resources.accept
        Me.tsbSalvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalvar.Name = "tsbSalvar"
        Me.tsbSalvar.Size = New System.Drawing.Size(42, 51)
        Me.tsbSalvar.Text = "&Salvar"
        Me.tsbSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssAuxiliar1
        '
        Me.tssAuxiliar1.Name = "tssAuxiliar1"
        Me.tssAuxiliar1.Size = New System.Drawing.Size(6, 54)
        '
        'tsbExcluir
        '
        Me.tsbExcluir.Image = My.Resources.Resources.remove
        Me.tsbExcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExcluir.Name = "tsbExcluir"
        Me.tsbExcluir.Size = New System.Drawing.Size(46, 51)
        Me.tsbExcluir.Text = "&Excluir"
        Me.tsbExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssAuxiliar2
        '
        Me.tssAuxiliar2.Name = "tssAuxiliar2"
        Me.tssAuxiliar2.Size = New System.Drawing.Size(6, 54)
        '
        'tsbFechar
        '
        Me.tsbFechar.Image = My.Resources.Resources.home
        Me.tsbFechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbFechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFechar.Name = "tsbFechar"
        Me.tsbFechar.Size = New System.Drawing.Size(46, 51)
        Me.tsbFechar.Text = "&Fechar"
        Me.tsbFechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmCadastroTipoAtendimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(988, 599)
        Me.Controls.Add(Me.gbxClassificacaoComercial)
        Me.Controls.Add(Me.tsmPrincipal)
        Me.Controls.Add(Me.Gbx_Valores)
        Me.Controls.Add(Me.Gbx_Prazos)
        Me.Controls.Add(Me.Gbx_Tipo)
        Me.Controls.Add(Me.Gbx_Parametros)
        Me.Controls.Add(Me.Gbx_Dados_SubGrupo)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCadastroTipoAtendimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro Tipo de Atendimento"
        Me.Gbx_Dados_SubGrupo.ResumeLayout(False)
        Me.Gbx_Dados_SubGrupo.PerformLayout()
        Me.Gbx_Valores.ResumeLayout(False)
        Me.Gbx_Valores.PerformLayout()
        Me.Gbx_Prazos.ResumeLayout(False)
        Me.Gbx_Prazos.PerformLayout()
        Me.Pnl_DiasHoras_UteisCorridos.ResumeLayout(False)
        Me.Pnl_DiasHoras_UteisCorridos.PerformLayout()
        Me.Pnl_Prazo_DiasHoras.ResumeLayout(False)
        Me.Pnl_Prazo_DiasHoras.PerformLayout()
        Me.Gbx_Parametros.ResumeLayout(False)
        Me.Gbx_Parametros.PerformLayout()
        Me.gbxClassificacaoComercial.ResumeLayout(False)
        Me.Gbx_Tipo.ResumeLayout(False)
        Me.Gbx_Tipo.PerformLayout()
        Me.tsmPrincipal.ResumeLayout(False)
        Me.tsmPrincipal.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
