' Maintains the municipality table logra_municipio, where each row holds a name and a state,
' through a form whose toolbar, id box and search window feed four routines. Localizar loads one
' row by id into the text boxes and copies that id into Txt_Principal_Id. Salvar and Excluir read
' Txt_Principal_Id to decide which row to update or delete, so loading or saving must come before
' either acts on an existing row. Registro_Em_Uso counts references from the street, neighbourhood
' and district tables, and a non-zero count blocks both editing and deletion.
Imports Apoio.UI
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Public Class frmCadastroLograCidade

#Region " Eventos Click da Barra de Opções "

    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click

        Me.Close()

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click

        LimparForm(Me)

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click

        Salvar()

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Excluir.Click

        ' In this form, Txt_Principal_Id is filled only by Localizar and by Salvar after an
        ' insert, so deletion works only on a row that was loaded or has just been saved.
        If Txt_Principal_Id.Text.Length > 0 Then Excluir(Txt_Principal_Id.Text)

    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Pesquisar.Click
        ' The search window receives this form and the name "Localizar", the only public method
        ' here, and lists rows sorted by state and then by name.
        With New frmPesquisaSimples
            .p1FormOrigem = Me
            .p2MetodoOrigem = "Localizar"
            .p3Tabela = strBD_MelreLia & ".`logra_municipio`"
            .p4CriterioOpcional = ""
            .p5OrdemListagem = "`descricao_uf` ASC, `descricao` ASC"
            .p6Colunas = p6_logra_municipio_colunas
            .p7ColunasLista = p7_logra_municipio_colunasLista
            .p8ColunasFiltro = p8_logra_municipio_colunasFiltro
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub

#End Region

#Region " Eventos do Txt_Id "

    Private Sub Txt_Id_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id.KeyPress

        SomenteInteger(e.KeyChar, sender, False)

    End Sub

    Private Sub Txt_Id_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id.KeyDown

        ' A non-numeric text becomes 0 through IIf, so Enter triggers no lookup; for example "12"
        ' loads id 12, while "abc" or "0" loads nothing. F3 opens the same search as the toolbar
        ' button.
        If e.KeyCode = Keys.Enter And IIf(IsNumeric(sender.Text), sender.Text, 0) > 0 Then

            Localizar(sender.Text)

        ElseIf e.KeyCode = Keys.F3 Then

            Tsp_Barra_Opcoes_Tsb_Pesquisar.PerformClick()

        End If

    End Sub

#End Region

