<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroLograDistrito
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCadastroLograDistrito))
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip
        Me.Tsp_Barra_Opcoes_Tsb_Novo = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tsb_Excluir = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar = New System.Windows.Forms.ToolStripButton
        Me.Tsp_Barra_Opcoes_Tss_Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox
        Me.Txt_Descricao = New System.Windows.Forms.TextBox
        Me.Lbl_Descricao = New System.Windows.Forms.Label
        Me.Txt_Id = New System.Windows.Forms.TextBox
        Me.Lbl_Id = New System.Windows.Forms.Label
        Me.Txt_Descricao_Uf = New System.Windows.Forms.TextBox
        Me.Lbl_Uf = New System.Windows.Forms.Label
        Me.Txt_Principal_Id = New System.Windows.Forms.TextBox
        Me.Txt_Descricao_Municipio = New System.Windows.Forms.TextBox
        Me.Lbl_Descricao_Municipio = New System.Windows.Forms.Label
        Me.Txt_Id_Municipio = New System.Windows.Forms.TextBox
        Me.Lbl_Id_Municipio = New System.Windows.Forms.Label
        Me.Gbx_Cidade = New System.Windows.Forms.GroupBox
        Me.Btn_Limpar_Municipio = New System.Windows.Forms.Button
        Me.Btn_Pesq_Muncipio = New System.Windows.Forms.Button
        Me.Btn_Chama_Cidade = New System.Windows.Forms.Button
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Gbx_Dados.SuspendLayout()
        Me.Gbx_Cidade.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Novo, Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tsb_Excluir, Me.Tsp_Barra_Opcoes_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Pesquisar, Me.Tsp_Barra_Opcoes_Tss_Separator2, Me.Tsp_Barra_Opcoes_Tsb_Fechar})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(570, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 0
        Me.Tsp_Barra_Opcoes.Text = "ToolStrip1"
        '
        'Tsp_Barra_Opcoes_Tsb_Novo
        '
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Image = Global.Cadastro.UI.My.Resources.Resources.add
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Name = "Tsp_Barra_Opcoes_Tsb_Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Size = New System.Drawing.Size(40, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Novo.Text = "&Novo"
        Me.Tsp_Barra_Opcoes_Tsb_Novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = Global.Cadastro.UI.My.Resources.Resources.accept
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tsb_Excluir
        '
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Image = Global.Cadastro.UI.My.Resources.Resources.remove
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Name = "Tsp_Barra_Opcoes_Tsb_Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.Text = "&Excluir"
        Me.Tsp_Barra_Opcoes_Tsb_Excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tss_Separator1
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Pesquisar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Image = Global.Cadastro.UI.My.Resources.Resources.search
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Name = "Tsp_Barra_Opcoes_Tsb_Pesquisar"
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Size = New System.Drawing.Size(61, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.Text = "&Pesquisar"
        Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tss_Separator2
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Name = "Tsp_Barra_Opcoes_Tss_Separator2"
        Me.Tsp_Barra_Opcoes_Tss_Separator2.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = Global.Cadastro.UI.My.Resources.Resources.home
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados.Controls.Add(Me.Txt_Descricao)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Descricao)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Id)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Id)
        Me.Gbx_Dados.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(546, 86)
        Me.Gbx_Dados.TabIndex = 1
        Me.Gbx_Dados.TabStop = False
        Me.Gbx_Dados.Text = "Dados"
        '
        'Txt_Descricao
        '
        Me.Txt_Descricao.AccessibleDescription = "Descrição do Município"
        Me.Txt_Descricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao.Location = New System.Drawing.Point(74, 51)
        Me.Txt_Descricao.Name = "Txt_Descricao"
        Me.Txt_Descricao.Size = New System.Drawing.Size(466, 23)
        Me.Txt_Descricao.TabIndex = 3
        '
        'Lbl_Descricao
        '
        Me.Lbl_Descricao.AutoSize = True
        Me.Lbl_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao.Location = New System.Drawing.Point(7, 54)
        Me.Lbl_Descricao.Name = "Lbl_Descricao"
        Me.Lbl_Descricao.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao.TabIndex = 2
        Me.Lbl_Descricao.Text = "Descrição:"
        '
        'Txt_Id
        '
        Me.Txt_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id.Location = New System.Drawing.Point(74, 22)
        Me.Txt_Id.Name = "Txt_Id"
        Me.Txt_Id.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Id.TabIndex = 1
        '
        'Lbl_Id
        '
        Me.Lbl_Id.AutoSize = True
        Me.Lbl_Id.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_Id.Name = "Lbl_Id"
        Me.Lbl_Id.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id.TabIndex = 0
        Me.Lbl_Id.Text = "Código:"
        '
        'Txt_Descricao_Uf
        '
        Me.Txt_Descricao_Uf.AccessibleDescription = "Descrição do Estado"
        Me.Txt_Descricao_Uf.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descricao_Uf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Uf.Location = New System.Drawing.Point(74, 80)
        Me.Txt_Descricao_Uf.Name = "Txt_Descricao_Uf"
        Me.Txt_Descricao_Uf.ReadOnly = True
        Me.Txt_Descricao_Uf.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Descricao_Uf.TabIndex = 7
        Me.Txt_Descricao_Uf.TabStop = False
        '
        'Lbl_Uf
        '
        Me.Lbl_Uf.AutoSize = True
        Me.Lbl_Uf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Uf.Location = New System.Drawing.Point(23, 83)
        Me.Lbl_Uf.Name = "Lbl_Uf"
        Me.Lbl_Uf.Size = New System.Drawing.Size(45, 15)
        Me.Lbl_Uf.TabIndex = 6
        Me.Lbl_Uf.Text = "Estado:"
        '
        'Txt_Principal_Id
        '
        Me.Txt_Principal_Id.Location = New System.Drawing.Point(508, 12)
        Me.Txt_Principal_Id.Name = "Txt_Principal_Id"
        Me.Txt_Principal_Id.ReadOnly = True
        Me.Txt_Principal_Id.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Principal_Id.TabIndex = 3
        Me.Txt_Principal_Id.TabStop = False
        Me.Txt_Principal_Id.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Descricao_Municipio
        '
        Me.Txt_Descricao_Municipio.AccessibleDescription = "Descrição do Município"
        Me.Txt_Descricao_Municipio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descricao_Municipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Municipio.Location = New System.Drawing.Point(74, 51)
        Me.Txt_Descricao_Municipio.Name = "Txt_Descricao_Municipio"
        Me.Txt_Descricao_Municipio.ReadOnly = True
        Me.Txt_Descricao_Municipio.Size = New System.Drawing.Size(466, 23)
        Me.Txt_Descricao_Municipio.TabIndex = 5
        Me.Txt_Descricao_Municipio.TabStop = False
        '
        'Lbl_Descricao_Municipio
        '
        Me.Lbl_Descricao_Municipio.AutoSize = True
        Me.Lbl_Descricao_Municipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao_Municipio.Location = New System.Drawing.Point(7, 54)
        Me.Lbl_Descricao_Municipio.Name = "Lbl_Descricao_Municipio"
        Me.Lbl_Descricao_Municipio.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao_Municipio.TabIndex = 4
        Me.Lbl_Descricao_Municipio.Text = "Descrição:"
        '
        'Txt_Id_Municipio
        '
        Me.Txt_Id_Municipio.AccessibleDescription = "Código do Município"
        Me.Txt_Id_Municipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Municipio.Location = New System.Drawing.Point(74, 22)
        Me.Txt_Id_Municipio.Name = "Txt_Id_Municipio"
        Me.Txt_Id_Municipio.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Id_Municipio.TabIndex = 1
        '
        'Lbl_Id_Municipio
        '
        Me.Lbl_Id_Municipio.AutoSize = True
        Me.Lbl_Id_Municipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Municipio.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_Id_Municipio.Name = "Lbl_Id_Municipio"
        Me.Lbl_Id_Municipio.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id_Municipio.TabIndex = 0
        Me.Lbl_Id_Municipio.Text = "Código:"
        '
        'Gbx_Cidade
        '
        Me.Gbx_Cidade.Controls.Add(Me.Btn_Chama_Cidade)
        Me.Gbx_Cidade.Controls.Add(Me.Btn_Limpar_Municipio)
        Me.Gbx_Cidade.Controls.Add(Me.Btn_Pesq_Muncipio)
        Me.Gbx_Cidade.Controls.Add(Me.Txt_Descricao_Municipio)
        Me.Gbx_Cidade.Controls.Add(Me.Txt_Id_Municipio)
        Me.Gbx_Cidade.Controls.Add(Me.Lbl_Descricao_Municipio)
        Me.Gbx_Cidade.Controls.Add(Me.Lbl_Uf)
        Me.Gbx_Cidade.Controls.Add(Me.Txt_Descricao_Uf)
        Me.Gbx_Cidade.Controls.Add(Me.Lbl_Id_Municipio)
        Me.Gbx_Cidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Cidade.Location = New System.Drawing.Point(12, 149)
        Me.Gbx_Cidade.Name = "Gbx_Cidade"
        Me.Gbx_Cidade.Size = New System.Drawing.Size(546, 112)
        Me.Gbx_Cidade.TabIndex = 2
        Me.Gbx_Cidade.TabStop = False
        Me.Gbx_Cidade.Text = "Muncípio"
        '
        'Btn_Limpar_Municipio
        '
        Me.Btn_Limpar_Municipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Limpar_Municipio.Image = CType(resources.GetObject("Btn_Limpar_Municipio.Image"), System.Drawing.Image)
        Me.Btn_Limpar_Municipio.Location = New System.Drawing.Point(153, 20)
        Me.Btn_Limpar_Municipio.Name = "Btn_Limpar_Municipio"
        Me.Btn_Limpar_Municipio.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Limpar_Municipio.TabIndex = 3
        Me.Btn_Limpar_Municipio.TabStop = False
        Me.Btn_Limpar_Municipio.UseVisualStyleBackColor = True
        '
        'Btn_Pesq_Muncipio
        '
        Me.Btn_Pesq_Muncipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Pesq_Muncipio.Image = CType(resources.GetObject("Btn_Pesq_Muncipio.Image"), System.Drawing.Image)
        Me.Btn_Pesq_Muncipio.Location = New System.Drawing.Point(130, 20)
        Me.Btn_Pesq_Muncipio.Name = "Btn_Pesq_Muncipio"
        Me.Btn_Pesq_Muncipio.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Pesq_Muncipio.TabIndex = 2
        Me.Btn_Pesq_Muncipio.TabStop = False
        Me.Btn_Pesq_Muncipio.UseVisualStyleBackColor = True
        '
        'Btn_Chama_Cidade
        '
        Me.Btn_Chama_Cidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Chama_Cidade.Image = Global.Cadastro.UI.My.Resources.Resources.add1
        Me.Btn_Chama_Cidade.Location = New System.Drawing.Point(177, 20)
        Me.Btn_Chama_Cidade.Name = "Btn_Chama_Cidade"
        Me.Btn_Chama_Cidade.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Chama_Cidade.TabIndex = 10
        Me.Btn_Chama_Cidade.TabStop = False
        Me.Btn_Chama_Cidade.UseVisualStyleBackColor = True
        '
        'frmCadastroLograDistrito
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 269)
        Me.Controls.Add(Me.Gbx_Cidade)
        Me.Controls.Add(Me.Txt_Principal_Id)
        Me.Controls.Add(Me.Gbx_Dados)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCadastroLograDistrito"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Distrito"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        Me.Gbx_Cidade.ResumeLayout(False)
        Me.Gbx_Cidade.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Novo As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Pesquisar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Descricao_Uf As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Uf As System.Windows.Forms.Label
    Friend WithEvents Txt_Descricao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao As System.Windows.Forms.Label
    Friend WithEvents Txt_Id As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id As System.Windows.Forms.Label
    Friend WithEvents Txt_Principal_Id As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Descricao_Municipio As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao_Municipio As System.Windows.Forms.Label
    Friend WithEvents Txt_Id_Municipio As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id_Municipio As System.Windows.Forms.Label
    Friend WithEvents Gbx_Cidade As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Limpar_Municipio As System.Windows.Forms.Button
    Friend WithEvents Btn_Pesq_Muncipio As System.Windows.Forms.Button
    Friend WithEvents Btn_Chama_Cidade As System.Windows.Forms.Button
End Class
