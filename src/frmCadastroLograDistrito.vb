' Windows form for creating, loading, saving and deleting district rows in `logra_distrito`, each
' tied to a municipality whose description and state text are copied onto the district row.
' Toolbar buttons and key handlers route to `Localizar`, `Salvar` and `Excluir`. `Localizar` and
' `LocalizarMunicipio` fill the text boxes from the database and are also named by string to the
' lookup forms. `Txt_Principal_Id` holds the id of the record on screen: `Salvar` turns it into an
' update or insert, and `Excluir` deletes it. Before any save or delete, `Registro_Em_Uso` checks
' whether streets or neighbourhoods still point at the district.
Imports Modulos.classPrincipal
Imports Modulos.modPesquisaSimples
Imports Modulos.classMySQL

Public Class frmCadastroLograDistrito

#Region " Barra de Opções "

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
        ' In this form's code `Txt_Principal_Id` is set only by `Localizar` and by `Salvar` after
        ' an insert, so a non-empty value is the id of the loaded record.
        If Txt_Principal_Id.Text.Length > 0 Then
            Excluir(CDbl(Txt_Principal_Id.Text))
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Pesquisar.Click
        ' The lookup form receives this form and the method name "Localizar" as plain text, so the
        ' compiler does not link them; keep the string and the method name in step when renaming.
        Dim frmPesquisaSimples As New Apoio.UI.frmPesquisaSimples
        With frmPesquisaSimples
            .p1FormOrigem = Me
            .p2MetodoOrigem = "Localizar"
            .p3Tabela = strBD_MelreLia & ".`logra_distrito`"
            .p4CriterioOpcional = ""
            ' Results are listed by state, then municipality, then district description.
            .p5OrdemListagem = "`descricao_uf` ASC, `descricao_municipio` ASC, `descricao` ASC"
            .p6Colunas = p6_logra_distrito_colunas
            .p7ColunasLista = p7_logra_distrito_colunasLista
            .p8ColunasFiltro = p8_logra_distrito_colunasFiltro
            .p9RetornarResultado = True
            .Show(Me)
        End With
    End Sub

#End Region

    Private Sub Btn_Limpar_Municipio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Limpar_Municipio.Click
        ' The state text comes from the municipality row, so it is cleared together with the
        ' municipality code and name.
        Txt_Id_Municipio.Text = ""
        Txt_Descricao_Municipio.Text = ""
        Txt_Descricao_Uf.Text = ""
    End Sub

    Private Sub Txt_Id_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id.KeyPress, Txt_Id_Municipio.KeyPress
        ' One handler serves both id boxes, so both accept integer keystrokes only.
        SomenteInteger(e.KeyChar, sender, False)
    End Sub

    Private Sub Txt_Id_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id.KeyDown
        ' Non-numeric text counts as 0, so Enter only searches for a positive id; for example "12"
        ' calls `Localizar(12)`, while an empty box does nothing.
        If (e.KeyCode = Keys.Enter) And (IIf(IsNumeric(sender.Text), sender.Text, 0) > 0) Then
            Localizar(sender.Text)
        ElseIf (e.KeyCode = Keys.F3) Then
            Tsp_Barra_Opcoes_Tsb_Pesquisar.PerformClick()
        End If
    End Sub

    Private Sub Txt_Id_Municipio_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Municipio.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Unlike the district id box, Enter on an empty or zero municipality code shows a
            ' warning instead of doing nothing.
            If (IIf(IsNumeric(sender.Text), sender.Text, 0) > 0) Then
                LocalizarMunicipio(sender.Text)
            Else : MessageBox.Show("Informe o município antes de continuar.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            Btn_Pesq_Muncipio.PerformClick()
        End If
    End Sub

    Private Sub Btn_Pesq_Muncipio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Pesq_Muncipio.Click
        Dim frmPesquisaSimples As New Apoio.UI.frmPesquisaSimples
        With frmPesquisaSimples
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

    ''' <summary>
    ''' Takes the municipality id as Double and fills the code, name and state boxes from
    ''' `logra_municipio`; `Salvar` also calls it to refresh those copies.
    ''' </summary>
    Public Sub LocalizarMunicipio(ByVal Id As Double)
        Dim retorno As Double = 0
        Dim strSQL As String = "SELECT * FROM " & strBD_MelreLia & ".`logra_municipio` WHERE `id` = " & Id
        Dim rst As New ADODB.Recordset
        Try
            ' The three municipality boxes are cleared first, so an id with no row leaves them
            ' blank. For example, code 999 with no match empties the code box, and the
            ' required-field test in `Salvar` then stops the save.
            Btn_Limpar_Municipio.PerformClick()
            If Consultar(strSQL, rst, True, True) Then
                With rst
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' A NULL id becomes 0 and NULL text becomes an empty string, so the
                            ' boxes never receive DBNull.
                            Txt_Id_Municipio.Text = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                            Txt_Descricao_Municipio.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Descricao_Uf.Text = IIf(IsDBNull(.Fields("descricao_uf").Value), "", .Fields("descricao_uf").Value)
                            'aqui passa os valores dos fields para os textbox
                        End If
                        ' The recordset is closed only when it was opened, whether or not a row
                        ' came back.
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            ' The last error on the shared ADO connection is shown when there is one; otherwise
            ' the .NET exception message is shown.
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString(), strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else : MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub

#Region " Métodos "

#Region " Localizar "

    ''' <summary>
    ''' Public so the lookup form can reach it by name; it loads one district by id into every box
    ''' on the form.
    ''' </summary>
    Public Sub Localizar(ByVal Id As Double)
        Dim strSQL As String = "SELECT * FROM " & strBD_MelreLia & ".`logra_distrito` WHERE `id` = " & Id
        Dim rst As New ADODB.Recordset
        Try
            ' The whole form is reset before the query, so an id that is not found leaves no
            ' fields from the previous record.
            LimparForm(Me)
            If Consultar(strSQL, rst, True, True) Then
                With rst
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then

                            Txt_Id.Text = IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)
                            ' The loaded id is copied to `Txt_Principal_Id`, which `Salvar` and
                            ' `Excluir` use. Typing a new value in `Txt_Id` without pressing Enter
                            ' does not change which record is saved.
                            Txt_Principal_Id.Text = Txt_Id.Text
                            Txt_Descricao.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                            Txt_Descricao_Uf.Text = IIf(IsDBNull(.Fields("descricao_uf").Value), "", .Fields("descricao_uf").Value)
                            ' The municipality code, name and state come from the district row's
                            ' own copies, not from `logra_municipio`.
                            Txt_Id_Municipio.Text = IIf(IsDBNull(.Fields("id_municipio").Value), 0, .Fields("id_municipio").Value)
                            Txt_Descricao_Municipio.Text = IIf(IsDBNull(.Fields("descricao_municipio").Value), "", .Fields("descricao_municipio").Value)

                            'aqui passa os valores dos fields para os textbox
                        End If
                        .Close()
                    End If
                End With
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString(), strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else : MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rst = Nothing
        End Try
    End Sub

