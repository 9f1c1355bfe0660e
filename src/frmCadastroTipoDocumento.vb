' Windows Forms screen for looking up, creating, updating and deleting rows of the
' `tipo_documento` table, which hold a description and an active flag. Localizar fills the fields
' from a row. txtCodigoPrincipal then holds that row's id, and its content decides whether Salvar
' builds an INSERT or an UPDATE and whether Excluir acts at all. The search button hands this form
' and the method name "Localizar" to a search window. Ctrl shortcuts press the same buttons.
' Salvar and Excluir write on the shared dbConnection between START TRANSACTION and COMMIT, and
' run ROLLBACK when an exception is caught.
Imports ADODB
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Public Class frmCadastroTipoDocumento

    ''' <summary>
    ''' Backquoted table name, concatenated as-is into every statement and passed to the search
    ''' window, so the backquotes must stay.
    ''' </summary>
    Private istrTabela As String = "`tipo_documento`"
    ''' <summary>
    ''' Used as the search window caption and, lowercased, inside the confirmation and success
    ''' messages.
    ''' </summary>
    Private istrTitulo As String = "Tipo de Documento"

    ''' <summary>
    ''' Both this handler and the Load handler use Owner, so the form must be shown with an owner.
    ''' </summary>
    Private Sub Formulario_Fechado(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Owner.BringToFront()
        Dispose()
    End Sub
    ''' <summary>
    ''' PerformClick routes each shortcut through the same button handler as a mouse click.
    ''' SuppressKeyPress keeps the letter from also reaching the focused textbox.
    ''' </summary>
    Private Sub TratamentoTeclasDeAtalho(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N : e.SuppressKeyPress = True : btNovo.PerformClick()
                Case Keys.S : e.SuppressKeyPress = True : btSalvar.PerformClick()
                Case Keys.E : e.SuppressKeyPress = True : btExcluir.PerformClick()
                Case Keys.L : e.SuppressKeyPress = True : btPesquisar.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape : e.SuppressKeyPress = True : btFechar.PerformClick()
            End Select
        End If
    End Sub
    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the form, then loads the row with id pId. If no row matches, the fields stay cleared,
    ''' so txtCodigoPrincipal is left as LimparForm set it.
    ''' </summary>
    Public Sub Localizar(ByVal pId As Integer)
        Dim strSQL As String = ""
        Dim rstTipoDocumento As New Recordset
        LimparForm(Me)

        strSQL = "SELECT * "
        strSQL &= "FROM " & istrTabela & " "
        strSQL &= "WHERE `id` = " & pId & " "

        If Consultar(strSQL, rstTipoDocumento, True, True) Then
            With rstTipoDocumento
                If .State = ADODB.ObjectStateEnum.adStateOpen Then
                    If .RecordCount > 0 Then
                        ' Zero-pads the id, so pId 42 shows as "00042". Filling txtCodigoPrincipal
                        ' here marks the form as editing an existing row.
                        txtCodigoPrincipal.Text = Format(pId, "00000")
                        txtCodigo.Text = txtCodigoPrincipal.Text
                        txtDescricao.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                        ' A NULL `ativo` is shown as checked, treating the row as active.
                        chkAtivo.Checked = IIf(IsDBNull(.Fields("ativo").Value), 1, .Fields("ativo").Value)
                    End If
                    .Close()
                End If
            End With
        End If
        txtCodigo.Select() : txtCodigo.SelectAll()
        rstTipoDocumento = Nothing
    End Sub

    Private Sub Salvar()
        Dim strMensagemErro As String = ""
        Dim strSQL As String = ""
        Dim objError As Exception
        Dim strMsg As String

        ' A non-empty message aborts before any database call.
        strMensagemErro = TestarCampos(txtDescricao)

        Try
            If strMensagemErro.Length > 0 Then
                MsgBox(strMensagemErro, MsgBoxStyle.Critical, "Erro ao salvar")
            Else
                dbConnection.Execute("START TRANSACTION")

                ' The same SET column list follows for both statements. The UPDATE gets its WHERE
                ' clause further down.
                If txtCodigoPrincipal.Text = "" Then
                    strSQL = "INSERT INTO " & istrTabela & " SET "
                Else
                    strSQL = "UPDATE " & istrTabela & " SET "
                End If

                ' Backslashes are doubled before quotes are escaped, so the backslash added for a
                ' quote isn't doubled again. For example, O'Neil becomes O\'Neil.
                strSQL &= "`descricao` = '" & txtDescricao.Text.Replace("\", "\\").Replace("'", "\'") & "', "
                strSQL &= "`data_hora_usuario` = '" & Format(GetDataHoraMySQL(), "yyyy-MM-dd HH:mm:ss") & "', "
                strSQL &= "`id_usuario` = '" & usuario.id & "', "
                strSQL &= "`ativo` = " & IIf(chkAtivo.Checked, 1, 0) & ", "
                strSQL &= "`nome_usuario` = '" & usuario.nome.Replace("\", "\\").Replace("'", "\'") & "' "

                If Not txtCodigoPrincipal.Text = "" Then
                    strSQL &= "WHERE `id` = " & txtCodigoPrincipal.Text & " "
                End If

                dbConnection.Execute(strSQL)
                ' After an insert, the new id is read and shown, so the next save of this form
                ' becomes an UPDATE of that row.
                If txtCodigoPrincipal.Text = "" Then
                    txtCodigoPrincipal.Text = Format(GetLastInsertID(istrTabela), "00000")
                    txtCodigo.Text = txtCodigoPrincipal.Text
                End If

                ' Commits only after the new id has been read.
                dbConnection.Execute("COMMIT")
                strMsg = "O registro da " & istrTitulo.ToLower() & " gravada com sucesso!"
                MsgBox(strMsg, MsgBoxStyle.Information)
            End If
            txtCodigo.Select() : txtCodigo.SelectAll()
        Catch objError
            MsgBox("Erro " & objError.Message.ToString, MsgBoxStyle.Critical, strTituloMensagem)
            dbConnection.Execute("ROLLBACK")
        End Try
    End Sub
    Private Sub ExecutarGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.GotFocus, txtCodigo.GotFocus
        sender.SelectAll()
    End Sub
    ''' <summary>
    ''' Enter loads the typed code through Localizar. CInt turns "00042" into 42. F3 opens the
    ''' search, like Ctrl+L.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCodigo.Text.Length > 0 Then
                e.SuppressKeyPress = True : Localizar(CInt(txtCodigo.Text))
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True : btPesquisar.PerformClick()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

    ''' <summary>
    ''' Records started with Novo default to active.
    ''' </summary>
    Private Sub btNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparForm(Me)
        txtCodigo.Select() : chkAtivo.Checked = True
    End Sub
    Private Sub btSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub
    Private Sub btPesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        With New Apoio.UI.frmPesquisaSimples
            .p0TituloJanelaPesquisa = "Pesquisar " & istrTitulo
            .p1FormOrigem = Me
            .p2MetodoOrigem = "Localizar"
            .p3Tabela = istrTabela
            .p4CriterioOpcional = ""
            .p5OrdemListagem = ""
            ' Three rows of header text and one-letter code. Row order matches the entries of
            ' p7ColunasLista and p8ColunasFiltro.
            .p6Colunas = New String(2, 1) {{"Código", "D"}, {"Descrição", "E"}, {"Ativo", "C"}}
            ' Shows `ativo` as Sim/Não instead of 1/0. The filter list repeats the same
            ' expressions without aliases.
            .p7ColunasLista = New String(2) {"`id` AS `id`", "`descricao`", "CONVERT(IF(`ativo`=1,'Sim','Não') USING utf8) AS `ativo`"}
            .p8ColunasFiltro = New String(2) {"`id`", "`descricao`", "CONVERT(IF(`ativo`=1,'Sim','Não') USING utf8)"}
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub
    Private Sub btExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btExcluir.Click
        Dim objError As Exception

        Try
            ' Deletes only when a record is loaded and the user answers Yes.
            If Not txtCodigoPrincipal.Text = "" Then

                If MsgBox("Tem certeza de que deseja excluir o registro da " & istrTitulo.ToLower() & ": " & txtDescricao.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
                    dbConnection.Execute("START TRANSACTION")
                    dbConnection.Execute("DELETE FROM " & istrTabela & " WHERE `id` = " & txtCodigoPrincipal.Text)
                    LimparForm(Me)
                    dbConnection.Execute("COMMIT")
                    ' Runs after the commit. MySQL raises a counter of 1 to just past the highest
                    ' remaining id, so ids freed at the top are reused.
                    dbConnection.Execute("ALTER TABLE " & istrTabela & " AUTO_INCREMENT = 1 ")
                    MsgBox("O registro da " & istrTitulo.ToLower() & " excluído com sucesso!", MsgBoxStyle.Information)
                End If
            End If
        Catch objError
            MsgBox("Erro " & objError.Message.ToString, MsgBoxStyle.Critical, strTituloMensagem)
            dbConnection.Execute("ROLLBACK")
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the owner's icon.
    ''' </summary>
    Private Sub frmCadastroTipoDocumento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = Owner.Icon
    End Sub
End Class
