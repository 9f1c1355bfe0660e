' Maintains neighbourhood rows in the logra_bairro table, each tied to a municipality, a district
' and a state description. A row is loaded either by typing its id and pressing Enter or through
' frmPesquisaSimples, which is handed this form and the name of one of the public methods
' Localizar, LocalizarMunicipio or LocalizarDistrito. The municipality must be chosen before the
' district, because district lookups filter on the id in Txt_Id_Municipio and loading a
' municipality clears the district boxes and then fills in one of its districts. Salvar looks the
' references up again, validates them and rejects duplicates and rows still used in logra_rua,
' then runs an INSERT or UPDATE inside a transaction. The form's text boxes are the only state the
' methods share.
Imports ADODB
Imports Apoio.UI
Imports Relatorio.UI
Imports Modulos

''' <summary>
''' Txt_Id is where the user types an id to look up, while Txt_Principal_Id holds the id of the
''' loaded row; Salvar and Excluir read only Txt_Principal_Id, and a non-numeric or empty value
''' there makes a save an insert.
''' </summary>
Public Class frmCadastroLograBairro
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
        ' Within this form, Txt_Principal_Id is written only by Localizar and after an insert, so
        ' an empty box means no stored row is loaded and the click does nothing.
        If (Txt_Principal_Id.Text.Length > 0) Then Excluir(CDbl(Txt_Principal_Id.Text))
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Pesquisar.Click
        With New frmPesquisaSimples
            .p1FormOrigem = Me
            .p2MetodoOrigem = "Localizar"
            ' Rows are listed by state, municipality, district and then name, using the shared
            ' logra_bairro column sets.
            .p3Tabela = strBD_MelreLia & ".`logra_bairro`"
            .p4CriterioOpcional = ""
            .p5OrdemListagem = "`descricao_uf` ASC, `descricao_municipio` ASC, `descricao_distrito` ASC, `descricao` ASC"
            .p6Colunas = p6_logra_bairro_colunas
            .p7ColunasLista = p7_logra_bairro_colunasLista
            .p8ColunasFiltro = p8_logra_bairro_colunasFiltro
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub

    ''' <summary>
    ''' The state box is cleared with the municipality because its value comes from the municipality
    ''' row.
    ''' </summary>
    Private Sub Btn_Limpar_Municipio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Limpar_Municipio.Click
        Txt_Id_Municipio.Text = ""
        Txt_Descricao_Municipio.Text = ""
        Txt_Descricao_Uf.Text = ""
    End Sub

    Private Sub Btn_Limpar_Distrito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Limpar_Distrito.Click
        Txt_Id_Distrito.Text = ""
        Txt_Descricao_Distrito.Text = ""
    End Sub

    Private Sub Txt_Id_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id.KeyPress, Txt_Id_Municipio.KeyPress, Txt_Id_Distrito.KeyPress
        ' One handler serves all three id boxes, so each of them passes every keystroke through
        ' SomenteInteger.
        SomenteInteger(e.KeyChar, sender, False)
    End Sub

    Private Sub Txt_Id_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id.KeyDown
        ' Non-numeric text counts as 0, so Enter on an empty box or on "abc" goes to the Else
        ' branch and does nothing there; "12" calls Localizar(12). F3 opens the search instead.
        If ((e.KeyCode = Keys.Enter) And (IIf(IsNumeric(sender.Text), sender.Text, 0) > 0)) Then
            Localizar(sender.Text)
        Else
            If e.KeyCode = Keys.F3 Then Tsp_Barra_Opcoes_Tsb_Pesquisar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Id_Municipio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Municipio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Unlike the bairro id box, Enter with a missing or zero municipality id shows a
            ' warning rather than doing nothing.
            If (IIf(IsNumeric(sender.Text), sender.Text, 0) > 0) Then
                LocalizarMunicipio(sender.Text)
            Else
                MessageBox.Show("Informe o município antes de continuar.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            If e.KeyCode = Keys.F3 Then Btn_Pesq_Muncipio.PerformClick()
        End If
    End Sub

    Private Sub Txt_Id_Distrito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Distrito.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The check is on the municipality box, not on the district box, because
            ' LocalizarDistrito matches only districts of that municipality; a non-numeric
            ' district id is then ignored without a message.
            If (IIf(IsNumeric(Txt_Id_Municipio.Text), Txt_Id_Municipio.Text, 0) > 0) Then
                If IsNumeric(sender.Text) Then LocalizarDistrito(sender.Text)
            Else
                MessageBox.Show("Informe o município antes de continuar.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            If e.KeyCode = Keys.F3 Then
                If (IIf(IsNumeric(Txt_Id_Municipio.Text), Txt_Id_Municipio.Text, 0) > 0) Then
                    Btn_Pesq_Distrito.PerformClick()
                Else
                    MessageBox.Show("Informe o município antes de continuar.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End If
    End Sub

    Private Sub Btn_Pesq_Muncipio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Pesq_Muncipio.Click
        With New frmPesquisaSimples
            .p1FormOrigem = Me
            .p2MetodoOrigem = "LocalizarMunicipio"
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

    Private Sub Btn_Pesq_Distrito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Pesq_Distrito.Click
        ' The search is limited to the chosen municipality through p4CriterioOpcional, for example
        ' "`id_municipio` = 3" when the box holds 3.
        If (IIf(IsNumeric(Txt_Id_Municipio.Text), Txt_Id_Municipio.Text, 0) > 0) Then
            With New frmPesquisaSimples
                .p1FormOrigem = Me
                .p2MetodoOrigem = "LocalizarDistrito"
                .p3Tabela = strBD_MelreLia & ".`logra_distrito`"
                .p4CriterioOpcional = "`id_municipio` = " & Txt_Id_Municipio.Text
                .p5OrdemListagem = "`descricao_uf` ASC, `descricao_municipio` ASC, `descricao` ASC"
                .p6Colunas = p6_logra_distrito_colunas
                .p7ColunasLista = p7_logra_distrito_colunasLista
                .p8ColunasFiltro = p8_logra_distrito_colunasFiltro
                .p9RetornarResultado = True
                .Show(Me)
            End With
        Else
            MessageBox.Show("Informe o município antes de continuar.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Loads a municipality into the form and then picks one of its districts. Both groups are
    ''' cleared first, so an id that is not found leaves municipality, state and district empty.
    ''' </summary>
    Public Sub LocalizarMunicipio(ByVal Id As Double)
        Dim dblId_Distrito As Double = 0
        Dim strSql As String = "SELECT * FROM " & strBD_MelreLia & ".`logra_municipio` WHERE `id` = " & CStr(Id)
        Dim rsConsulta As New ADODB.Recordset

        Try
            Btn_Limpar_Municipio.PerformClick()
            Btn_Limpar_Distrito.PerformClick()

            If classMySQL.Consultar(strSql, rsConsulta, True, True) Then
                With rsConsulta
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' Null ids become 0 and null descriptions become empty text, here and
                            ' in the other lookups.
                            Txt_Id_Municipio.Text = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                            Txt_Descricao_Municipio.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Descricao_Uf.Text = IIf(IsDBNull(.Fields("descricao_uf").Value), "", .Fields("descricao_uf").Value)
                            'Localiza Primeiro Distrito
                            dblId_Distrito = GetValorCampoTabela("`id`", strBD_MelreLia & ".`logra_distrito`", "`id_municipio` = " & CStr(Id) & " AND `descricao_uf` = '" & SetStringMySql(Txt_Descricao_Uf.Text, False) & "' LIMIT 0, 1", 0, False, "")
                            ' The district query has LIMIT 0, 1 and no ORDER BY, so whichever
                            ' matching row the database returns first is used; LocalizarDistrito
                            ' runs only when that id is above zero, otherwise the district stays
                            ' empty.
                            If dblId_Distrito > 0 Then LocalizarDistrito(dblId_Distrito)
                        End If
                        ' The recordset is closed only when it was opened, whether or not it held
                        ' a row.
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            ' The last error recorded on the ADODB connection is shown in preference to the .NET
            ' exception text, since database failures surface there; the other methods report
            ' errors the same way.
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            ' Only the local reference is dropped, in every outcome of the Try.
            rsConsulta = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The district must belong to the municipality in Txt_Id_Municipio. Val turns an empty or
    ''' non-numeric box into 0, giving "`id_municipio` = 0". The district boxes are cleared first,
    ''' so a district from another municipality leaves them empty.
    ''' </summary>
    Public Sub LocalizarDistrito(ByVal Id As Double)
        Dim strSql As String = "SELECT * FROM " & strBD_MelreLia & ".`logra_distrito` WHERE `id` = " & CStr(Id) & " AND `id_municipio` = " & CStr(Val(Txt_Id_Municipio.Text))
        Dim rsConsulta As New ADODB.Recordset

        Try
            Btn_Limpar_Distrito.PerformClick()

            If classMySQL.Consultar(strSql, rsConsulta, True, True) Then
                With rsConsulta
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Id_Distrito.Text = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                            Txt_Descricao_Distrito.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rsConsulta = Nothing
        End Try
    End Sub

    Public Sub Localizar(ByVal Id As Double)
        ' The municipality, district and state names come from the copies stored in the bairro row
        ' itself, not from their own tables.
        Dim strSql As String = "SELECT * FROM " & strBD_MelreLia & ".`logra_bairro` WHERE `id` = " & CStr(Id)
        Dim rsConsulta As New ADODB.Recordset

        Try
            ' The form is cleared before querying, so an id that is not found leaves an empty form
            ' rather than the previous record.
            LimparForm(Me)

            If classMySQL.Consultar(strSql, rsConsulta, True, True) Then
                With rsConsulta
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Txt_Id.Text = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                            ' Copying the loaded id here is what makes the next Salvar run an
                            ' UPDATE for this row.
                            Txt_Principal_Id.Text = Txt_Id.Text
                            Txt_Descricao.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)

                            Txt_Descricao_Uf.Text = IIf(IsDBNull(.Fields("descricao_uf").Value), "", .Fields("descricao_uf").Value)
                            Txt_Id_Municipio.Text = IIf(IsDBNull(.Fields("id_municipio").Value), 0, .Fields("id_municipio").Value)
                            Txt_Descricao_Municipio.Text = IIf(IsDBNull(.Fields("descricao_municipio").Value), "", .Fields("descricao_municipio").Value)

                            Txt_Id_Distrito.Text = IIf(IsDBNull(.Fields("id_distrito").Value), 0, .Fields("id_distrito").Value)
                            Txt_Descricao_Distrito.Text = IIf(IsDBNull(.Fields("descricao_distrito").Value), "", .Fields("descricao_distrito").Value)

                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rsConsulta = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Saves the form in a fixed order: references are looked up again, required fields are tested,
    ''' then the duplicate and in-use checks run, and only then is the SQL executed.
    ''' </summary>
    Private Sub Salvar()
        ' The typed codes are looked up again, so the copies saved with them are their own.
        Dim strIdDistrito As String = Txt_Id_Distrito.Text
        ' The district id was saved first because LocalizarMunicipio clears the district boxes and
        ' may load a different district. The next line restores the typed one, or leaves it empty
        ' if that district is not in the municipality.
        If IsNumeric(Txt_Id_Municipio.Text) Then LocalizarMunicipio(CDbl(Txt_Id_Municipio.Text))
        If IsNumeric(strIdDistrito) Then LocalizarDistrito(CDbl(strIdDistrito))
        ' Any text returned by TestarCampos stops the save and is shown as a warning.
        Dim ctrls() As Control = {Txt_Descricao, Txt_Id_Municipio, Txt_Id_Distrito}
        Dim msgErro As String = TestarCampos(ctrls)
        Dim existeRegistro As Boolean = False
        Dim existeRegistroUso As Boolean = False
        Dim strSql As String = String.Empty
        ' 0 marks a new row, and every later step branches on it: UPDATE versus INSERT, the in-use
        ' check, the WHERE clause and reading back the new id.
        Dim dblId As Double = IIf(IsNumeric(Txt_Principal_Id.Text), Txt_Principal_Id.Text, 0)

        Try
            If msgErro.Trim.Length > 0 Then
                MessageBox.Show(msgErro, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else

                ' Both updates and inserts run the duplicate check, which leaves out the row
                ' itself. The street-reference check runs only for updates.
                'verifica se já foi cadastrado 
                If VerificaRegistroTabela("`id`", strBD_MelreLia & ".`logra_bairro`", "`descricao` = '" & SetStringMySql(Txt_Descricao.Text, False) & "' AND `id_municipio` = " & CStr(Val(Txt_Id_Municipio.Text)) & " AND `id_distrito` =" & CStr(Val(Txt_Id_Distrito.Text)) & " AND `id` <> " & dblId) Then
                    ' Example: when editing id 7 named "Centro" with municipality 3 and district
                    ' 5, only another row with the same three values counts, because of "`id` <>
                    ' 7"; for a new row the filter is "`id` <> 0".
                    msgErro = "O bairro " & Txt_Descricao.Text & " já está cadastrado!"
                ElseIf dblId > 0 AndAlso Registro_Em_Uso(dblId) Then
                    'Verificar se o registro já está sendo utilizado
                    msgErro = "O bairro está em uso, não pode ser alterado!" & vbCrLf & "Cadastre um novo bairro e depois faça a transferência."
                End If

                ' Both statements share the SET column list that follows, using MySQL's INSERT ...
                ' SET form.
                If dblId > 0 Then
                    strSql = "UPDATE "
                Else
                    strSql = "INSERT INTO "
                End If

                If msgErro.Trim.Length = 0 Then

                    strSql &= strBD_MelreLia & ".`logra_bairro` SET " & _
                            " `descricao` = '" & SetStringMySql(Txt_Descricao.Text, False) & "', " & _
                            "`id_municipio` = " & SetDoubleMySql(Txt_Id_Municipio.Text) & ", " & _
                            "`descricao_municipio` = '" & SetStringMySql(Txt_Descricao_Municipio.Text, False) & "', " & _
                            "`id_distrito` = " & SetDoubleMySql(Txt_Id_Distrito.Text) & ", " & _
                            "`descricao_distrito` = '" & SetStringMySql(Txt_Descricao_Distrito.Text, False) & "', " & _
                            "`descricao_uf` = '" & SetStringMySql(Txt_Descricao_Uf.Text, False) & "', " & _
                            "`id_usuario` = " & usuario.id & ", " & _
                            "`data_hora_usuario` = CURRENT_TIMESTAMP()"
                    ' Only an update gets a WHERE clause; an insert keeps the bare SET list.
                    If dblId > 0 Then strSql &= " WHERE `id` = " & dblId

                    ' The statement and the read of the new id run inside one transaction, and the
                    ' Catch below rolls it back.
                    classMySQL.dbConnection.Execute("START TRANSACTION")

                    classMySQL.dbConnection.Execute(strSql)

                    If dblId = 0 Then
                        ' The new id is written to both boxes, so a second save of the same form
                        ' updates this row instead of inserting another.
                        dblId = GetLastInsertID(strBD_MelreLia & ".`logra_bairro`")
                        Txt_Principal_Id.Text = dblId
                        Txt_Id.Text = dblId

                    Else

                    End If

                    ' The success message appears only after the COMMIT has run without raising.
                    classMySQL.dbConnection.Execute("COMMIT")
                    MessageBox.Show("Bairro salvo com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(msgErro, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If

        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
            ' ROLLBACK runs for any exception in the Try, after the message has been shown.
            classMySQL.dbConnection.Execute("ROLLBACK")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a bairro only if no logra_rua row points to it. The result of classMySQL.Executar
    ''' decides whether the success message appears and the form is cleared.
    ''' </summary>
    Private Sub Excluir(ByVal Id As Double)
        Dim strSql As String = String.Empty
        Dim rsConsulta As New ADODB.Recordset

        Try
            'Verificar se o registro já está sendo utilizado
            If Not Registro_Em_Uso(Id) Then
                strSql = "DELETE FROM " & strBD_MelreLia & ".`logra_bairro` WHERE `id` = " & CStr(Id)
                If classMySQL.Executar(strSql, True, True, 0) Then
                    MessageBox.Show("Registro excluído com sucesso.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LimparForm(Me)
                End If
            Else
                MessageBox.Show("Não será possível elimiar esse cadastro, pois o mesmo está sendo utilizado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            With classMySQL.dbConnection
                If (.Errors.Count > 0) Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub

    ''' <summary>
    ''' Counts the logra_rua rows with this id_bairro and returns True when there is at least one,
    ''' for example 2 streets gives True. A failed query, a recordset that is not open or a null
    ''' count all give False.
    ''' </summary>
    Private Function Registro_Em_Uso(ByVal Id_Bairro As Double) As Boolean
        Dim ResultadoQuery As Boolean = False
        Dim strSql As String = String.Empty
        Dim rsConsulta As New ADODB.Recordset

        'Verificar se o registro já está sendo utilizado
        strSql = "SELECT COUNT(*) `qtde`  FROM " & strBD_MelreLia & ".`logra_rua` " & _
            " WHERE (`id_bairro` = " & CStr(Id_Bairro) & ")"

        If classMySQL.Consultar(strSql, rsConsulta, True, True) Then
            With rsConsulta
                If .State = ADODB.ObjectStateEnum.adStateOpen Then
                    If .RecordCount > 0 Then
                        ResultadoQuery = IIf(IsDBNull(.Fields("qtde").Value), 0, .Fields("qtde").Value) > 0
                    End If
                    .Close()
                End If
            End With
        End If
        Return ResultadoQuery
    End Function

    Private Sub Btn_Chama_Cidade_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Chama_Cidade.Click
        ' Show with an owner opens the form without blocking, so this form stays usable while the
        ' other one is open.
        With New frmCadastroLograCidade
            .Show(Me)
        End With
    End Sub

    Private Sub Btn_Chama_Distrito_Click(sender As System.Object, e As System.EventArgs) Handles Btn_Chama_Distrito.Click
        ' Opened the same way, without blocking and with this form as owner.
        With New frmCadastroLograDistrito
            .Show(Me)
        End With
    End Sub
End Class
