Imports Modulos

Public Class frmCadastroFamilia

    ''' <summary>
    ''' Método executado para quando o formulário é fechado
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub frmCadastroFamilia_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Assumes the form was shown with an owner; if it was not, Owner is Nothing and this line
        ' throws before the form is disposed.
        Owner.BringToFront()
        'Libera o formulário da memória
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The form receives these keys before the focused control because KeyPreview is set in the
    ''' designer, and SuppressKeyPress stops the key from reaching that control. Ctrl+L, not Ctrl+P,
    ''' opens the search.
    ''' </summary>
    Private Sub TratamentoTeclasDeAtalho(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N
                    e.SuppressKeyPress = True
                    btNovo.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    btSalvar.PerformClick()
                Case Keys.E
                    e.SuppressKeyPress = True
                    btExcluir.PerformClick()
                Case Keys.L
                    e.SuppressKeyPress = True
                    btPesquisar.PerformClick()
                Case Else
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    btFechar.PerformClick()
                Case Else
            End Select
        End If
    End Sub

#Region "Sub rotinas das teclas de atalho"
    ''' <summary>
    ''' Fecha o formulário
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento associado ao método</param>
    Private Sub btFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

#End Region

#Region "Métodos"
    ''' <summary>
    ''' Localiza o cadastro da família de acordo com o código fornecido
    ''' </summary>
    ''' <param name="pId">Código do cadastro da família</param>
    Sub Localizar(ByVal pId As Integer)
        Dim lSQL As String = ""
        Dim lRs As New ADODB.Recordset

        'Limpar os textbox
        classPrincipal.LimparForm(Me)

        'Montar o SQL de pesquisa
        lSQL = "SELECT * "
        lSQL &= "FROM `familia` "
        ' pId is an Integer, so only a number is placed in the WHERE clause.
        lSQL &= "WHERE `id` = " & pId & " "

        'Realizar a consulta 
        If classMySQL.Consultar(lSQL, lRs) Then
            'Testar se algum registro foi encontrado
            If lRs.RecordCount > 0 Then
                'Preencher o ID
                txtCodigoPrincipal.Text = Format(pId, "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text

                'Preencher a descrição
                txtDescricao.Text = lRs.Fields("descricao").Value.ToString

                'Verifica se o item é perecível
                If lRs.Fields("perecivel").Value = 1 Then
                    chkPerecivel.Checked = True
                    txtPrazo.Enabled = True
                    txtPrazo.Text = lRs.Fields("prazo_perecivel").Value
                Else
                    chkPerecivel.Checked = False
                    txtPrazo.Enabled = False
                    txtPrazo.Text = ""
                End If
            End If
        End If

        'Selecionar o conteúdo do código
        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub
    ''' <summary>
    ''' Salva as informações presentes no formulário
    ''' </summary>
    Private Sub Salvar()
        Dim lSQL As String = ""
        Dim lRs As New ADODB.Recordset

        'Testar se os campos obrigatórios foram preenchidos
        Dim lCampos(0) As Control
        'Campos obrigatórios
        lCampos(0) = Me.txtDescricao

        'Variável com as mensagens de erro
        Dim lErro As String = classPrincipal.TestarCampos(lCampos)

        'Testar se ocorreu erro
        If lErro.Length > 0 Then
            'Se ocorreu o erro, apresentar na tela
            MsgBox(lErro, MsgBoxStyle.Critical, "Erro ao salvar")
        Else

            ' The hidden txtCodigoPrincipal holds the id of the loaded record. When it is empty,
            ' the save is an insert; otherwise it is an update. Both use the SET form, so the same
            ' field list follows either one.
            If txtCodigoPrincipal.Text = "" Then
                'Cadastro novo
                'Gera o SQL para INSERIR um novo registro
                lSQL = "INSERT INTO `familia` SET "
            Else
                'Cadastro existente, gera um SQL para ALTERAR
                lSQL = "UPDATE `familia` SET "
            End If

            'Campos
            'Descrição
            lSQL &= "`descricao` = '" & txtDescricao.Text.Replace("\", "\\").Replace("'", "''") & "', "
            'Dados de controle de acesso
            lSQL &= "`data_hora_usuario` = '" & Format(classPrincipal.GetDataHoraMySQL, "yyyy-MM-dd HH:mm:ss") & "', "
            ' This fragment has no trailing comma because each perecivel fragment below starts
            ' with its own comma.
            lSQL &= "`id_usuario` = '" & classPrincipal.usuario.id & "' "


            If chkPerecivel.Checked Then
                lSQL &= ",perecivel=1 "
                ' With an empty shelf life the column is left out of the statement, so an update
                ' keeps the value already stored. An unchecked box also leaves prazo_perecivel
                ' untouched.
                If txtPrazo.Text.Length > 0 Then
                    lSQL &= ",prazo_perecivel=" & classPrincipal.SetDoubleMySql(txtPrazo.Text) & " "
                End If
            Else
                lSQL &= ",perecivel=0 "
            End If

            'Alterar
            If txtCodigoPrincipal.Text <> "" Then
                'Se for alterar, acrescentando um WHERE para indicar qual registro será alterado
                lSQL &= "WHERE `id` = " & txtCodigoPrincipal.Text & " "
            End If

            'Executar a instrução SQL
            If classMySQL.Executar(lSQL) Then
                'Verifica se é um novo cadastro
                If txtCodigoPrincipal.Text = "" Then
                    ' Only a new record takes its id here, padded the same way as in Localizar, so
                    ' that a second save on the same screen updates the row instead of inserting
                    ' it again.
                    txtCodigoPrincipal.Text = Format(classPrincipal.GetLastInsertID("familia"), "00000")
                    txtCodigo.Text = txtCodigoPrincipal.Text
                End If

                'Emite a mensagem
                MsgBox("Família gravada com sucesso!", MsgBoxStyle.Information)
            Else
                'Emitir mensagem de erro 
                MsgBox("Ocorreu um erro ao gravar a família!", MsgBoxStyle.Critical)
            End If

            'Selecionar o código
            txtCodigo.Select()
            txtCodigo.SelectAll()
        End If

    End Sub

#End Region

#Region "Eventos"

#Region "Eventos Genéricos"

    ''' <summary>
    ''' Seleciona todo o conteúdo do controle ao receber o foco
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub ExecutarGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.GotFocus, txtCodigo.GotFocus
        ' sender is bound late, so only controls that have SelectAll may be added to this handler.
        sender.SelectAll()
    End Sub
    ''' <summary>
    ''' Método para tratamento ao pressionar um tecla. 
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty code does nothing, and the key still reaches the text box.
            If txtCodigo.Text.Length > 0 Then
                e.SuppressKeyPress = True
                ' The text is converted to Integer for pId. A code beyond Integer's range fails
                ' that conversion, even though the box accepts up to 20 characters.
                Me.Localizar(txtCodigo.Text)
            End If
        End If

        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            btPesquisar.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Evento executado para aceitar somente códigos numéricos
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        classPrincipal.SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

#End Region

#Region "Cliques nos botões"

    ''' <summary>
    ''' Cliques no botão novo
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        'Limpa todos os textbox do formulário
        classPrincipal.LimparForm(Me)
        'Selecionar o código
        txtCodigo.Select()
    End Sub
    ''' <summary>
    ''' Clique no botão salvar
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub btSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Call Salvar()
    End Sub

    ''' <summary>
    ''' Clique no botão pesquisar
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub btPesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        ' The search receives this form and the name "Localizar", the same name as the public
        ' method above.
        Call modPesquisaSimples.PesquisarFamilia(Me, "Localizar", "")
    End Sub

    ''' <summary>
    ''' Clique no botão Excluir
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub btExcluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btExcluir.Click
        Dim lSQL As String = ""
        Dim lResposta As Integer

        'Se o código estiver preenchido, deleta o registro
        If txtCodigoPrincipal.Text <> "" Then
            'Mensagem de confirmação
            lResposta = MsgBox("Tem certeza de que deseja excluir a família `" & txtDescricao.Text & "`?", _
                                MsgBoxStyle.Question + vbYesNo, _
                                "Excluir")

            'Se a resposta for SIM
            If lResposta = MsgBoxResult.Yes Then
                'Remover o registro 
                lSQL = "DELETE FROM `familia` WHERE `id` = " & txtCodigoPrincipal.Text

                'Executar a instrução SQL
                If classMySQL.Executar(lSQL) Then
                    'Emite a mensagem, limpa os dados da tela
                    classPrincipal.LimparForm(Me)
                    MsgBox("Família excluída com sucesso!", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

#End Region

#Region "Eventos KeyPress"

    ''' <summary>
    ''' Evento executado para aceitar somente códigos numéricos
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub txtPrazo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrazo.KeyPress
        classPrincipal.SomenteInteger(e.KeyChar, txtPrazo, False)
    End Sub

#End Region

#Region "Eventos CheckedChanged"
    ''' <summary>
    ''' Evento executado para habilitar o Prazo
    ''' </summary>
    ''' <param name="sender">Objeto que invocou o método</param>
    ''' <param name="e">Evento relacionado ao método</param>
    Private Sub chkPerecivel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPerecivel.CheckedChanged
        ' Unchecking only disables the shelf-life box; it keeps any text it holds.
        If chkPerecivel.Checked Then
            txtPrazo.Enabled = True
        Else
            txtPrazo.Enabled = False
        End If
    End Sub

#End Region
#End Region
End Class
