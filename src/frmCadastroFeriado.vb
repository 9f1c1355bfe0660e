#Region "Imports"
Imports Modulos.classPrincipal
Imports Modulos.classMySQL
Imports System.Windows.Forms
Imports Relatorio.UI
Imports ADODB
#End Region

''' <summary>
''' Form for creating, editing and deleting rows of the `feriados` table. txtCodigoPrincipal is
''' empty for a new record and holds the zero-padded id of a loaded one. That value decides whether
''' Salvar inserts or updates and whether delete is allowed.
''' </summary>
Public Class frmCadastroFeriado

    ''' <summary>
    ''' Brings the owning form forward, then disposes this one. Owner must be set (the form shown
    ''' with an owner), otherwise the first line throws.
    ''' </summary>
    Private Sub frmCadastroBanco_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Owner.BringToFront()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Ctrl+N/S/E/L trigger the New, Save, Delete and Search buttons, and Escape closes the form.
    ''' SuppressKeyPress keeps the key from also reaching the focused control.
    ''' </summary>
    Private Sub TratamentoTeclasDeAtalho(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' Loads one holiday by id into the form. PesquisarFeriados is given this method's name as
    ''' text, so the name and signature must stay in step with that call. LimparForm runs first, so
    ''' an unknown id leaves a blank form. For example, pId 42 shows "00042" in the code field.
    ''' </summary>
    Public Sub Localizar(ByVal pId As Integer)

        Dim strSQL As String = ""
        Dim rsLocalizar As New ADODB.Recordset

        LimparForm(Me)

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM `feriados` "
        strSQL = strSQL & "WHERE `id` = " & pId & " "

        If Consultar(strSQL, rsLocalizar, True, True) Then
            If rsLocalizar.RecordCount > 0 Then
                txtCodigoPrincipal.Text = Format(pId, "00000")
                dtpData.Value = Format(rsLocalizar!data.Value, "dd/MM/yyyy")
                txtDescricao.Text = rsLocalizar!descricao.Value.ToString()
                ' A NULL id_municipio converts to an empty string, so the municipality lookup is
                ' skipped and its fields stay cleared.
                If rsLocalizar!id_municipio.Value.ToString() <> "" Then
                    LocalizarMunicipio(CInt(rsLocalizar!id_municipio.Value.ToString()), True)
                End If
                ' The stored type letter maps to a combo index, so the cbxTipo items must stay in
                ' the order F, E, M. Any other letter leaves the selection as LimparForm left it.
                Select Case rsLocalizar!tipo.Value.ToString()
                    Case "F" : cbxTipo.SelectedIndex = 0
                    Case "E" : cbxTipo.SelectedIndex = 1
                    Case "M" : cbxTipo.SelectedIndex = 2
                End Select
            End If
        End If

        txtDescricao.Select()
        txtDescricao.SelectAll()

    End Sub

    ''' <summary>
    ''' Validates the form, then builds a MySQL INSERT ... SET or UPDATE ... SET with the same
    ''' column list, depending on whether a record is loaded.
    ''' </summary>
    Private Sub Salvar()

        Dim sSQL As String = ""
        Dim rsSalvar As New ADODB.Recordset

        ' Only the description is passed to TestarCampos. A non-empty message aborts the save.
        Dim _controles(0) As Control : _controles(0) = txtDescricao


        Dim strMsgErroCampo As String = TestarCampos(_controles)
        If strMsgErroCampo.Length > 0 Then
            MsgBox(strMsgErroCampo, MsgBoxStyle.Critical, "Erro ao salvar")
            Exit Sub
        End If


        If txtCodigoPrincipal.Text = "" Then
            sSQL = "INSERT INTO `feriados` SET "
        Else
            sSQL = "UPDATE `feriados` SET "
        End If

        sSQL = sSQL & "`data` = '" & Format(dtpData.Value, "yyyy-MM-dd") & "', "
        ' Backslashes are doubled before quotes are escaped. In the other order, the backslash
        ' added for each quote would be doubled too.
        sSQL = sSQL & "`descricao` = '" & txtDescricao.Text.Replace("\", "\\").Replace("'", "\'") & "', "
        ' The stored type is the first character of the combo text, so the item texts must begin
        ' with F, E or M to match the mapping in Localizar.
        sSQL = sSQL & "`tipo` = '" & Microsoft.VisualBasic.Left(cbxTipo.Text, 1) & "' "

        ' An empty municipality field stores NULL rather than an empty string.
        If Len(txtIdMunicipio.Text) > 0 Then
            sSQL = sSQL & ", `id_municipio` = '" & txtIdMunicipio.Text.Replace("\", "\\").Replace("'", "\'") & "' "
        Else
            sSQL = sSQL & ", `id_municipio` = NULL "
        End If

        ' The padded code goes into the SQL as a numeric literal, so "00042" matches id 42.
        If txtCodigoPrincipal.Text <> "" Then
            sSQL = sSQL & "WHERE `id` = " & txtCodigoPrincipal.Text & " "
        End If

        ' After a successful save, btNovo clears the form, so it returns to the blank new-record
        ' state.
        If Executar(sSQL, True, True, 0) Then
            If txtCodigoPrincipal.Text = "" Then
                txtCodigoPrincipal.Text = Format(GetLastInsertID("feriados"), "00000")
            End If
            MsgBox("Feriado gravado com sucesso!", MsgBoxStyle.Information)
            btNovo.PerformClick()
        Else
            MsgBox("Ocorreu um erro ao gravar o Feriado!", MsgBoxStyle.Critical)
        End If
        txtDescricao.Select()
    End Sub

    ''' <summary>
    ''' Selects the whole description whenever it gains focus. sender is used late-bound.
    ''' </summary>
    Private Sub ExecutarGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescricao.GotFocus
        sender.SelectAll()
    End Sub

    ''' <summary>
    ''' F3 in the municipality code opens the municipality search. The Enter key on the same box is
    ''' handled separately in txtIdMunicipio_KeyDown.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIdMunicipio.KeyDown
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            btLocalizarMunicipio.PerformClick()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdMunicipio.KeyPress
        SomenteInteger(e.KeyChar, txtIdMunicipio, False)
    End Sub

    ''' <summary>
    ''' Also invoked after a successful save. It resets the type to the first item.
    ''' </summary>
    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparForm(Me)
        cbxTipo.Focus()
        cbxTipo.SelectedIndex = 0
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        PesquisarFeriados(Me, "Localizar", "")
    End Sub

    ''' <summary>
    ''' Runs only when a record is loaded and the user confirms. The form is cleared only if the
    ''' DELETE succeeds.
    ''' </summary>
    Private Sub btExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluir.Click

        Dim sSQL As String = ""

        If txtCodigoPrincipal.Text <> "" Then
            If MsgBox("Tem certeza de que deseja excluir o feriado `" & txtDescricao.Text & "`?", _
                      MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Excluir") = MsgBoxResult.Yes Then
                sSQL = "DELETE FROM `feriados` WHERE `id` = " & txtCodigoPrincipal.Text

                If Executar(sSQL, True, True, 0) Then
                    LimparForm(Me)
                    MsgBox("Feriado excluído com sucesso!", MsgBoxStyle.Information)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens the municipality search without blocking, with this form as owner. LocalizarMunicipio
    ''' is passed by name, so renaming or changing that public method must be matched in this
    ''' string.
    ''' </summary>
    Private Sub btLocalizarMunicipio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLocalizarMunicipio.Click

        Dim _frm As New Apoio.UI.frmPesquisaSimples
        _frm.p0TituloJanelaPesquisa = "Pesquisar Município"
        _frm.p1FormOrigem = Me
        _frm.p2MetodoOrigem = "LocalizarMunicipio"
        _frm.p3Tabela = "`logra_municipio`"
        _frm.p4CriterioOpcional = ""
        _frm.p5OrdemListagem = ""
        _frm.p6Colunas = p6_logra_municipio_colunas
        _frm.p7ColunasLista = p7_logra_municipio_colunasLista
        _frm.p8ColunasFiltro = p8_logra_municipio_colunasFiltro
        _frm.p9RetornarResultado = True
        _frm.p13ParamConsultaPreenchida = True

        _frm.Text = "Pesquisa de Município"

        _frm.Show(Me)

    End Sub

    ''' <summary>
    ''' Fills the municipality code, padded to five digits, and its description. If no row is found
    ''' or the query fails, both fields are cleared, so a later save stores NULL.
    ''' </summary>
    Public Sub LocalizarMunicipio(ByVal pIdMunicipio As Integer, Optional pLimparFormOutros As Boolean = True)

        Dim sSQL As String = ""
        Dim rsLocalizar As New Recordset

        ' Only `descricao` from this result is used.
        sSQL = "SELECT `descricao`, `descricao_uf`, id_fatwin "
        sSQL = sSQL & "FROM `logra_municipio` "
        sSQL = sSQL & "WHERE `id` = " & pIdMunicipio & " "

        If Modulos.classMySQL.Consultar(sSQL, rsLocalizar, True, True) Then
            If rsLocalizar.RecordCount > 0 Then
                txtIdMunicipio.Text = Format(pIdMunicipio, "00000")
                txtDescricaoMunicipio.Text = rsLocalizar!descricao.Value.ToString()

            Else
                MsgBox("Município não encontrado!", MsgBoxStyle.Information)
                txtIdMunicipio.Clear()
                txtDescricaoMunicipio.Clear()
            End If
        Else
            MsgBox("Ocorreu um erro ao consultar o município especificado!", MsgBoxStyle.Exclamation)
            txtIdMunicipio.Clear()
            txtDescricaoMunicipio.Clear()
        End If

        txtIdMunicipio.SelectAll()

    End Sub

    ''' <summary>
    ''' Starts with the first type selected, the same default as btNovo.
    ''' </summary>
    Private Sub frmCadastroFeriado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cbxTipo.SelectedIndex = 0
    End Sub

    Private Sub txtIdMunicipio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIdMunicipio.KeyDown
        ' Enter on an empty code clears the description. Otherwise it looks up the typed id.
        If e.KeyCode = Keys.Enter Then
            If txtIdMunicipio.Text = "" Then
                txtDescricaoMunicipio.Text = ""
            Else
                LocalizarMunicipio(CInt(txtIdMunicipio.Text), True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing both fields makes the next save write NULL for the municipality.
    ''' </summary>
    Private Sub btExcluirMunicipio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluirMunicipio.Click
        txtIdMunicipio.Clear()
        txtDescricaoMunicipio.Clear()
    End Sub

    ''' <summary>
    ''' Copies holidays from the `feriados` table of the database named by strBD_FatWin into the
    ''' local table, skipping dates already present. A wait form is shown meanwhile, and Finally
    ''' closes it even if an exception occurs.
    ''' </summary>
    Private Sub btCopiarFw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btCopiarFw.Click

        Dim data As Date
        Dim descricao As String = ""
        Dim tipo As String = ""
        Dim municipio As Long = 0
        Dim sSQL As String = ""

        Dim rs As New ADODB.Recordset

        Dim _frm As New Apoio.UI.frmAguarde

        Try
            _frm.Show(Me)

            sSQL = "SELECT * FROM " & strBD_FatWin & ".`feriados` "
            If Modulos.classMySQL.Consultar(sSQL, rs, True, True) Then
                With rs
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do While Not .EOF

                                ' NULL columns get defaults: date 01/01/1900 (parsed under the
                                ' current culture), description empty, type "F", municipality 0.
                                data = Convert.ToDateTime(IIf(IsDBNull(!data.Value), "01/01/1900", !data.Value)).Date
                                descricao = Trim(IIf(IsDBNull(!descricao.Value), "", !descricao.Value))
                                tipo = Trim(IIf(IsDBNull(!tipo.Value), "F", !tipo.Value))
                                municipio = Trim(IIf(IsDBNull(!municipio.Value), 0, !municipio.Value))

                                ' Duplicates are detected by date alone. A date that already
                                ' exists is skipped whatever its type or municipality.
                                If Not Modulos.classPrincipal.VerificaRegistroTabela("`data`", "`feriados`", "`data` = '" & Format(data.Date, "yyyy-MM-dd") & "' ") Then
                                    sSQL = "INSERT INTO `feriados` (`data`, `descricao`,`tipo`, `id_municipio`) VALUES("
                                    sSQL = sSQL + "'" & Format(data.Date, "yyyy-MM-dd") & "', " & _
                                    "'" & descricao.Replace("\", "\\").Replace("'", "\'") & "', " & _
                                    "'" & tipo.Replace("\", "\\").Replace("'", "\'") & "', "
                                    ' The comparison ignores case. A type "F" or "f" stores a NULL
                                    ' municipality, while for example "M" with municipio 3550 ends
                                    ' the statement with "'M', 3550)".
                                    If tipo.ToUpper() = "F" Then
                                        sSQL = sSQL + "null)"
                                    Else
                                        sSQL = sSQL + CStr(municipio) + ")"
                                    End If

                                    ' The result of Executar is not checked, so a failed insert
                                    ' does not stop the loop.
                                    Executar(sSQL, True, True, 0)
                                End If
                                .MoveNext()

                            Loop
                            .Close()
                        End If
                    End If
                End With
            End If

        Catch ex As Exception
            ' An exception ends the copy at that row. Rows inserted before it remain.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Modulos.classPrincipal.strTituloMensagem)
        Finally
            _frm.Close()
        End Try

    End Sub

End Class