#End Region

#Region " Salvar "
    ''' <summary>
    ''' Steps run in this order: refresh the municipality copies, test the required fields, check
    ''' for duplicates and use, build the SQL, then write inside a transaction. Each failed check
    ''' shows a message and stops.
    ''' </summary>
    Private Sub Salvar()
        ' The typed code is looked up again, so the copies saved with it are its own.
        If IsNumeric(Txt_Id_Municipio.Text) Then LocalizarMunicipio(CDbl(Txt_Id_Municipio.Text))
        ' The description and municipality code are required; `TestarCampos` returns the problems
        ' as text, and empty text means the form may be saved.
        Dim arrControles() As Control = {Txt_Descricao, Txt_Id_Municipio}
        Dim strMensagem As String = TestarCampos(arrControles)
        Dim isInsert As Boolean = False
        Dim isOK As Boolean = False
        Dim strSQL As String = String.Empty
        ' An empty or non-numeric principal id gives 0, and 0 means insert.
        Dim Id As Double = IIf(IsNumeric(Txt_Principal_Id.Text), Txt_Principal_Id.Text, 0)
        Try
            If strMensagem.Trim.Length > 0 Then
                MessageBox.Show(strMensagem, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Both updates and inserts run the duplicate check (the same description in the
                ' same municipality), which leaves out the row itself. The in-use check runs only
                ' for updates.
                If VerificaRegistroTabela("`id`", strBD_MelreLia & ".`logra_distrito`", "`descricao` = '" & SetStringMySql(Txt_Descricao.Text, False) & "' AND `id_municipio` = " & SetDoubleMySql(Val(Txt_Id_Municipio.Text)) & " AND `id` <> " & Id) = True Then
                    strMensagem = "O distrito " & Txt_Descricao.Text & " já está cadastrado!"
                ElseIf (Id > 0) AndAlso Registro_Em_Uso(Id) Then
                    strMensagem = "O distrito está em uso, não pode ser alterado!" & vbNewLine & "Cadastre um novo distrito e depois faça a transferência."
                End If

                ' The verb is chosen before knowing whether the save goes ahead; it is used only
                ' when no message was set.
                If (Id > 0) Then
                    strSQL = "UPDATE "
                Else
                    strSQL = "INSERT INTO "
                End If

                If (strMensagem.Trim.Length = 0) Then

                    ' MySQL accepts `SET` for both INSERT and UPDATE, so one column list serves
                    ' both. For example, Id 5 gives "UPDATE … SET … WHERE `id` = 5", and Id 0
                    ' gives "INSERT INTO … SET …". The user and timestamp are stamped on every
                    ' save.
                    strSQL &= strBD_MelreLia & ".`logra_distrito` SET " _
                            & " `descricao` = '" & SetStringMySql(Txt_Descricao.Text, False) & "'" _
                            & ", `id_municipio` = " & SetDoubleMySql(CDbl(Txt_Id_Municipio.Text)) _
                            & ", `descricao_municipio` = '" & SetStringMySql(Txt_Descricao_Municipio.Text, False) & "'" _
                            & ", `descricao_uf` = '" & SetStringMySql(Txt_Descricao_Uf.Text, False) & "'" _
                            & ", `id_usuario` = " & usuario.id _
                            & ", `data_hora_usuario` = CURRENT_TIMESTAMP()"

                    If Id > 0 Then strSQL &= " WHERE `id` = " & Id

                    ' The write and the read-back of the new id share one transaction on the
                    ' shared connection.
                    dbConnection.Execute("START TRANSACTION")
                    dbConnection.Execute(strSQL)
                    If Id = 0 Then
                        Id = GetLastInsertID(strBD_MelreLia & ".`logra_distrito`")
                        ' Both id boxes receive the new key, so a second click on Save updates
                        ' this row instead of inserting it again.
                        Txt_Principal_Id.Text = Id
                        Txt_Id.Text = Id
                    End If
                    dbConnection.Execute("COMMIT")
                    MessageBox.Show("Distrito salvo com sucesso!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(strMensagem, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString(), strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else : MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
            ' Any exception inside the Try lands here, so a write that has not been committed is
            ' undone.
            dbConnection.Execute("ROLLBACK")
        End Try
    End Sub

#End Region

#Region " Excluir "
    ''' <summary>
    ''' Deletion goes ahead only when no street or neighbourhood references the district. On success
    ''' the form is cleared, so no deleted id stays in `Txt_Principal_Id`.
    ''' </summary>
    Private Sub Excluir(ByVal Id As Double)
        Dim strSQL As String = String.Empty
        Dim rst As New ADODB.Recordset
        Try
            If Registro_Em_Uso(Id) = False Then
                strSQL = "DELETE FROM " & strBD_MelreLia & ".`logra_distrito` WHERE `id` = " & Id

                If Executar(strSQL, True, True, 0) Then
                    MessageBox.Show("Registro excluído com sucesso.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LimparForm(Me)
                End If
            Else
                MessageBox.Show("Não será possível elimiar esse cadastro, pois o mesmo está sendo utilizado!", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            With dbConnection
                If .Errors.Count > 0 Then
                    MessageBox.Show("Erro: " & .Errors(.Errors.Count - 1).Description.ToString(), strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else : MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        End Try
    End Sub


    ''' <summary>
    ''' Has no Try of its own, so query exceptions reach the Try of `Salvar` or `Excluir`. When
    ''' `Consultar` returns False the result stays False.
    ''' </summary>
    Private Function Registro_Em_Uso(ByVal Id_Distrito As Double) As Boolean
        Registro_Em_Uso = False
        Dim strSQL As String = String.Empty
        Dim rst As New ADODB.Recordset

        ' UNION ALL returns two rows, one count per table. For example, 0 streets and 2
        ' neighbourhoods give the rows (0) and (2), and the function returns True.
        strSQL = "SELECT COUNT(*) `qtde` " _
                & " FROM " & strBD_MelreLia & ".`logra_rua` " _
                & " WHERE (`id_distrito` = " & Id_Distrito & ")" _
                & " UNION ALL " _
                & "SELECT COUNT(*) `qtde` " _
                & " FROM " & strBD_MelreLia & ".`logra_bairro` " _
                & " WHERE (`id_distrito` = " & Id_Distrito & ")"

        If Consultar(strSQL, rst, True, True) Then
            With rst
                If .State = ADODB.ObjectStateEnum.adStateOpen Then
                    If .RecordCount > 0 Then
                        Do While Not .EOF
                            ' Any row with a positive count sets the result; the loop still reads
                            ' every row, and later zero counts never reset it.
                            If IIf(IsDBNull(rst.Fields("qtde").Value), 0, rst.Fields("qtde").Value) > 0 Then Registro_Em_Uso = True
                            .MoveNext()
                        Loop
                    End If
                    .Close()
                End If
            End With
        End If

    End Function

#End Region

#End Region

    ''' <summary>
    ''' Opens the city registration form owned by this one; it does not refresh the municipality
    ''' boxes here afterwards.
    ''' </summary>
    Private Sub Btn_Chama_Cidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Chama_Cidade.Click
        Dim frmCadastroLograCidade As New frmCadastroLograCidade
        frmCadastroLograCidade.Show(Me)
    End Sub

End Class
