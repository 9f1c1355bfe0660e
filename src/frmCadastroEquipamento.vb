' Registers and edits equipment rows in `carga_equipamento` (description, power and an optional
' family) through a single form. Localizar loads a row by id into the fields and stores the id in
' txtCodigoPrincipal. Salvar reads that field to choose between UPDATE and INSERT, and after an
' insert it writes the new id back there. The family pair is filled by LocalizarFamilia, from a
' typed code, the search dialog or just before saving. When opened from frmLevantamentoCarga, the
' form disables that owner on load, and on close it re-enables it and hands back the saved code.
Imports Modulos

Public Class frmCadastroEquipamento

    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparForm(Me)
        Me.txtCodigo.Select()
    End Sub

    ''' <summary>
    ''' Public, and its name matches the text "Localizar" handed to PesquisarCargaEquipamento, so a
    ''' rename must change both.
    ''' </summary>
    Public Sub Localizar(ByVal pIdEquipamento As Integer)
        Dim sSQL As String = ""
        Dim rs As New ADODB.Recordset

        LimparForm(Me)

        sSQL = "SELECT * "
        sSQL &= "FROM `carga_equipamento` "
        ' The id is an Integer, so only digits are concatenated into the WHERE clause.
        sSQL &= "WHERE `id` = " & pIdEquipamento & " "

        If classMySQL.Consultar(sSQL, rs, True, True) Then
            If rs.RecordCount > 0 Then
                ' Filling txtCodigoPrincipal marks the form as editing an existing row; for
                ' example, id 7 shows as "00007", and Salvar will then issue an UPDATE for id 7.
                txtCodigoPrincipal.Text = Format(pIdEquipamento, "00000")
                txtCodigo.Text = txtCodigoPrincipal.Text
                txtDescricao.Text = rs.Fields("descricao").Value.ToString
                txtCodigoFamilia.Text = Formatar(rs.Fields("id_familia").Value.ToString, "######", True)
                txtDescricaoFamilia.Text = rs.Fields("descricao_familia").Value.ToString
                txtPotencia.Text = CStr(rs.Fields("potencia").Value)
            End If
        End If
        ' Selecting all of the code lets the next typed code replace it directly.
        txtCodigo.Select()
        txtCodigo.SelectAll()
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyEventArgs) _
                                  Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key keeps Enter from reaching the text box once it has triggered the
            ' lookup.
            e.SuppressKeyPress = True
            If txtCodigo.Text <> "" Then
                ' CInt drops the leading zeros, so "00007" looks up id 7.
                Me.Localizar(CInt(txtCodigo.Text))
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            btPesquisar.PerformClick()
        End If
    End Sub

    Private Sub txtCodigo_KeyPress(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                   Handles txtCodigo.KeyPress
        SomenteInteger(e.KeyChar, txtCodigo, False)
    End Sub

    Private Sub txtPotencia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPotencia.GotFocus
        txtPotencia.SelectAll()
    End Sub

    Private Sub txtPotencia_KeyPress(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                     Handles txtPotencia.KeyPress
        SomenteDouble(e.KeyChar, txtPotencia, False)
    End Sub

    Private Sub txtPotencia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPotencia.LostFocus
        If txtPotencia.Text = "" Then
            ' An empty field becomes zero rather than staying blank, which Salvar later rejects
            ' with its own message.
            txtPotencia.Text = "0,00"
        Else
            ' Reparses with the current culture and rewrites with two decimals and grouping, e.g.
            ' 1234,5 becomes "1.234,50" where comma is the decimal mark.
            txtPotencia.Text = Format(Convert.ToDouble(txtPotencia.Text), "Standard")
        End If
    End Sub

    Private Sub btPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPesquisar.Click
        PesquisarCargaEquipamento(Me, "Localizar", "")
    End Sub

    Private Function EscaparSQL(ByVal pTexto As String) As String
        ' Doubles backslashes and single quotes so the text stays inside its quoted SQL literal,
        ' e.g. O'Neil\x becomes O''Neil\\x.
        Return Replace(Replace(pTexto, "\", "\\"), "'", "''")
    End Function

    Private Sub Salvar()
        Dim vCampos(1) As Control
        Dim sErrosCampos As String

        vCampos(0) = txtDescricao
        vCampos(1) = txtPotencia

        ' TestarCampos returns the error text for the given controls; an empty string means they
        ' passed.
        sErrosCampos = TestarCampos(vCampos)
        If sErrosCampos.Length > 0 Then
            MsgBox(sErrosCampos, MsgBoxStyle.Critical, "Erro ao salvar.")
        Else
            ' Runs only after the required-field check, so the text is present; "0,00" from
            ' LostFocus lands here.
            If Convert.ToDouble(txtPotencia.Text) = 0 Then
                MsgBox("A potência não pode ser zero!", MsgBoxStyle.Exclamation)
                txtPotencia.Select()
                Exit Sub
            End If

            ' The typed family code is looked up again, so the name saved with it is its own.
            If txtCodigoFamilia.Text <> "" Then LocalizarFamilia(CInt(txtCodigoFamilia.Text))

            Dim sSQL As String = ""
            Dim rs As New ADODB.Recordset

            ' An empty txtCodigoPrincipal means no row is loaded, so a new one is inserted using
            ' MySQL's INSERT ... SET form, which shares the field list below with UPDATE.
            If txtCodigoPrincipal.Text = "" Then
                sSQL = "INSERT INTO `carga_equipamento` SET "
            Else
                sSQL = "UPDATE `carga_equipamento` SET "
            End If
            sSQL &= "`descricao` = '" & EscaparSQL(txtDescricao.Text) & "', "
            sSQL &= "`potencia` = " & SetDoubleMySql(CDbl(txtPotencia.Text)) & ", "
            ' A blank family code is stored as 0; a code that LocalizarFamilia could not find was
            ' cleared just above, so it is also stored as 0.
            sSQL &= "`id_familia` = '" & IIf(txtCodigoFamilia.Text = "", 0, EscaparSQL(txtCodigoFamilia.Text)) & "', "
            sSQL &= "`descricao_familia` = '" & EscaparSQL(txtDescricaoFamilia.Text) & "', "
            ' The timestamp comes from GetDataHoraMySQL and is written in MySQL's datetime text
            ' layout.
            sSQL &= "`data_hora_usuario` = '" & Format(GetDataHoraMySQL, "yyyy-MM-dd HH:mm:ss") & "', "
            sSQL &= "`id_usuario` = '" & CStr(usuario.id) & "' "
            ' Only the UPDATE gets a WHERE clause, which is limited to the loaded id.
            If txtCodigoPrincipal.Text <> "" Then
                sSQL &= "WHERE `id` = " & txtCodigoPrincipal.Text & " "
            End If

            If classMySQL.Executar(sSQL, True, True, 0) Then
                If txtCodigoPrincipal.Text = "" Then
                    ' Writing the new id back means a second save updates this row instead of
                    ' inserting a duplicate; for example, insert id 42 shows as "00042".
                    txtCodigoPrincipal.Text = Format(GetLastInsertID("carga_equipamento"), "00000")
                    txtCodigo.Text = txtCodigoPrincipal.Text
                    MsgBox("Equipamento gravado com sucesso!", MsgBoxStyle.Information)
                Else
                    MsgBox("Equipamento atualizado com sucesso!", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSalvar.Click
        Salvar()
    End Sub

    Private Sub frmCadastroEquipamento_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Only an owner named frmLevantamentoCarga gets special handling; every owner is still
        ' brought to front afterwards.
        Select Case Me.Owner.Name
            Case "frmLevantamentoCarga"
                Me.Owner.Enabled = True
                If txtCodigoPrincipal.Text <> "" Then
                    ' Calls the owner's InsereEquipamentoCadastrado by name with the padded code,
                    ' but only when a row was loaded or saved.
                    CallByName(Me.Owner, "InsereEquipamentoCadastrado", CallType.Method, txtCodigoPrincipal.Text)
                End If
        End Select
        Me.Owner.BringToFront()
        Me.Dispose()
    End Sub

    Private Sub frmCadastroEquipamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles MyBase.KeyDown
        ' Ctrl shortcuts reuse the buttons' click handlers, so disabled buttons also block their
        ' shortcuts.
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.N ' Ctrl+N = Novo registro
                    e.SuppressKeyPress = True
                    btNovo.PerformClick()
                Case Keys.S ' Ctrl+S = Salvar registro
                    e.SuppressKeyPress = True
                    btSalvar.PerformClick()
                Case Keys.L ' Ctrl+L = Localizar/Pesquisar registro
                    e.SuppressKeyPress = True
                    btPesquisar.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape ' Escape
                    e.SuppressKeyPress = True
                    btFechar.PerformClick()
            End Select
        End If
    End Sub

    Private Sub btPesquisarFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLocalizarFamilia.Click
        ' The string "LocalizarFamilia" matches the public method below, so renaming one requires
        ' changing the other.
        PesquisarFamilia(Me, "LocalizarFamilia", "")
    End Sub

    Public Sub LocalizarFamilia(ByVal pIdFamilia As Integer)
        Dim sSQL As String = ""
        Dim rs As New ADODB.Recordset

        sSQL = "SELECT `id`, `descricao` "
        sSQL &= "FROM `familia` "
        sSQL &= "WHERE `id` = " & pIdFamilia & " "

        If classMySQL.Consultar(sSQL, rs, True, True) Then
            If rs.RecordCount > 0 Then
                ' Reformats the code with five digits, e.g. 3 becomes "00003", to match the
                ' equipment code style.
                txtCodigoFamilia.Text = Format(pIdFamilia, "00000")
                txtDescricaoFamilia.Text = rs.Fields("descricao").Value.ToString
            Else
                ' An unknown code clears both family fields, so a stale description is never saved
                ' with a wrong code.
                txtCodigoFamilia.Clear()
                txtDescricaoFamilia.Clear()
            End If
        End If
    End Sub

    Private Sub txtCodigoFamilia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoFamilia.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            If txtCodigoFamilia.Text <> "" Then
                Me.LocalizarFamilia(CInt(txtCodigoFamilia.Text))
            End If
        End If
        If e.KeyCode = Keys.F3 Then
            e.SuppressKeyPress = True
            btLocalizarFamilia.PerformClick()
        End If
    End Sub

    Private Sub txtCodigoFamilia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoFamilia.KeyPress
        SomenteInteger(e.KeyChar, txtCodigoFamilia, False)
    End Sub

    Private Sub btExcluirFamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluirFamilia.Click
        ' Removes the family link; the next save stores id 0 and an empty description.
        txtCodigoFamilia.Clear()
        txtDescricaoFamilia.Clear()
    End Sub

    Private Sub frmCadastroEquipamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When called from frmLevantamentoCarga, the owner is disabled and New, Search and code
        ' entry are turned off, so the form works on one record that is returned on close.
        Select Case Me.Owner.Name
            Case "frmLevantamentoCarga"
                Me.Owner.Enabled = False
                btNovo.Enabled = False
                btPesquisar.Enabled = False
                txtCodigo.Enabled = False
            Case Else
                ' Other owners leave the form as is and skip the centering below.
                Exit Sub
        End Select
        CenterFormByOwner(Me, Me.Owner)
    End Sub
End Class
