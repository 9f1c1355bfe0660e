''' <summary>
''' Registers a new street under a chosen neighbourhood and hands the new street's id back to the
''' screen that opened it. The neighbourhood is found by typing its code and pressing Enter, or
''' through a search dialog (button or F3) that calls LocalizarBairro back by name; LocalizarBairro
''' fills the neighbourhood boxes. Salvar inserts the street, copying its place data from the
''' neighbourhood's row, then calls the origin form's method by name with the new id and the stored
''' parameter and closes.
''' </summary>
Public Class frmCadastroLograRua

    ' The screen that asked for a new street and the Public method of it that gets the street's id
    ' and pParametro back, as the search dialog calls its owner.
    Private pMetodoOrigem As String
    Private pFormOrigem As Form
    Private pParametro As Object

    ''' <summary>
    ''' MetodoOrigem must name a Public method of FormOrigem that takes the new id and Parametro,
    ''' because Salvar invokes it late-bound, so a wrong name shows up only when a save succeeds.
    ''' </summary>
    Public Sub New(ByVal MetodoOrigem As String, ByVal FormOrigem As Form, ByVal Parametro As Object)
        InitializeComponent()
        pMetodoOrigem = MetodoOrigem
        pFormOrigem = FormOrigem
        pParametro = Parametro
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Fechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Fechar.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Salvar.Click
        Salvar()
    End Sub

    Private Sub Btn_Limpar_Bairro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Limpar_Bairro.Click
        LimparForm(Gbx_Bairro)
    End Sub

    ''' <summary>The neighbourhood shown is that of the code only once Enter or the search has found it.</summary>
    Private Sub Txt_Id_Bairro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Id_Bairro.TextChanged
        Txt_Descricao_Bairro.Clear()
        Txt_Descricao_Distrito.Clear()
        Txt_Descricao_Municipio.Clear()
        Txt_Descricao_Uf.Clear()
    End Sub

    Private Sub Txt_Id_Bairro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Id_Bairro.KeyPress
        SomenteInteger(e.KeyChar, sender, False)
    End Sub

    Private Sub Txt_Id_Bairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_Id_Bairro.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Val reads leading digits only, so an empty box looks up id 0 and "12a" looks up 12.
            LocalizarBairro(Val(Txt_Id_Bairro.Text))
        ElseIf e.KeyCode = Keys.F3 Then
            ' F3 runs the same handler as the search button.
            Btn_Pesq_Bairro.PerformClick()
        End If
    End Sub

    Private Sub Btn_Pesq_Bairro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Pesq_Bairro.Click
        ' The dialog is modeless and reports its choice by calling LocalizarBairro on this form by
        ' that name, so the method must stay Public and keep its name.
        With New Apoio.UI.frmPesquisaSimples
            .p1FormOrigem = Me
            .p2MetodoOrigem = "LocalizarBairro"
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
    ''' Id is Double to match the Val results that callers pass; it is bound to the query's single
    ''' placeholder.
    ''' </summary>
    Public Sub LocalizarBairro(ByVal Id As Double)
        Dim rsConsulta As New ADODB.Recordset

        ' Cleared first, so a code that matches no row leaves the neighbourhood empty.
        Btn_Limpar_Bairro.PerformClick()
        If classMySQL.ConsultarComando("SELECT * FROM " & strBD_MelreLia & ".`logra_bairro` WHERE `id` = ?", rsConsulta, Id) Then
            With rsConsulta
                If .RecordCount > 0 Then
                    ' The id is set before the descriptions because changing it fires TextChanged,
                    ' which clears the description boxes; the reverse order would leave them
                    ' empty.
                    Txt_Id_Bairro.Text = .Fields("id").Value
                    Txt_Descricao_Bairro.Text = .Fields("descricao").Value.ToString
                    Txt_Descricao_Distrito.Text = .Fields("descricao_distrito").Value.ToString
                    Txt_Descricao_Municipio.Text = .Fields("descricao_municipio").Value.ToString
                    Txt_Descricao_Uf.Text = .Fields("descricao_uf").Value.ToString
                End If
                .Close()
            End With
        End If
    End Sub

    Private Sub Salvar()
        Dim msgErro As String = TestarCampos(New Control() {Txt_Descricao, Txt_Descricao_Bairro})
        Dim intId As Integer

        ' Trim means a message of only spaces counts as no error.
        If msgErro.Trim.Length > 0 Then
            MessageBox.Show(msgErro, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Try
            ' The neighbourhood's district, municipality and state are copied from its own row.
            ExecutarComando("INSERT INTO " & strBD_MelreLia & ".`logra_rua` " & _
                "(`descricao`, `cep`, `id_bairro`, `descricao_bairro`, `id_distrito`, `descricao_distrito`, `id_municipio`, `descricao_municipio`, `descricao_uf`, `id_usuario`, `data_hora_usuario`) " & _
                "SELECT ?, ?, `id`, `descricao`, `id_distrito`, `descricao_distrito`, `id_municipio`, `descricao_municipio`, `descricao_uf`, ?, CURRENT_TIMESTAMP() " & _
                "FROM " & strBD_MelreLia & ".`logra_bairro` WHERE `id` = ?", Txt_Descricao.Text, Txt_Cep.Text, usuario.id, Val(Txt_Id_Bairro.Text))
            ' 0 when no row was inserted: LAST_INSERT_ID still holds an earlier insert's id then.
            intId = PrimeiroValor("SELECT IF(ROW_COUNT() > 0, LAST_INSERT_ID(), 0)")
        Catch ex As Exception
            MessageBox.Show("Erro: " & ex.Message, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Zero means the SELECT found no neighbourhood with that id, so no street row was written.
        If intId = 0 Then
            MessageBox.Show("Bairro " & Txt_Id_Bairro.Text & " não encontrado! A rua não foi salva.", strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        MessageBox.Show("Rua salva com sucesso! Código: " & intId, strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' This runs only after a successful insert and the success message; pParametro goes back
        ' exactly as the constructor received it.
        CallByName(pFormOrigem, pMetodoOrigem, CallType.Method, intId, pParametro)
        Me.Close()
    End Sub
End Class
