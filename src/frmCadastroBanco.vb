Imports ADODB
Imports Modulos
Public Class frmCadastroBanco
    ''' <summary>
    ''' Brings the owning form forward and disposes this one; it expects the form to have been shown
    ''' with an owner, since with no owner Owner is Nothing and the call fails.
    ''' </summary>
    Private Sub frmCadastroBanco_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Owner.BringToFront()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Ctrl+N, Ctrl+S, Ctrl+E and Ctrl+L trigger New, Save, Delete and Search, and Escape closes
    ''' the form; the form sees keys typed into focused child controls only when its KeyPreview is
    ''' on.
    ''' </summary>
    Private Sub TratamentoTeclasDeAtalho(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.Control) Then
            Select Case e.KeyCode
                ' SuppressKeyPress keeps the shortcut letter from also being typed into the
                ' focused text box.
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
    ''' Loads one bank by id into the controls; it is public so other code can call it with a chosen
    ''' id.
    ''' </summary>
    Public Sub Localizar(ByVal pIdBanco As Integer)
        Dim strSql As String = ""
        Dim rsBanco As ADODB.Recordset = New Recordset()

        ' Clearing first means an unknown id leaves a blank form rather than the previous record's
        ' values.
        classPrincipal.LimparForm(Me)

        strSql = "SELECT * "
        strSql += "FROM `banco` "
        strSql += "WHERE `id` = " & pIdBanco & " "
        If (classMySQL.Consultar(strSql, rsBanco, True, True)) Then
            If (rsBanco.RecordCount > 0) Then
                ' The loaded id is shown zero-padded, e.g. 42 becomes "00042"; a non-empty
                ' txtCodigoPrincipal marks the form as editing an existing row, which Salvar and
                ' btExcluir_Click depend on.
                txtCodigoPrincipal.Text = Format(pIdBanco, "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
                txtCodigoFebraban.Text = rsBanco.Fields("codigo_febraban").Value.ToString
                chkBancoPadrao.Checked = CBool(rsBanco.Fields("conta_padrao").Value)
                txtDescricao.Text = rsBanco.Fields("descricao").Value.ToString
                txtAgencia.Text = rsBanco.Fields("agencia").Value.ToString
                txtConvenio.Text = rsBanco.Fields("convenio").Value.ToString
                chkCadastroConsumidor.Checked = CBool(rsBanco.Fields("usa_cad_cons_uc").Value)
                chkParcelamento.Checked = CBool(rsBanco.Fields("baixa_parcelamento").Value)
                ' Selects the first combo item whose first character equals the stored tipo; if
                ' none matches, the combo keeps its cleared selection.
                For Each itemTipo As Object In cbxTipo.Items
                    If (Microsoft.VisualBasic.Left(itemTipo.ToString, 1) = rsBanco.Fields("tipo").Value.ToString) Then
                        cbxTipo.SelectedItem = itemTipo
                        Exit For
                    End If
                Next
            End If
        End If
        ' Closes the recordset only if the query left it open.
        If (rsBanco.State = ObjectStateEnum.adStateOpen) Then rsBanco.Close()
        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub

    ''' <summary>
    ''' Doubles backslashes, then single quotes, for use inside a quoted SQL literal, e.g. O'Ne\il
    ''' becomes O''Ne\\il.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Salvar()
        Dim strSql As String = ""
        Dim rsBanco As ADODB.Recordset = New Recordset()
        ' TestarCampos returns a message about the listed required fields; an empty string means
        ' they all passed and saving continues.
        Dim vObrig As String = classPrincipal.TestarCampos(New Control() {txtCodigoFebraban, txtDescricao, txtAgencia, txtConvenio})

        If (vObrig.Length > 0) Then
            MsgBox(vObrig, MsgBoxStyle.Critical, "Erro ao salvar")
        Else
            ' Marking this bank as default first resets conta_padrao on every row, so after the
            ' save at most this row carries the flag.
            If (chkBancoPadrao.Checked) Then
                classMySQL.Executar("UPDATE `banco` SET `conta_padrao` = 0 ", True, True, 0)
            End If

            ' An empty txtCodigoPrincipal means a new record, so MySQL's INSERT ... SET form is
            ' used with the same column list as the update.
            If (txtCodigoPrincipal.Text = "") Then
                strSql = "INSERT INTO `banco` SET "
            Else
                strSql = "UPDATE `banco` SET "
            End If
            strSql = strSql & "`codigo_febraban` = '" & EscaparSql(txtCodigoFebraban.Text) & "', "
            ' CStr of a Boolean yields True or False, which MySQL reads as 1 or 0.
            strSql = strSql & "`conta_padrao` = " & CStr(chkBancoPadrao.Checked) & ", "
            strSql = strSql & "`descricao` = '" & EscaparSql(txtDescricao.Text) & "', "
            strSql = strSql & "`agencia` = '" & EscaparSql(txtAgencia.Text) & "', "
            strSql = strSql & "`convenio` = '" & EscaparSql(txtConvenio.Text) & "', "
            ' Only the first character of the combo text is stored as tipo, matching how Localizar
            ' selects the item.
            strSql = strSql & "`tipo` = '" & Microsoft.VisualBasic.Left(cbxTipo.Text, 1) & "', "
            strSql = strSql & "`data_hora_usuario` = '" & Format(classPrincipal.GetDataHoraMySQL, "yyyy-MM-dd HH:mm:ss") & "', "
            strSql = strSql & "`id_usuario` = '" & classPrincipal.usuario.id & "' "
            strSql += ", `usa_cad_cons_uc` = " & IIf(chkCadastroConsumidor.Checked, 1, 0)
            strSql += ", `baixa_parcelamento` = " & IIf(chkParcelamento.Checked, 1, 0)
            ' The WHERE clause is added only for updates, limiting them to the loaded row.
            If (txtCodigoPrincipal.Text <> "") Then
                strSql += " WHERE `id` = " & txtCodigoPrincipal.Text & " "
            End If
            If (classMySQL.Executar(strSql, True, True, 0)) Then
                If (txtCodigoPrincipal.Text = "") Then
                    ' After an insert the new id is shown, so the next save on this form becomes
                    ' an update rather than a second insert.
                    txtCodigoPrincipal.Text = Format(classPrincipal.GetLastInsertID("banco"), "00000")
                    txtCodigo.Text = txtCodigoPrincipal.Text
                End If
                MsgBox("Banco gravado com sucesso!", MsgBoxStyle.Information)
            Else
                MsgBox("Ocorreu um erro ao gravar o banco!", MsgBoxStyle.Critical)
            End If

            txtCodigo.Select()
            txtCodigo.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Selects all text when one of these boxes gains focus; sender is used late-bound.
    ''' </summary>
    Private Sub ExecutarGotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.GotFocus, txtCodigoFebraban.GotFocus, txtDescricao.GotFocus, txtConvenio.GotFocus
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter loads the typed code, and F3 opens the search.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            If (txtCodigo.Text.Length > 0) Then
                e.SuppressKeyPress = True
                ' CInt relies on txtCodigo_KeyPress having limited input to integer characters.
                Localizar(CInt(txtCodigo.Text))
            End If
        End If
        If (e.KeyCode = Keys.F3) Then
            e.SuppressKeyPress = True
            btPesquisar.PerformClick()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        classPrincipal.SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

    ''' <summary>
    ''' Clearing the form empties txtCodigoPrincipal, so the next save inserts a new row.
    ''' </summary>
    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        classPrincipal.LimparForm(Me)
        txtCodigo.Select()
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        ' Passes this form and the name of its public Localizar method to the bank search.
        modPesquisaSimples.PesquisarBancos(Me, "Localizar", "")
    End Sub

    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click
        ' Deletion applies only when a record is loaded; after it succeeds the form is cleared, so
        ' a later save inserts.
        If (txtCodigoPrincipal.Text <> "") Then
            If (MsgBox("Tem certeza de que deseja excluir o banco `" & txtDescricao.Text & "`?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes) Then
                If (classMySQL.Executar("DELETE FROM `banco` WHERE `id` = " & txtCodigoPrincipal.Text, True, True, 0)) Then
                    classPrincipal.LimparForm(Me)
                    MsgBox("Banco excluído com sucesso!", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub
End Class
