' A Windows Forms screen for maintaining the rows of the `fx_dan_ele_eq_familia` table, which have
' an id, a description and an active flag. A record is loaded by typing its id or picking it in a
' search window, and Localizar then fills the controls from a query. Salvar validates the form,
' refuses to change rows referenced elsewhere, picks an insert or an update by checking whether
' the id exists, and runs the statement in a transaction. Excluir makes the same reference check
' before deleting. All of these work on the table named in istrTabela and on the id held in txtId.
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Public Class frmCadastroDanEleEqFamilia

#Region "Variáveis de cada form"
    ''' <summary>
    ''' The backtick-quoted table name is concatenated straight into SQL and also handed to the
    ''' shared helpers and the search window, so it must stay a valid quoted MySQL identifier.
    ''' </summary>
    Private istrTabela As String = "`fx_dan_ele_eq_familia`"
    ''' <summary>
    ''' Used in the search window title and, lowercased, in the save confirmation message.
    ''' </summary>
    Private istrTitulo As String = "Família Equipamentos Danos Elétricos " 'Alterar para cada form
    Private iblnNovo As Boolean = False
#End Region

#Region "Métodos"

#Region "Form"

    Private Sub Formulario_Carregando(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form must be shown with an owner, because both Load and FormClosed read Me.Owner.
        Me.Icon = Me.Owner.Icon 'Coloca o mesmo icone da tela principal
    End Sub

    Private Sub Formulario_Fechado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

#End Region

#Region "Geral"

    ''' <summary>
    ''' A form-level KeyDown only sees keystrokes typed into child controls when the form's
    ''' KeyPreview is on; Ctrl+N/S/E/L mirror the toolbar buttons and Esc closes.
    ''' </summary>
    Private Sub TratamentoTeclasDeAtalho(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Trata as teclas de atalho
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N
                    ' Suppressing the key stops the letter from also being typed into the focused
                    ' text box.
                    e.SuppressKeyPress = True
                    Me.tsbNovo.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    Me.tsbSalvar.PerformClick()
                Case Keys.E
                    e.SuppressKeyPress = True
                    Me.tsbExcluir.PerformClick()
                Case Keys.L
                    e.SuppressKeyPress = True
                    Me.tsbPesquisar.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Me.tsbFechar.PerformClick()
            End Select
        End If
    End Sub

    Private Sub ExecutarGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.GotFocus, txtId.GotFocus
        ' sender is late-bound here, so this handler must only be attached to controls that have
        ' SelectAll.
        sender.SelectAll()
    End Sub

    Private Sub tsbFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFechar.Click
        Me.Close()
    End Sub

#End Region

#Region "Id Registro"

    Private Sub txtId_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtId.KeyDown
        If e.KeyCode = Keys.Enter Then
            If sender.Text.Length > 0 Then
                e.SuppressKeyPress = True
                ' The text is converted to the Integer parameter of Localizar; an empty box is
                ' skipped, so Enter on a blank id does nothing.
                Me.Localizar(sender.Text)
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            Me.tsbPesquisar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the id box also runs a lookup, so a record typed and confirmed with Enter is queried
    ''' again when focus moves away.
    ''' </summary>
    Private Sub txtId_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtId.LostFocus
        If sender.Text.Length > 0 Then
            Me.Localizar(sender.Text)
        End If
    End Sub

    Private Sub txtId_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtId.KeyPress
        SomenteInteger(e.KeyChar, txtId, False)
    End Sub

#End Region

#Region "Botões"

    Private Sub tsbNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNovo.Click
        ' The form is cleared first and the active box is set afterwards, so new records start as
        ' active.
        Modulos.classPrincipal.LimparForm(Me) 'Limpa o formulário
        Me.txtId.Select() 'Deixa o foco no txtId
        Me.chkAtivo.Checked = True 'Deixa ativo o cadastro
    End Sub

    Private Sub tsbSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalvar.Click
        ' A blank id becomes "0" so that CInt in Salvar succeeds. Id 0 is not found, so the insert
        ' path runs and the real id is written back afterwards.
        If Me.txtId.Text.Trim = "" Then
            Me.txtId.Text = "0"
        End If
        Me.Salvar()
    End Sub

    Private Sub tsbExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcluir.Click
        If Me.txtId.Text.Trim = "" Then
            Me.txtId.Text = 0
        End If
        Me.Excluir()
    End Sub

    Private Sub tsbPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPesquisar.Click
        Dim objFormBusca As New Apoio.UI.frmPesquisaSimples
        'Variaveis necessárias
        With objFormBusca
            .p0TituloJanelaPesquisa = "Pesquisar " & istrTitulo
            .p1FormOrigem = Me
            ' The callback method is given by name as a string, so renaming the public Localizar
            ' would break the search window's return of a result.
            .p2MetodoOrigem = "Localizar"
            .p3Tabela = istrTabela
            '--------------------------------------------------------------
            .p4CriterioOpcional = ""
            .p5OrdemListagem = ""
            ' Captions and codes line up by position with p7ColunasLista and p8ColunasFiltro, so
            ' all three arrays must keep the same order and length.
            .p6Colunas = New String(,) {{"Código", "D"}, {"Descrição", "E"}, {"Ativo", "C"}}
            ' The active flag is shown as Sim/Não text converted to utf8; the filter list repeats
            ' the expression without the alias because MySQL does not accept select aliases in
            ' WHERE.
            .p7ColunasLista = New String() {"`id`", "`descricao`", "CONVERT(IF(`ativo`=1,'Sim','Não') USING utf8) AS `ativo`"}
            .p8ColunasFiltro = New String() {"`id`", "`descricao`", "CONVERT(IF(`ativo`=1,'Sim','Não') USING utf8)"}
            .p9RetornarResultado = True
            '--------------------------------------------------------------
            .Show(Me)
        End With
    End Sub

#End Region

    Public Sub Localizar(ByVal pId As Integer)
        ' pId is an Integer, so only a number can reach this concatenated query.
        Dim strSQL As String = "SELECT * FROM " & istrTabela & _
                                " WHERE `id` = " & pId & " "
        Dim rs As New ADODB.Recordset
        ' The form is cleared before the query, so an id with no matching row does not leave the
        ' earlier record's values on screen.
        Modulos.classPrincipal.LimparForm(Me) 'Limpa o formulário

        Try
            If Consultar(strSQL, rs, True, True) Then
                With rs
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        ' The fields are filled only when at least one row came back; otherwise
                        ' the cleared form stays as it is.
                        If .RecordCount > 0 Then
                            modPrincipal.PreencheCamposCadastro(Me, rs)
                        End If
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox("Erro " & ex.Message.ToString, MsgBoxStyle.Exclamation, strTituloMensagem)
        Finally
            rs = Nothing
        End Try
    End Sub

    Private Sub Salvar()
        Dim strChaveEstrangeira As String = ""
        Dim blnExisteCadastro As Boolean = False
        Dim strSQLGrava As String = ""

        Dim matrObjetosCadastro() As Control
        Dim strCampos As String
        Dim strResultado As String
        matrObjetosCadastro = modPrincipal.GetCamposObrigatoriosCadastro(Me, Me.istrTabela)
        ' TestarCampos returns a message for required controls that are empty; any text at all
        ' cancels the save through Exit Try.
        strCampos = TestarCampos(matrObjetosCadastro)
        strResultado = ""

        Try

            If strCampos.Length > 0 Then 'Há campos obrigatorios vazios
                MsgBox(strCampos, MsgBoxStyle.Critical, "Erro ao salvar")
                Exit Try
            End If

            ' A non-empty result names where this id is referenced, and in that case the row may
            ' not be changed.
            strChaveEstrangeira = VerificaResgistroChaveEstrangeira(Me.txtId.Text(), istrTabela)
            If strChaveEstrangeira.Trim = "" Then 'não está sendo usado
                'Testa se já existe inserido
                blnExisteCadastro = VerificaRegistroTabela("id", istrTabela, "id=" & CInt(Me.txtId.Text))
                'Formata strSQL
                strSQLGrava = modPrincipal.PreparaQuerySalvarDadosCadastro(Me, istrTabela, blnExisteCadastro, strResultado)
                ' strResultado is filled by the query builder with any error text; the SQL runs
                ' only when it stays blank.
                If strResultado.Trim = "" Then 'Se não tiver erro no processo de gerar SQL's
                    Try
                        'Executa a SQL
                        If Not strSQLGrava.Trim = "" Then
                            ' The statement is wrapped in an explicit transaction, and the inner
                            ' Catch issues ROLLBACK if any of these calls fails.
                            dbConnection.Execute("START TRANSACTION")
                            dbConnection.Execute(strSQLGrava)
                            dbConnection.Execute("COMMIT")
                            ' After an insert the new id is shown in txtId, so the next save finds
                            ' it and updates. For example, id 0 is saved as a new row, the box
                            ' then shows the new id, and saving again runs the update path for
                            ' that id.
                            If Not blnExisteCadastro Then Me.txtId.Text = GetLastInsertID(istrTabela)
                            MsgBox("O registro da " & Me.istrTitulo.ToLower & " gravada com sucesso!", MsgBoxStyle.Information)
                        End If
                    Catch ex As Exception
                        MsgBox("Erro " & ex.Message.ToString, MsgBoxStyle.Critical, strTituloMensagem)
                        dbConnection.Execute("ROLLBACK")
                    End Try
                Else 'Erro ao executar
                    MsgBox(strResultado, MsgBoxStyle.Information, strTituloMensagem)
                End If
            Else 'Não pode ser alterado, está sendo usado
                MsgBox("Este registro esta sendo usado em " & strChaveEstrangeira & ". Não pode ser alterado!", MsgBoxStyle.Information, strTituloMensagem)
            End If
        Catch ex As Exception
            MsgBox("Erro " & ex.Message.ToString, MsgBoxStyle.Critical, strTituloMensagem)
        End Try
    End Sub

    Private Sub Excluir()
        Dim strChaveEstrangeira As String = ""

        Try
            strChaveEstrangeira = VerificaResgistroChaveEstrangeira(Me.txtId.Text, istrTabela)
            If strChaveEstrangeira.Trim = "" Then 'não está sendo usado
                ' The id is passed as a value for the ? placeholder, not concatenated into the
                ' command.
                ExecutarComando("DELETE FROM " & istrTabela & " WHERE `id` = ?", CInt(Me.txtId.Text))
                ' The form is cleared once the row is deleted.
                LimparForm(Me)
            Else
                MsgBox("Este registro esta sendo usado em " & strChaveEstrangeira & ". Não pode ser excluído!", MsgBoxStyle.Information, strTituloMensagem)
                Exit Try
            End If
        Catch ex As Exception
            MsgBox("Erro " & ex.Message.ToString, MsgBoxStyle.Critical, strTituloMensagem)
            dbConnection.Execute("ROLLBACK")
        End Try
    End Sub

#End Region

End Class
