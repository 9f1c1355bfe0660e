' Records which columns of a `uc` row differ from the row in `uc_temp`, and fills the form's
' lookup combo boxes from database tables. GravarHistorico reads the current `uc` row and the
' current `uc_temp` row, compares them column by column, and writes the result back into
' `uc`.`historico`. The new history is the text already in Txt_Historico plus a new entry. The
' combo loaders clear their combo, query a table ordered by `id` and add one text item per row.
' Errors are shown in a message box, preferring the last error on classMySQL.dbConnection over the
' exception message.
Imports Modulos
Imports Relatorio.UI
Imports Apoio.UI

Partial Public Class frmCadastroUC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields are paired by position, not by name, so `uc_temp` must list its columns in the same
    ''' order as `uc`. The loop runs over `uc_temp`'s field count, so `uc` needs at least that many
    ''' columns or the indexing throws into the Catch.
    ''' </summary>
    Public Sub GravarHistorico(ByVal Id As Integer)
        Dim strHistorio As String = ""
        Dim dataHoraUsuario As DateTime = classPrincipal.GetDataHoraMySQL

        Dim strSQL As String = "SELECT * FROM " & classPrincipal.strBD_MelreLia & ".`uc` WHERE `id` = " & Id
        ' This stays False unless at least one compared column differs, so an entry holding only
        ' the header is never saved.
        Dim encontrado As Boolean = False

        Dim rstUc As New ADODB.Recordset
        Dim rstTemp As New ADODB.Recordset
        Try

            If classMySQL.Consultar(strSQL, rstUc, True, True) Then
                ' Closing is only attempted when the recordset is open.
                If rstUc.State = ADODB.ObjectStateEnum.adStateOpen Then
                    If rstUc.RecordCount > 0 Then
                        ' Header line, ending in a newline. For a user id of 42,
                        ' Format(...,"000000") gives "000042", and the time is printed as
                        ' dd/MM/yyyy HH:mm:ss.
                        strHistorio = "Alterado por: `" & Format(classPrincipal.usuario.id, "000000") & " - " & classPrincipal.usuario.nome & "` em: `" & Format(dataHoraUsuario, "dd/MM/yyyy HH:mm:ss") & "`" & vbNewLine

                        If classMySQL.Consultar("SELECT * FROM " & classPrincipal.strBD_MelreLia & ".`uc_temp`", rstTemp, True, True) Then
                            If rstTemp.State = ADODB.ObjectStateEnum.adStateOpen Then
                                If rstTemp.RecordCount > 0 Then
                                    Dim intContacoesTemp As Integer = rstTemp.Fields.Count - 1
                                    For intContadorTemp As Integer = 0 To intContacoesTemp
                                        ' Values are compared as strings, so a DBNull and an empty
                                        ' string count as equal and are not logged. The
                                        ' `data_hora_usuario` and `historico` columns are skipped
                                        ' by the name they have in `uc`.
                                        If rstTemp.Fields(intContadorTemp).Value.ToString <> rstUc.Fields(intContadorTemp).Value.ToString And rstUc.Fields(intContadorTemp).Name <> "data_hora_usuario" And rstUc.Fields(intContadorTemp).Name <> "historico" Then
                                            encontrado = True
                                            ' Each change is appended on the same line, ending in
                                            ' "|", with the old value taken from `uc_temp` and the
                                            ' new one from `uc`. For example, `tensao` going from
                                            ' 220 to 380 yields "`tensao` de: `220` para: `380`|".
                                            strHistorio &= "`" & rstUc.Fields(intContadorTemp).Name & "` de: `" & rstTemp.Fields(intContadorTemp).Value.ToString & "` para: `" & rstUc.Fields(intContadorTemp).Value.ToString & "`" & "|"
                                        End If
                                    Next
                                End If
                                ' `uc_temp` is closed only on this path, where it was found open;
                                ' it is not closed when `uc` returned no rows.
                                rstTemp.Close()
                            End If
                        End If
                    End If
                    rstUc.Close()
                End If
            End If

            ' The UPDATE runs only after a difference was found, and it runs on the same
            ' connection that classMySQL uses for the queries.
            If encontrado Then
                strSQL = "UPDATE " & classPrincipal.strBD_MelreLia & ".`uc` SET `historico` = ? WHERE `id` = " & Id
                ' The base is what Txt_Historico holds now, not a fresh read of the column. If the
                ' box is out of date, the stored history is replaced by its text plus this entry.
                Dim strNovoHistorico As String = Me.Txt_Historico.Text & vbNewLine & strHistorio
                Dim cmdHistorico As New ADODB.Command
                cmdHistorico.ActiveConnection = classMySQL.dbConnection
                cmdHistorico.CommandType = ADODB.CommandTypeEnum.adCmdText
                cmdHistorico.CommandText = strSQL
                ' The history is sent as a long Unicode text parameter, so its backticks and line
                ' breaks need no escaping in the SQL. The declared size is the text length with a
                ' floor of 1.
                cmdHistorico.Parameters.Append(cmdHistorico.CreateParameter("historico", ADODB.DataTypeEnum.adLongVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(strNovoHistorico.Length, 1), strNovoHistorico))
                cmdHistorico.Execute()
            End If

        Catch ex As Exception
            ' If the connection's Errors collection has entries, the description of the last one
            ' is shown. Otherwise the .NET exception message is shown.
            Dim strErro As String = "Erro"
            With classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    strErro &= ": " & .Errors(.Errors.Count - 1).Description.ToString
                    MessageBox.Show(strErro, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            ' Only the references are dropped here; the recordsets are closed only on the normal
            ' paths above.
            rstTemp = Nothing
            rstUc = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Items read "NN - descricao", with a null id shown as "00" and a null description as an empty
    ''' text. For example, id 3 with "Direta" gives "03 - Direta".
    ''' </summary>
    Private Sub CarregaComboTipoMedicaoOutro()
        Dim rstRecordSet As New ADODB.Recordset
        Try

            Cmb_TipoMedicao.Items.Clear()

            Dim strSQL As String
            strSQL = "SELECT * FROM " & classPrincipal.strBD_MelreLia & ".`tipo_medicao_aparelho` ORDER BY `id` ASC"

            If classMySQL.Consultar(strSQL, rstRecordSet, True, True) Then
                With rstRecordSet
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do Until .EOF
                                Me.Cmb_TipoMedicao.Items.Add(Format(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value), "00") & " - " & IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value))
                                .MoveNext()
                            Loop
                            ' The first item is selected only when rows exist. An empty table
                            ' leaves the combo empty with SelectedIndex -1.
                            Me.Cmb_TipoMedicao.SelectedIndex = 0
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            Dim strErro As String = "Erro"
            With classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    strErro &= ": " & .Errors(.Errors.Count - 1).Description.ToString
                    MessageBox.Show(strErro, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rstRecordSet = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking disables the combo and clears its selection, so no measurement type stays chosen.
    ''' Checking enables it but does not restore a selection.
    ''' </summary>
    Private Sub chkSorteioAneel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSorteioAneel.CheckedChanged
        Me.Cmb_TipoMedicao.Enabled = chkSorteioAneel.Checked
        If Not chkSorteioAneel.Checked Then Me.Cmb_TipoMedicao.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Unchecking disables the text box and erases its text. Checking enables it empty.
    ''' </summary>
    Private Sub chkEmailAlternativo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEmailAlternativo.CheckedChanged
        Me.Txt_EmailAlternativo.Enabled = chkEmailAlternativo.Checked
        If Not chkEmailAlternativo.Checked Then Me.Txt_EmailAlternativo.Text = ""
    End Sub

    ''' <summary>
    ''' Items pad the id to five digits, so id 12 gives "00012 - descricao". No item is selected
    ''' after loading.
    ''' </summary>
    Private Sub CarregaComboAgrupamento()
        Dim rstRecordSet As New ADODB.Recordset
        Try

            Cmb_Agrupamento.Items.Clear()

            Dim strSQL As String
            strSQL = "SELECT * FROM " & classPrincipal.strBD_MelreLia & ".`agrupamento` ORDER BY `id` ASC"

            If classMySQL.Consultar(strSQL, rstRecordSet, True, True) Then
                With rstRecordSet
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do Until .EOF
                                Me.Cmb_Agrupamento.Items.Add(Format(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value), "00000") & " - " & IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value))
                                .MoveNext()
                            Loop
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            Dim strErro As String = "Erro"
            With classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    strErro &= ": " & .Errors(.Errors.Count - 1).Description.ToString
                    MessageBox.Show(strErro, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rstRecordSet = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Items are the raw `tensao` values without an id prefix, and a null becomes an empty text. No
    ''' item is selected after loading.
    ''' </summary>
    Private Sub CarregaComboTensao()
        Dim rstRecordSet As New ADODB.Recordset
        Try

            Cmb_Tensao.Items.Clear()

            Dim strSQL As String
            strSQL = "SELECT * FROM " & classPrincipal.strBD_MelreLia & ".`tensao` ORDER BY `id` ASC"

            If classMySQL.Consultar(strSQL, rstRecordSet, True, True) Then
                With rstRecordSet
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do Until .EOF
                                Me.Cmb_Tensao.Items.Add(IIf(IsDBNull(.Fields("tensao").Value), "", .Fields("tensao").Value))
                                .MoveNext()
                            Loop
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            Dim strErro As String = "Erro"
            With classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    strErro &= ": " & .Errors(.Errors.Count - 1).Description.ToString
                    MessageBox.Show(strErro, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rstRecordSet = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Items are the `codigo` values alone. The first one is selected when the table has rows.
    ''' </summary>
    Private Sub CarregaComboConjunto()
        Dim rstRecordSet As New ADODB.Recordset
        Try

            Cmb_Conjunto.Items.Clear()

            Dim strSQL As String
            strSQL = "SELECT * FROM " & classPrincipal.strBD_MelreLia & ".`conjunto` ORDER BY `id` ASC"

            If classMySQL.Consultar(strSQL, rstRecordSet, True, True) Then
                With rstRecordSet
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do Until .EOF
                                Me.Cmb_Conjunto.Items.Add(IIf(IsDBNull(.Fields("codigo").Value), "", .Fields("codigo").Value))
                                .MoveNext()
                            Loop
                            Me.Cmb_Conjunto.SelectedIndex = 0
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            Dim strErro As String = "Erro"
            With classMySQL.dbConnection
                If .Errors.Count > 0 Then
                    strErro &= ": " & .Errors(.Errors.Count - 1).Description.ToString
                    MessageBox.Show(strErro, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End With
        Finally
            rstRecordSet = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' The wait form is shown modeless, owned by this form, so it can be closed in Finally whatever
    ''' the outcome of the print.
    ''' </summary>
    Private Sub btnImprimeCarga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimeCarga.Click
        Dim objAguarde As New frmAguarde
        objAguarde.Show(Me)
        ' Txt_Id must hold a whole number; otherwise, or when the print fails, the error is shown.
        ' The wait form stays up until this call returns.
        Try
            ' CInt on text that is not a number throws, and that exception is caught below like a
            ' print failure.
            modImpressao.ImprimeCargaInstalada("0", CInt(Txt_Id.Text), "Consulta", "Consulta de Carga", Me, False, "0", "", "uc")
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            objAguarde.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the combo fires this event with index -1, when SelectedItem is Nothing. The guard
    ''' stops Right() and the reload from running on it.
    ''' </summary>
    Private Sub Cmb_Grupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Grupo.SelectedIndexChanged
        If Cmb_Grupo.SelectedIndex = -1 Then Exit Sub

        ' Only the last character of the chosen item is passed on to CarregaComboClasseTarifaria:
        ' an item ending in "B" yields "B", and an empty item yields "".
        Dim strUltimaLetra As String = Microsoft.VisualBasic.Right(Cmb_Grupo.SelectedItem.ToString, 1)
        classPrincipal.CarregaComboClasseTarifaria(cmb_Classe_Tarifaria, strUltimaLetra)
    End Sub
End Class
