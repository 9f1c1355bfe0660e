<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroLograRua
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
        Me.Tsp_Barra_Opcoes = New System.Windows.Forms.ToolStrip()
        Me.Tsp_Barra_Opcoes_Tsb_Salvar = New System.Windows.Forms.ToolStripButton()
        Me.Tsp_Barra_Opcoes_Tss_Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsp_Barra_Opcoes_Tsb_Fechar = New System.Windows.Forms.ToolStripButton()
        Me.Gbx_Dados = New System.Windows.Forms.GroupBox()
        Me.Txt_Cep = New System.Windows.Forms.TextBox()
        Me.Lbl_Cep = New System.Windows.Forms.Label()
        Me.Txt_Descricao = New System.Windows.Forms.TextBox()
        Me.Lbl_Descricao = New System.Windows.Forms.Label()
        Me.Gbx_Bairro = New System.Windows.Forms.GroupBox()
        Me.Btn_Limpar_Bairro = New System.Windows.Forms.Button()
        Me.Btn_Pesq_Bairro = New System.Windows.Forms.Button()
        Me.Txt_Id_Bairro = New System.Windows.Forms.TextBox()
        Me.Lbl_Id_Bairro = New System.Windows.Forms.Label()
        Me.Txt_Descricao_Bairro = New System.Windows.Forms.TextBox()
        Me.Lbl_Descricao_Bairro = New System.Windows.Forms.Label()
        Me.Txt_Descricao_Distrito = New System.Windows.Forms.TextBox()
        Me.Lbl_Descricao_Distrito = New System.Windows.Forms.Label()
        Me.Txt_Descricao_Municipio = New System.Windows.Forms.TextBox()
        Me.Lbl_Descricao_Municipio = New System.Windows.Forms.Label()
        Me.Txt_Descricao_Uf = New System.Windows.Forms.TextBox()
        Me.Lbl_Uf = New System.Windows.Forms.Label()
        Me.Tsp_Barra_Opcoes.SuspendLayout()
        Me.Gbx_Dados.SuspendLayout()
        Me.Gbx_Bairro.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tsp_Barra_Opcoes
        '
        Me.Tsp_Barra_Opcoes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Tsp_Barra_Opcoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsp_Barra_Opcoes_Tsb_Salvar, Me.Tsp_Barra_Opcoes_Tss_Separator1, Me.Tsp_Barra_Opcoes_Tsb_Fechar})
        Me.Tsp_Barra_Opcoes.Location = New System.Drawing.Point(0, 0)
        Me.Tsp_Barra_Opcoes.Name = "Tsp_Barra_Opcoes"
        Me.Tsp_Barra_Opcoes.Size = New System.Drawing.Size(570, 54)
        Me.Tsp_Barra_Opcoes.TabIndex = 0
        '
        'Tsp_Barra_Opcoes_Tsb_Salvar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Image = My.Resources.Resources.accept
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Name = "Tsp_Barra_Opcoes_Tsb_Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Size = New System.Drawing.Size(42, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.Text = "&Salvar"
        Me.Tsp_Barra_Opcoes_Tsb_Salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tsp_Barra_Opcoes_Tss_Separator1
        '
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Name = "Tsp_Barra_Opcoes_Tss_Separator1"
        Me.Tsp_Barra_Opcoes_Tss_Separator1.Size = New System.Drawing.Size(6, 54)
        '
        'Tsp_Barra_Opcoes_Tsb_Fechar
        '
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Image = My.Resources.Resources.home
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Name = "Tsp_Barra_Opcoes_Tsb_Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Size = New System.Drawing.Size(46, 51)
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.Text = "&Fechar"
        Me.Tsp_Barra_Opcoes_Tsb_Fechar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Gbx_Dados
        '
        Me.Gbx_Dados.Controls.Add(Me.Txt_Cep)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Cep)
        Me.Gbx_Dados.Controls.Add(Me.Txt_Descricao)
        Me.Gbx_Dados.Controls.Add(Me.Lbl_Descricao)
        Me.Gbx_Dados.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Dados.Location = New System.Drawing.Point(12, 57)
        Me.Gbx_Dados.Name = "Gbx_Dados"
        Me.Gbx_Dados.Size = New System.Drawing.Size(546, 86)
        Me.Gbx_Dados.TabIndex = 1
        Me.Gbx_Dados.TabStop = False
        Me.Gbx_Dados.Text = "Dados"
        '
        'Lbl_Descricao
        '
        Me.Lbl_Descricao.AutoSize = True
        Me.Lbl_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao.Location = New System.Drawing.Point(7, 25)
        Me.Lbl_Descricao.Name = "Lbl_Descricao"
        Me.Lbl_Descricao.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao.TabIndex = 0
        Me.Lbl_Descricao.Text = "Descrição:"
        '
        'Txt_Descricao
        '
        Me.Txt_Descricao.AccessibleDescription = "Descrição da Rua"
        Me.Txt_Descricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Txt_Descricao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao.Location = New System.Drawing.Point(74, 22)
        Me.Txt_Descricao.MaxLength = 255
        Me.Txt_Descricao.Name = "Txt_Descricao"
        Me.Txt_Descricao.Size = New System.Drawing.Size(466, 23)
        Me.Txt_Descricao.TabIndex = 1
        '
        'Lbl_Cep
        '
        Me.Lbl_Cep.AutoSize = True
        Me.Lbl_Cep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cep.Location = New System.Drawing.Point(37, 54)
        Me.Lbl_Cep.Name = "Lbl_Cep"
        Me.Lbl_Cep.Size = New System.Drawing.Size(31, 15)
        Me.Lbl_Cep.TabIndex = 2
        Me.Lbl_Cep.Text = "CEP:"
        '
        'Txt_Cep
        '
        Me.Txt_Cep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Cep.Location = New System.Drawing.Point(74, 51)
        Me.Txt_Cep.MaxLength = 10
        Me.Txt_Cep.Name = "Txt_Cep"
        Me.Txt_Cep.Size = New System.Drawing.Size(80, 23)
        Me.Txt_Cep.TabIndex = 3
        '
        'Gbx_Bairro
        '
        Me.Gbx_Bairro.Controls.Add(Me.Btn_Limpar_Bairro)
        Me.Gbx_Bairro.Controls.Add(Me.Btn_Pesq_Bairro)
        Me.Gbx_Bairro.Controls.Add(Me.Txt_Id_Bairro)
        Me.Gbx_Bairro.Controls.Add(Me.Lbl_Id_Bairro)
        Me.Gbx_Bairro.Controls.Add(Me.Txt_Descricao_Bairro)
        Me.Gbx_Bairro.Controls.Add(Me.Lbl_Descricao_Bairro)
        Me.Gbx_Bairro.Controls.Add(Me.Txt_Descricao_Distrito)
        Me.Gbx_Bairro.Controls.Add(Me.Lbl_Descricao_Distrito)
        Me.Gbx_Bairro.Controls.Add(Me.Txt_Descricao_Municipio)
        Me.Gbx_Bairro.Controls.Add(Me.Lbl_Descricao_Municipio)
        Me.Gbx_Bairro.Controls.Add(Me.Txt_Descricao_Uf)
        Me.Gbx_Bairro.Controls.Add(Me.Lbl_Uf)
        Me.Gbx_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gbx_Bairro.Location = New System.Drawing.Point(12, 149)
        Me.Gbx_Bairro.Name = "Gbx_Bairro"
        Me.Gbx_Bairro.Size = New System.Drawing.Size(546, 141)
        Me.Gbx_Bairro.TabIndex = 2
        Me.Gbx_Bairro.TabStop = False
        Me.Gbx_Bairro.Text = "Bairro"
        '
        'Lbl_Id_Bairro
        '
        Me.Lbl_Id_Bairro.AutoSize = True
        Me.Lbl_Id_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Id_Bairro.Location = New System.Drawing.Point(19, 25)
        Me.Lbl_Id_Bairro.Name = "Lbl_Id_Bairro"
        Me.Lbl_Id_Bairro.Size = New System.Drawing.Size(49, 15)
        Me.Lbl_Id_Bairro.TabIndex = 0
        Me.Lbl_Id_Bairro.Text = "Código:"
        '
        'Txt_Id_Bairro
        '
        Me.Txt_Id_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Id_Bairro.Location = New System.Drawing.Point(74, 22)
        Me.Txt_Id_Bairro.Name = "Txt_Id_Bairro"
        Me.Txt_Id_Bairro.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Id_Bairro.TabIndex = 1
        '
        'Btn_Pesq_Bairro
        '
        Me.Btn_Pesq_Bairro.Image = My.Resources.Resources.search1
        Me.Btn_Pesq_Bairro.Location = New System.Drawing.Point(130, 20)
        Me.Btn_Pesq_Bairro.Name = "Btn_Pesq_Bairro"
        Me.Btn_Pesq_Bairro.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Pesq_Bairro.TabIndex = 2
        Me.Btn_Pesq_Bairro.TabStop = False
        Me.Btn_Pesq_Bairro.UseVisualStyleBackColor = True
        '
        'Btn_Limpar_Bairro
        '
        Me.Btn_Limpar_Bairro.Image = My.Resources.Resources.remove1
        Me.Btn_Limpar_Bairro.Location = New System.Drawing.Point(153, 20)
        Me.Btn_Limpar_Bairro.Name = "Btn_Limpar_Bairro"
        Me.Btn_Limpar_Bairro.Size = New System.Drawing.Size(24, 25)
        Me.Btn_Limpar_Bairro.TabIndex = 3
        Me.Btn_Limpar_Bairro.TabStop = False
        Me.Btn_Limpar_Bairro.UseVisualStyleBackColor = True
        '
        'Lbl_Descricao_Bairro
        '
        Me.Lbl_Descricao_Bairro.AutoSize = True
        Me.Lbl_Descricao_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao_Bairro.Location = New System.Drawing.Point(7, 54)
        Me.Lbl_Descricao_Bairro.Name = "Lbl_Descricao_Bairro"
        Me.Lbl_Descricao_Bairro.Size = New System.Drawing.Size(61, 15)
        Me.Lbl_Descricao_Bairro.TabIndex = 4
        Me.Lbl_Descricao_Bairro.Text = "Descrição:"
        '
        'Txt_Descricao_Bairro
        '
        Me.Txt_Descricao_Bairro.AccessibleDescription = "Bairro"
        Me.Txt_Descricao_Bairro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Bairro.Location = New System.Drawing.Point(74, 51)
        Me.Txt_Descricao_Bairro.Name = "Txt_Descricao_Bairro"
        Me.Txt_Descricao_Bairro.ReadOnly = True
        Me.Txt_Descricao_Bairro.Size = New System.Drawing.Size(466, 23)
        Me.Txt_Descricao_Bairro.TabIndex = 5
        Me.Txt_Descricao_Bairro.TabStop = False
        '
        'Lbl_Descricao_Distrito
        '
        Me.Lbl_Descricao_Distrito.AutoSize = True
        Me.Lbl_Descricao_Distrito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao_Distrito.Location = New System.Drawing.Point(17, 83)
        Me.Lbl_Descricao_Distrito.Name = "Lbl_Descricao_Distrito"
        Me.Lbl_Descricao_Distrito.Size = New System.Drawing.Size(51, 15)
        Me.Lbl_Descricao_Distrito.TabIndex = 6
        Me.Lbl_Descricao_Distrito.Text = "Distrito:"
        '
        'Txt_Descricao_Distrito
        '
        Me.Txt_Descricao_Distrito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Distrito.Location = New System.Drawing.Point(74, 80)
        Me.Txt_Descricao_Distrito.Name = "Txt_Descricao_Distrito"
        Me.Txt_Descricao_Distrito.ReadOnly = True
        Me.Txt_Descricao_Distrito.Size = New System.Drawing.Size(466, 23)
        Me.Txt_Descricao_Distrito.TabIndex = 7
        Me.Txt_Descricao_Distrito.TabStop = False
        '
        'Lbl_Descricao_Municipio
        '
        Me.Lbl_Descricao_Municipio.AutoSize = True
        Me.Lbl_Descricao_Municipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Descricao_Municipio.Location = New System.Drawing.Point(4, 112)
        Me.Lbl_Descricao_Municipio.Name = "Lbl_Descricao_Municipio"
        Me.Lbl_Descricao_Municipio.Size = New System.Drawing.Size(64, 15)
        Me.Lbl_Descricao_Municipio.TabIndex = 8
        Me.Lbl_Descricao_Municipio.Text = "Município:"
        '
        'Txt_Descricao_Municipio
        '
        Me.Txt_Descricao_Municipio.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Municipio.Location = New System.Drawing.Point(74, 109)
        Me.Txt_Descricao_Municipio.Name = "Txt_Descricao_Municipio"
        Me.Txt_Descricao_Municipio.ReadOnly = True
        Me.Txt_Descricao_Municipio.Size = New System.Drawing.Size(370, 23)
        Me.Txt_Descricao_Municipio.TabIndex = 9
        Me.Txt_Descricao_Municipio.TabStop = False
        '
        'Lbl_Uf
        '
        Me.Lbl_Uf.AutoSize = True
        Me.Lbl_Uf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Uf.Location = New System.Drawing.Point(456, 112)
        Me.Lbl_Uf.Name = "Lbl_Uf"
        Me.Lbl_Uf.Size = New System.Drawing.Size(24, 15)
        Me.Lbl_Uf.TabIndex = 10
        Me.Lbl_Uf.Text = "UF:"
        '
        'Txt_Descricao_Uf
        '
        Me.Txt_Descricao_Uf.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Descricao_Uf.Location = New System.Drawing.Point(490, 109)
        Me.Txt_Descricao_Uf.Name = "Txt_Descricao_Uf"
        Me.Txt_Descricao_Uf.ReadOnly = True
        Me.Txt_Descricao_Uf.Size = New System.Drawing.Size(50, 23)
        Me.Txt_Descricao_Uf.TabIndex = 11
        Me.Txt_Descricao_Uf.TabStop = False
        '
        'frmCadastroLograRua
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 302)
        Me.Controls.Add(Me.Gbx_Bairro)
        Me.Controls.Add(Me.Gbx_Dados)
        Me.Controls.Add(Me.Tsp_Barra_Opcoes)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCadastroLograRua"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Rua"
        Me.Tsp_Barra_Opcoes.ResumeLayout(False)
        Me.Tsp_Barra_Opcoes.PerformLayout()
        Me.Gbx_Dados.ResumeLayout(False)
        Me.Gbx_Dados.PerformLayout()
        Me.Gbx_Bairro.ResumeLayout(False)
        Me.Gbx_Bairro.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tsp_Barra_Opcoes As System.Windows.Forms.ToolStrip
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tsp_Barra_Opcoes_Tss_Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tsp_Barra_Opcoes_Tsb_Fechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Gbx_Dados As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Descricao As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao As System.Windows.Forms.Label
    Friend WithEvents Txt_Cep As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cep As System.Windows.Forms.Label
    Friend WithEvents Gbx_Bairro As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_Limpar_Bairro As System.Windows.Forms.Button
    Friend WithEvents Btn_Pesq_Bairro As System.Windows.Forms.Button
    Friend WithEvents Txt_Id_Bairro As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Id_Bairro As System.Windows.Forms.Label
    Friend WithEvents Txt_Descricao_Bairro As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao_Bairro As System.Windows.Forms.Label
    Friend WithEvents Txt_Descricao_Distrito As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao_Distrito As System.Windows.Forms.Label
    Friend WithEvents Txt_Descricao_Municipio As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Descricao_Municipio As System.Windows.Forms.Label
    Friend WithEvents Txt_Descricao_Uf As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Uf As System.Windows.Forms.Label
End Class
