' Maintains rows of the `dec_fec_limites` table through one form. LocalizarLimites loads a row by
' id into the controls, btSalvar inserts or updates it, and btExcluir deletes it. The text of
' txtCodigoControle is the shared state that decides which of these happens: empty means a new
' record, otherwise it holds the row id. Conjunto data comes from `conjunto_eletrico` in the
' schema named by sbancoFalcon, which is read on Load. LocalizarLimites and LocalizarConjunto are
' public, and their names are passed as strings to the search helpers.
Imports Modulos.classPrincipal
Imports Modulos.classMySQL

Public Class frmCadastroLimitesDecFec

    ''' <summary>
    ''' Schema name used as a prefix for `conjunto_eletrico` in LocalizarConjunto and passed to
    ''' PesquisarConjunto.
    ''' </summary>
    Private sbancoFalcon As String


    Private Sub frmCadastroLimitesDecFec_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load fires before any button or key handler, so the schema name is set before the first
        ' conjunto lookup.
        sbancoFalcon = GetConfig("integracao.bd.falcon", Nothing, "", "")
    End Sub

    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparFormCampos()
    End Sub

    ''' <summary>
    ''' Returns the form to the new-record state. Because txtCodigoControle ends up empty, the next
    ''' save runs an INSERT.
    ''' </summary>
    Private Sub LimparFormCampos()
        txtCodigoControle.Clear()
        Me.txtcodconjunto.Clear()
        Me.txtnomeconjunto.Clear()
        Me.txtDec.Clear()
        Me.txtfec.Clear()
        Me.dtpini.Value = Now
        Me.dtpfim.Value = Now
        Me.cmbperiodo.SelectedIndex = -1

        Me.txtcodconjunto.Select()
    End Sub

    Private Sub btExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btExcluir.Click

        Dim sSQL As String

        ' With no loaded row there is nothing to delete, so the click does nothing.
        If txtCodigoControle.Text = "" Then Exit Sub

        If MsgBox("Tem certeza de que deseja excluir o Limite selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        sSQL = ""
        sSQL = "DELETE "
        sSQL = sSQL & "FROM `dec_fec_limites` "
        ' CInt turns the zero-padded code back into a number, for example "00012" becomes 12.
        sSQL = sSQL & "WHERE `id` = " & CInt(txtCodigoControle.Text) & " "

        ' On success the form is cleared, so the deleted id cannot be reused by a following save.
        If Executar(sSQL, True, True, 0) Then
            ' Limpar o form
            LimparFormCampos()
            MsgBox("Limite excluído com sucesso!", MsgBoxStyle.Information)
            Exit Sub
        Else
            MsgBox("Ocorreu um erro ao excluir o Limite selecionado!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Clears the form before querying, so an id with no matching row leaves blank fields instead
    ''' of the previous record.
    ''' </summary>
    Public Sub LocalizarLimites(ByVal pId As Integer)
        Dim oRst As ADODB.Recordset
        Dim strSQL As String

        strSQL = ""
        oRst = New ADODB.Recordset

        LimparFormCampos()

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM `dec_fec_limites` "
        strSQL = strSQL & "WHERE `id` = " & pId & " "

        If Consultar(strSQL, oRst, True, True) Then
            If oRst.RecordCount > 0 Then
                ' The id is shown padded to five digits, so 7 appears as "00007".
                Me.txtCodigoControle.Text = Format(pId, "00000")
                Me.txtcodconjunto.Text = oRst.Fields("conjunto").Value.ToString
                Me.txtnomeconjunto.Text = oRst.Fields("nome_conjunto").Value.ToString
                Me.cmbperiodo.Text = oRst.Fields("periodo").Value.ToString
                Me.dtpini.Value = CDate(oRst.Fields("data_inicio").Value)
                Me.dtpfim.Value = CDate(oRst.Fields("data_fim").Value)
                Me.txtDec.Text = oRst.Fields("dec").Value.ToString
                Me.txtfec.Text = oRst.Fields("fec").Value.ToString
            End If
        End If

    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        Call PesquisarLimites(Me, "LocalizarLimites", "")
    End Sub


    ''' <summary>
    ''' Accepts only digits, backspace and a single decimal comma. A typed '.' is turned into ',',
    ''' so "1.5" is entered as "1,5", and a second comma is dropped. Enter moves focus through
    ''' TabEnter.
    ''' </summary>
    Private Sub txtDec_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtDec.KeyPress
        Try
            Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

            If KeyAscii = 13 Then '13 = Teclar ENTER
                TabEnter(KeyAscii, eventArgs)
            ElseIf KeyAscii <> 8 And (KeyAscii < 48 Or KeyAscii > 57) Then
                If KeyAscii = 46 Then
                    KeyAscii = 44
                End If

                If KeyAscii <> 44 Then
                    KeyAscii = 0
                Else
                    If InStr(1, txtDec.Text, ",") > 0 Then
                        KeyAscii = 0
                    End If
                End If
            End If

            ' Rejected keys were set to 0. Marking them Handled keeps them out of the text box.
            eventArgs.KeyChar = Chr(KeyAscii)
            If KeyAscii = 0 Then
                eventArgs.Handled = True
            End If

        Catch excep As Exception
            MessageBox.Show("Ocorreu o Erro: " & Err.Description & " - Rotina: txtValor_KeyPress" & vbNullString, "Aviso de Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtDec_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDec.Leave
        With Me.txtDec
            ' Non-numeric text becomes 0 and is shown as "0,00". Valid input is formatted with two
            ' decimals and thousands grouping, so under a comma-decimal culture "1234,5" becomes
            ' "1.234,50".
            .Text = Format(CDbl(IIf(IsNumeric(CStr(.Text)), CStr(.Text), 0)), "#,##0.00")
        End With
    End Sub

    ''' <summary>
    ''' Makes Enter behave like Tab. The key press is consumed and a TAB is sent, which moves focus
    ''' to the next control.
    ''' </summary>
    Sub TabEnter(ByRef Key As Short, ByRef eventArgs As System.Windows.Forms.KeyPressEventArgs)
        If Key = System.Windows.Forms.Keys.Return Then
            eventArgs.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Same filter as txtDec_KeyPress, but the existing-comma check reads txtfec's own text.
    ''' </summary>
    Private Sub txtfec_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtfec.KeyPress
        Try
            Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

            If KeyAscii = 13 Then '13 = Teclar ENTER
                TabEnter(KeyAscii, eventArgs)
            ElseIf KeyAscii <> 8 And (KeyAscii < 48 Or KeyAscii > 57) Then
                If KeyAscii = 46 Then
                    KeyAscii = 44
                End If

                If KeyAscii <> 44 Then
                    KeyAscii = 0
                Else
                    If InStr(1, txtfec.Text, ",") > 0 Then
                        KeyAscii = 0
                    End If
                End If
            End If

            eventArgs.KeyChar = Chr(KeyAscii)
            If KeyAscii = 0 Then
                eventArgs.Handled = True
            End If

        Catch excep As Exception
            MessageBox.Show("Ocorreu o Erro: " & Err.Description & " - Rotina: txtValor_KeyPress" & vbNullString, "Aviso de Erro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtfec_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtfec.Leave
        With Me.txtfec
            .Text = Format(CDbl(IIf(IsNumeric(CStr(.Text)), CStr(.Text), 0)), "#,##0.00")
        End With
    End Sub

    ''' <summary>
    ''' Clears the whole form first, including txtCodigoControle, so after picking a conjunto the
    ''' next save inserts a new row rather than updating.
    ''' </summary>
    Public Sub LocalizarConjunto(ByVal pId As Integer)
        Dim oRst As ADODB.Recordset
        Dim strSQL As String

        strSQL = ""
        oRst = New ADODB.Recordset

        LimparFormCampos()

        strSQL = "SELECT * "
        ' The table is qualified with the configured schema name.
        strSQL = strSQL & "FROM " & sbancoFalcon & ".`conjunto_eletrico` "
        strSQL = strSQL & "WHERE `id` = " & pId & " "

        If Consultar(strSQL, oRst, True, True) Then
            If oRst.RecordCount > 0 Then
                Me.txtcodconjunto.Text = Format(pId, "00000")
                Me.txtnomeconjunto.Text = oRst.Fields("descricao").Value.ToString
            End If
        End If

        ' Leaves focus on the code with its text selected, so the user can type over it
        ' immediately.
        txtcodconjunto.Select()
        txtcodconjunto.SelectAll()
    End Sub

    Private Sub btProcurarContato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btProcurarConjunto.Click
        Call PesquisarConjunto(Me, "LocalizarConjunto", "", sbancoFalcon)
    End Sub

    ''' <summary>
    ''' Checks required fields in order: conjunto, period, DEC, FEC. The first empty field shows a
    ''' message, takes focus and stops the save.
    ''' </summary>
    Private Sub btSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btSalvar.Click

        Dim sSQL As String

        If Me.txtcodconjunto.Text = "" Then
            MsgBox("Por favor, digite o conjunto !", MsgBoxStyle.Exclamation)
            txtcodconjunto.Select()
            Exit Sub
        End If

        If Me.cmbperiodo.Text = "" Then
            MsgBox("Por favor, digite o período !", MsgBoxStyle.Exclamation)
            cmbperiodo.Select()
            Exit Sub
        End If

        If Me.txtDec.Text = "" Then
            MsgBox("Por favor, digite o limite DEC !", MsgBoxStyle.Exclamation)
            txtDec.Select()
            Exit Sub
        End If

        If Me.txtfec.Text = "" Then
            MsgBox("Por favor, digite o limite FEC !", MsgBoxStyle.Exclamation)
            txtfec.Select()
            Exit Sub
        End If


        Dim strSQL As String = ""
        Dim oRst As New ADODB.Recordset

        ' MySQL's INSERT ... SET form lets the insert and the update share the same column list
        ' built below.
        If Me.txtCodigoControle.Text = "" Then
            strSQL = "INSERT INTO `dec_fec_limites` SET "
        Else
            strSQL = "UPDATE `dec_fec_limites` SET "
        End If
        strSQL = strSQL & "`conjunto` = '" & SetStringMySql(Me.txtcodconjunto.Text, False) & "', "
        strSQL = strSQL & "`nome_conjunto` = '" & SetStringMySql(Me.txtnomeconjunto.Text, False) & "', "
        strSQL = strSQL & "`data_inicio` = '" & Format(dtpini.Value, "yyyy-MM-dd") & "', "
        strSQL = strSQL & "`data_fim` = '" & Format(dtpfim.Value, "yyyy-MM-dd") & "', "
        strSQL = strSQL & "`periodo` = '" & SetStringMySql(Me.cmbperiodo.Text, False) & "', "
        ' CDbl reads the text that the Leave handlers formatted, for example "1.234,50".
        strSQL = strSQL & "`dec` = '" & SetDoubleMySql(CDbl(txtDec.Text)) & "', "
        strSQL = strSQL & "`fec` = '" & SetDoubleMySql(CDbl(txtfec.Text)) & "' "

        ' Only an update gets a WHERE clause. The insert relies on the database to assign the id.
        If Me.txtCodigoControle.Text <> "" Then
            strSQL = strSQL & "WHERE `id` = " & CInt(Me.txtCodigoControle.Text) & " "
        End If

        If Executar(strSQL, True, True, 0) Then
            If Me.txtCodigoControle.Text = "" Then
                ' Storing the new id turns later saves of this form into updates of the same row.
                Me.txtCodigoControle.Text = Format(GetLastInsertID("dec_fec_limites"), "00000")
            End If
            MsgBox("Limite gravado com sucesso!", MsgBoxStyle.Information)
        Else
            MsgBox("Ocorreu um erro ao gravar o Limite!", MsgBoxStyle.Exclamation)
        End If

        txtcodconjunto.Select()
        txtcodconjunto.SelectAll()

    End Sub

    ''' <summary>
    ''' Returns True only when the query succeeds and finds at least one row with this id. A failed
    ''' query yields False.
    ''' </summary>
    Private Function fLimiteExistente(ByVal id As Integer) As Boolean
        Dim strSQL As String = ""
        Dim oRst As New ADODB.Recordset
        fLimiteExistente = False

        strSQL = "SELECT * "
        strSQL = strSQL & "FROM `dec_fec_limites` "
        strSQL = strSQL & "WHERE `id` = " & id & " "

        If Consultar(strSQL, oRst, True, True) Then
            If oRst.RecordCount > 0 Then
                fLimiteExistente = True
            End If
        End If

    End Function

    ''' <summary>
    ''' Clears only the conjunto code and name, leaving the rest of the record as it is.
    ''' </summary>
    Private Sub btRemoverContato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRemoverContato.Click
        Me.txtcodconjunto.Clear()
        Me.txtnomeconjunto.Clear()
    End Sub

    ''' <summary>
    ''' Enter on an integer code looks up that conjunto, while non-integer text is ignored. F3 opens
    ''' the conjunto search.
    ''' </summary>
    Private Sub txtcodconjunto_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcodconjunto.KeyDown

        If e.KeyCode = Keys.Enter Then

            ' Suppressing the key stops Enter from reaching the text box.
            e.SuppressKeyPress = True

            Dim iConjunto As Integer
            If Integer.TryParse(CStr(sender.Text), iConjunto) Then

                LocalizarConjunto(iConjunto)

            End If

        End If

        If e.KeyCode = Keys.F3 Then

            e.SuppressKeyPress = True

            btProcurarConjunto.PerformClick()

        End If
    End Sub
End Class