#Region " Outros Métodos "

    ''' <summary>
    ''' The form is cleared before the query, so an id that matches no row leaves the form empty.
    ''' Null columns are shown as 0 or as an empty string.
    ''' </summary>
    Public Sub Localizar(ByVal Id As Double)

        Dim strSQL As String = "SELECT * FROM " & strBD_MelreLia & ".`logra_municipio` WHERE `id` = " & Id
        Dim rstResultado As New ADODB.Recordset

        Try

            LimparForm(Me)

            If Consultar(strSQL, rstResultado, True, True) Then

                With rstResultado

                    If .State = ADODB.ObjectStateEnum.adStateOpen Then

                        If .RecordCount > 0 Then

                            Txt_Id.Text = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                            ' Txt_Principal_Id keeps the id of the loaded row, so later edits to
                            ' Txt_Id do not change which row Salvar or Excluir will touch.
                            Txt_Principal_Id.Text = Txt_Id.Text
                            Txt_Descricao.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Descricao_Uf.Text = IIf(IsDBNull(.Fields("descricao_uf").Value), "", .Fields("descricao_uf").Value)

                        End If

                        .Close()

                    End If

                End With

            End If

        Catch ex As Exception

            ' The message shows the description of the most recent ADO connection error when there
            ' is one, and the .NET exception text otherwise.
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        Finally

            rstResultado = Nothing

        End Try

    End Sub

    Private Sub Salvar()

        ' TestarCampos returns a non-blank message when a required field fails its check, and the
        ' save then stops at the warning below.
        Dim strObrigatorios() As Control = {Txt_Descricao, Txt_Descricao_Uf}
        Dim strMensagem As String = TestarCampos(strObrigatorios)
        Dim blnBolCancela As Boolean = False
        Dim blnNovoRegistro As Boolean = False
        Dim strSQL As String = String.Empty
        ' The target row comes from Txt_Principal_Id, not from Txt_Id. An empty or non-numeric
        ' value gives 0, which selects an INSERT.
        Dim Id As Double = IIf(IsNumeric(Txt_Principal_Id.Text), Txt_Principal_Id.Text, 0)

        Try

            If strMensagem.Trim.Length > 0 Then

                MessageBox.Show(strMensagem, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            Else

                ' The save is refused if another row with the same name and state exists, or, on
                ' update, if streets, neighbourhoods or districts reference this id.
                If VerificaRegistroTabela("`id`", _
                strBD_MelreLia & ".`logra_municipio`", _
                "`descricao` = '" & SetStringMySql(Txt_Descricao.Text, False) & "' AND `descricao_uf` = '" & SetStringMySql(Txt_Descricao_Uf.Text, False) & "' AND `id` <> " & Id) Then
                    ' The `id` <> Id filter excludes the row being edited from the duplicate
                    ' check. When inserting, Id is 0, so every row whose id is not 0 is compared.
                    strMensagem = "O municipio " & Txt_Descricao.Text & " já está cadastrado!"
                ElseIf Id > 0 AndAlso Registro_Em_Uso(Id) Then
                    strMensagem = "O municipio está em uso, não pode ser alterado!" & vbNewLine & _
                    "Cadastre um novo endereço e depois faça a transferência."
                End If

                ' The verb is chosen even when a message is pending, but the statement is only
                ' completed and run when strMensagem is blank.
                If Id > 0 Then

                    strSQL = "UPDATE "

                Else

                    strSQL = "INSERT INTO "

                End If

                If strMensagem.Trim.Length = 0 Then

                    ' MySQL accepts the SET column list for both INSERT and UPDATE, so one clause
                    ' serves both cases. Each save also stamps the current user's id and the
                    ' server time.
                    strSQL &= strBD_MelreLia & ".`logra_municipio` SET " & " " & _
                    "`descricao` = '" & SetStringMySql(Txt_Descricao.Text, False) & "', " & _
                    "`descricao_uf` = '" & SetStringMySql(Txt_Descricao_Uf.Text, False) & "', " & _
                    "`id_usuario` = " & usuario.id & ", " & _
                    "`data_hora_usuario` = CURRENT_TIMESTAMP()"

                    If Id > 0 Then

                        strSQL &= " WHERE `id` = " & Id

                    End If

                    ' The insert and the read of the generated id happen between START TRANSACTION
                    ' and COMMIT, on the same connection.
                    dbConnection.Execute("START TRANSACTION")

                    dbConnection.Execute(strSQL)

                    If Id = 0 Then

                        ' The new id is written into both boxes, so a second click on Save updates
                        ' this row instead of inserting another one.
                        Id = GetLastInsertID(strBD_MelreLia & ".`logra_municipio`")
                        Txt_Principal_Id.Text = Id
                        Txt_Id.Text = Id

                    End If

                    dbConnection.Execute("COMMIT")

                    MessageBox.Show("Municipio salvo com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else

                    MessageBox.Show(strMensagem, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End If

            End If

        Catch ex As Exception

            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

            ' The rollback runs after the error message is shown, for any exception raised inside
            ' the Try block.
            dbConnection.Execute("ROLLBACK")

        End Try

    End Sub

    ''' <summary>
    ''' The usage check runs first. The form is cleared only when Executar reports success, so after
    ''' a failed delete the loaded values stay on screen.
    ''' </summary>
    Private Sub Excluir(ByVal Id As Double)

        Dim strMensagem As String = String.Empty
        Dim rstResultado As New ADODB.Recordset

        Try

            If Not Registro_Em_Uso(Id) Then

                If Executar("DELETE FROM " & strBD_MelreLia & ".`logra_municipio` WHERE `id` = " & Id, True, True, 0) Then

                    MessageBox.Show("Registro excluído com sucesso.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LimparForm(Me)

                End If

            Else

                MessageBox.Show("Não será possível elimiar esse cadastro, pois o mesmo está sendo utilizado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If

        Catch ex As Exception

            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & dbConnection.Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With

        End Try

    End Sub

    ''' <summary>
    ''' The three per-table counts are combined by UNION ALL and added by the outer SUM. For
    ''' example, 2 streets, 0 neighbourhoods and 1 district give 3, which returns True.
    ''' </summary>
    Private Function Registro_Em_Uso(ByVal Id_Municipio As Double) As Boolean

        Dim blnBolResultado As Boolean = False
        Dim strSQL As String = String.Empty
        Dim rstClientes As New ADODB.Recordset

        strSQL = "SELECT SUM(`qtde`) `qtde` FROM (" & _
        "SELECT COUNT(*) `qtde` " & _
        " FROM " & strBD_MelreLia & ".`logra_rua` " & _
        " WHERE (`id_municipio` = " & Id_Municipio & ")" & _
        " UNION ALL " & _
        "SELECT COUNT(*) `qtde` " & _
        " FROM " & strBD_MelreLia & ".`logra_bairro`" & _
        " WHERE (`id_municipio` = " & Id_Municipio & ")" & _
        " UNION ALL " & _
        "SELECT COUNT(*) `qtde` " & _
        " FROM " & strBD_MelreLia & ".`logra_distrito`" & _
        " WHERE (`id_municipio` = " & Id_Municipio & ")) `t`"

        If Consultar(strSQL, rstClientes, True, True) Then

            With rstClientes

                If .State = ADODB.ObjectStateEnum.adStateOpen Then

                    If .RecordCount > 0 Then

                        ' A null sum is treated as 0. If Consultar fails or the recordset is not
                        ' open, the result stays False.
                        blnBolResultado = IIf(IsDBNull(.Fields("qtde").Value), 0, .Fields("qtde").Value) > 0

                    End If

                    .Close()

                End If

            End With

        End If

        Return blnBolResultado

    End Function

#End Region

End Class
