' A Windows form for creating, finding and editing rows of the `ocorrencia_causa` table, each
' holding a description and an active flag. Localizar loads one row by id into the controls, and
' Salvar writes the controls back as either an INSERT or an UPDATE. txtCodigoPrincipal holds the
' key of the loaded row and decides which statement is built. txtCodigo is only the lookup field
' the user types into. The search button hands this form and the name "Localizar" to a search
' screen, and keyboard shortcuts trigger the same buttons.
Imports Modulos.classPrincipal
Imports Modulos.classMySQL


Public Class frmCadastroDanoEletricoCausaPerturbacao


    Private Sub frmCadastroDiaVencimento_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Owner must be set when the form is shown, otherwise this line fails on Nothing.
        Me.Owner.BringToFront()
        Me.Dispose()

    End Sub

    Private Sub btFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFechar.Click

        Me.Close()

    End Sub

    Public Sub Localizar(ByVal pIdOcorrencia As Integer)

        Dim mstrSQL As String = ""
        Dim mrstLocalizar As New ADODB.Recordset

        ' Clearing first means an id that is not found leaves an empty form with Ativo checked,
        ' ready for a new row.
        LimparForm(Me)
        chkAtivo.Checked = True

        mstrSQL = "SELECT * "
        mstrSQL &= "FROM `ocorrencia_causa` "
        mstrSQL &= "WHERE `id` = " & pIdOcorrencia & " "

        If Consultar(mstrSQL, mrstLocalizar, True, True) Then
            If mrstLocalizar.RecordCount > 0 Then
                ' The key is zero-padded to five digits; for example, id 42 shows as "00042".
                txtCodigoPrincipal.Text = Format(pIdOcorrencia, "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
                txtDescricao.Text = mrstLocalizar.Fields("descricao").Value.ToString
                chkAtivo.Checked = CBool(mrstLocalizar.Fields("ativo").Value)
            End If
        End If

        txtCodigo.Select()
        txtCodigo.SelectAll()

    End Sub

    Private Sub Salvar()

        Dim mstrConsulta As String = ""
        Dim mrstSalvar As New ADODB.Recordset
        Dim strMsg As String = ""

        ' TestarCampos returns an empty string when txtDescricao passes its checks; any other text
        ' is shown and the save is abandoned.
        strMsg = TestarCampos(New Control() {txtDescricao})

        If strMsg.Length > 0 Then
            MsgBox(strMsg, MsgBoxStyle.Critical, "Erro ao salvar")
            Exit Sub
        End If

        ' An empty key means no row is loaded yet, so a new row is inserted. MySQL's SET form lets
        ' both statements share the column list built below.
        If txtCodigoPrincipal.Text = "" Then
            mstrConsulta = "INSERT INTO `ocorrencia_causa` SET "
        Else
            mstrConsulta = "UPDATE `ocorrencia_causa` SET "
        End If

        mstrConsulta &= "`descricao` = '" & SetStringMySql(txtDescricao.Text, True) & "', "
        mstrConsulta &= "`ativo` = " & IIf(chkAtivo.Checked, 1, 0) & ", "
        ' The current user and the database time are stamped on every save; the search list shows
        ' this time as the last change.
        mstrConsulta &= "`id_usuario` = '" & usuario.id & "', "
        mstrConsulta &= "`data_hora_usuario` = '" & Format(GetDataHoraMySQL, "yyyy-MM-dd HH:mm:ss") & "' "

        If txtCodigoPrincipal.Text <> "" Then
            mstrConsulta &= " WHERE `id` = " & txtCodigoPrincipal.Text
        End If

        If Executar(mstrConsulta, True, True, 0) Then
            ' After an insert, the new id is copied into both code boxes, so saving again updates
            ' that row instead of inserting a duplicate.
            If txtCodigoPrincipal.Text = "" Then
                txtCodigoPrincipal.Text = GetLastInsertID("`ocorrencia_causa`")
                txtCodigo.Text = txtCodigoPrincipal.Text
            End If
            MsgBox("Causa de perturbação gravada com sucesso!", MsgBoxStyle.Information)
        Else
            MsgBox("Ocorreu um erro ao gravar a causa de perturbação!", MsgBoxStyle.Exclamation)
        End If

        txtCodigo.Select()
        txtCodigo.SelectAll()

    End Sub

    Private Sub ExecutarGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                        txtCodigo.GotFocus, _
                        txtDescricao.GotFocus

        ' sender is late-bound here, so every control listed in Handles must have a SelectAll
        ' method.
        sender.SelectAll()

    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' An empty code is ignored; otherwise Enter is swallowed, and the text is converted to
            ' the Integer parameter of Localizar.
            If txtCodigo.Text <> "" Then
                e.SuppressKeyPress = True
                Localizar(txtCodigo.Text)
            End If
        End If

    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' Each typed character is passed to SomenteInteger together with txtCodigo.
        SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

    Private Sub btNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparForm(Me)
        ' A new record starts as active, matching the default set in Localizar.
        chkAtivo.Checked = True
        txtDescricao.Select()
    End Sub

    Private Sub btSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btPesquisar.Click

        Dim telaPesquisa As New Apoio.UI.frmPesquisaSimples

        'Set TituloDaJanela, ComandoExecutadoAposSelecao, 
        '    TabelaDaPesquisa, ListaDeExclusao, CriterioOpcional, OrdemDaListagem, 
        '    Colunas, ColunasDaLista, ColunasDoFiltro, RetornarResultado
        telaPesquisa.p0TituloJanelaPesquisa = "Pesquisar Causa de Perturbação"
        telaPesquisa.p1FormOrigem = Me
        telaPesquisa.p2MetodoOrigem = "Localizar"
        telaPesquisa.p3Tabela = "`ocorrencia_causa`"
        telaPesquisa.p4CriterioOpcional = ""
        telaPesquisa.p5OrdemListagem = ""
        ' Column headers line up by position with the p7ColunasLista expressions.
        telaPesquisa.p6Colunas = New String(,) {{"Código", "D"}, {"Descrição", "E"}, {"Ativo", "E"}, {"Última Alteração", "E"}}
        telaPesquisa.p7ColunasLista = New String() {"`id` AS `id`", "`descricao`", "CONVERT(IF(`ativo`, 'Sim', 'Não') USING utf8) AS `ativo`", "`data_hora_usuario`"}
        ' These are the same expressions as p7ColunasLista, listed without their AS aliases.
        telaPesquisa.p8ColunasFiltro = New String() {"`id`", "`descricao`", "CONVERT(IF(`ativo`, 'Sim', 'Não') USING utf8)", "`data_hora_usuario`"}
        telaPesquisa.p9RetornarResultado = True

        telaPesquisa.Show(Me)
    End Sub

    Private Sub frmCadastroDiaVencimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Control Then
            Select Case e.KeyCode
                ' Key codes 78, 83 and 76 are N, S and L. They act only with Ctrl held and reuse
                ' the button handlers through PerformClick.
                Case 78 ' ctrl+n
                    e.SuppressKeyPress = True
                    btNovo.PerformClick()

                Case 83 ' ctrl+s
                    e.SuppressKeyPress = True
                    btSalvar.PerformClick()

                Case 76 ' ctrl+l
                    e.SuppressKeyPress = True
                    btPesquisar.PerformClick()
            End Select

        Else
            Select Case e.KeyCode
                Case 27 ' Esc
                    e.SuppressKeyPress = True
                    btFechar.PerformClick()

            End Select
        End If

    End Sub

End Class
