' Maintains commercial classification records in the `classificacao_comercial` table, shown as a
' code tree alongside an edit panel. Loading fills the tree and the two combo boxes, then New
' derives the next code under the selected tree node. Save checks the required fields before
' handing off to Salvar, and Delete clears several guard checks before removing a row. New writes
' the form-level group, subgroup and sequence fields, and the tax search buttons set iintIdTaxa
' just before opening the billing tax search. The eight numeric boxes share their focus and
' key-press handlers.
#Region "Option's"
Option Strict Off
Option Explicit On
#End Region

#Region "Import's"
Imports Modulos.classPrincipal
Imports Modulos.classMySQL
Imports Apoio.UI
Imports System.Windows.Forms.Form
#End Region

Partial Public Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

#Region "Eventos do Formulário"

    ''' <summary>
    ''' The wait form is shown modelessly and owned by this form, so it stays on top while the three
    ''' loaders run in sequence; it is closed only after all of them return.
    ''' </summary>
    Private Sub frmCadastroTipoAtendimento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Owner is Nothing when the form is opened without an owner, so the icon is copied only
        ' when one exists.
        If Not Owner Is Nothing Then Me.Icon = Owner.Icon
        Dim objfrmAguarde As New frmAguarde
        objfrmAguarde.Show(Me)

        ' The combos must end up with at least one item each, because New sets SelectedIndex to 0
        ' on both, and that throws on an empty combo.
        Call CarregaListaTiposAtendimentoTVW()
        Call CarregaComboBox_OS_Vinculada()
        Call CarregaComboBox_Setor()

        objfrmAguarde.Close()

    End Sub

    ''' <summary>
    ''' The form is disposed as soon as it closes, so each opening needs a new instance; the owner
    ''' is brought forward first so focus returns to it.
    ''' </summary>
    Private Sub frmCadastroTensao_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If Not Owner Is Nothing Then Owner.BringToFront()
        Dispose()

    End Sub

    ''' <summary>
    ''' Ctrl+E clicks Delete, Ctrl+N clicks New and Esc clicks Close; Ctrl+S only suppresses the key
    ''' press, so saving is reached through the toolbar button.
    ''' </summary>
    Private Sub TratamentoTeclasDeAtalho(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.Control = True Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.S
                    e.SuppressKeyPress = True
                Case Windows.Forms.Keys.E
                    e.SuppressKeyPress = True
                    tsbExcluir.PerformClick()
                Case Windows.Forms.Keys.N
                    e.SuppressKeyPress = True
                    tsbNovo.PerformClick()
            End Select
        Else
            Select Case e.KeyCode
                Case Windows.Forms.Keys.Escape
                    e.SuppressKeyPress = True
                    tsbFechar.PerformClick()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' All three ids are reset first, so any rejected path below leaves them at zero rather than at
    ''' values from a previous New.
    ''' </summary>
    Private Sub tsbNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNovo.Click

        iintIdGrupo = 0
        iintIdSubGrupo = 0
        iintIdSubGrupoSeq = 0
        Dim objTreeNode As TreeNode = tvwTiposAnexoI.SelectedNode

        ' A node's Name holds its classification code, so unnamed nodes are treated as no
        ' selection.
        If Not objTreeNode Is Nothing AndAlso objTreeNode.Name.Trim.Length > 0 Then

            ' Only codes whose row has `inclui_subgrupo` = 1 may receive child entries.
            If VerificaRegistroTabela("`id`", "`classificacao_comercial`", "`id` = '" & EscaparTextoSql(objTreeNode.Name.Trim) & "' AND `inclui_subgrupo` = 1") Then

                ' The code is split at its first dot, which assumes the form group.subgroup; for
                ' example "30.2" gives grupo 30 (the left 2 characters) and subgrupo 2 (the 1
                ' character after the dot).
                iintIdGrupo = CInt(Strings.Left(objTreeNode.Name.Trim, InStr(objTreeNode.Name.Trim, ".") - 1))
                iintIdSubGrupo = CInt(Strings.Right(objTreeNode.Name.Trim, objTreeNode.Name.Trim.Length - InStr(objTreeNode.Name.Trim, ".")))

                ' The next sequence is the highest existing `id_subgruposeq` in that group and
                ' subgroup plus one, so existing sequences 1 and 3 give 4, and gaps are not
                ' reused.
                iintIdSubGrupoSeq = CInt(GetValorCampoTabela("MAX(IFNULL(`id_subgruposeq`, 0)) + 1 `id_subgruposeq`", "`classificacao_comercial`", "`id_grupo` = " & iintIdGrupo & " AND `id_subgrupo` = " & iintIdSubGrupo, 0, False, ""))

                ' The sequence is padded to two digits, so "30.2" with sequence 4 becomes
                ' "30.2.04"; from 100 onward it grows to three digits.
                txtId.Text = objTreeNode.Name.Trim & "." & Format(iintIdSubGrupoSeq, "00")

                txtDescricao.Clear()
                txtHistorico.Clear()
                txtCaminho_Html.Clear()
                txtArtigos.Clear()

                chkReclamante.Checked = False
                chkConsumidor.Checked = True
                chkVerifica_Divida.Checked = True
                chkAbre_Vistoria.Checked = False

                ' Service printing defaults on only for group 30, and complaint printing only for
                ' group 20.
                chkImprimir_Servico.Checked = IIf(iintIdGrupo = 30, True, False)
                chkImprimir_Reclamacao.Checked = IIf(iintIdGrupo = 20, True, False)
                chkImprimir_Croqui.Checked = False
                chkImprimir_Autorizacao.Checked = False

                chkLigado.Checked = True
                chkCortado.Checked = True
                chkDesligado.Checked = True
                chkDesativado.Checked = True

                chkAnexoI.Checked = False
                chkAnexoIII.Checked = False
                chkOuvidoria.Checked = True
                chkCalc_Der_Fer.Checked = False

                ' Numeric boxes start as "0,00", matching the comma-decimal text that the
                ' LostFocus formatting produces.
                txtPrazo_BT_Rural.Text = "0,00"
                txtPrazo_BT_Urbano.Text = "0,00"
                txtPrazo_MT_Rural.Text = "0,00"
                txtPrazo_MT_Urbano.Text = "0,00"

                ' Both buttons stay checked only if they sit in different containers, since radio
                ' buttons in one container clear each other.
                rbtDias.Checked = True
                rbtUteis.Checked = True

                txtId_Taxa_Monofasico.Clear()
                txtId_Taxa_Bifasico.Clear()
                txtId_Taxa_Trifasico.Clear()
                txtId_Taxa_Grupo_A.Clear()

                txtDescricao_Taxa_Monofasico.Clear()
                txtDescricao_Taxa_Bifasico.Clear()
                txtDescricao_Taxa_Trifasico.Clear()
                txtDescricao_Taxa_Grupo_A.Clear()

                txtValor_Monofasico.Text = "0,00"
                txtValor_Bifasico.Text = "0,00"
                txtValor_Trifasico.Text = "0,00"
                txtValor_Grupo_A.Text = "0,00"

                ' New codes can only be given company origin here; the ANEEL and system origins
                ' are disabled, and Delete refuses codes carrying those flags.
                rbtAneel.Enabled = False
                rbtSistema.Enabled = False
                rbtEmpresa.Enabled = True
                rbtEmpresa.Checked = True

                Cmb_Abre_Os_Vinculada.SelectedIndex = 0
                Cmb_Setor.SelectedIndex = 0

                ' Description is made editable again with the normal background in case a
                ' previously loaded record left it read-only.
                txtDescricao.ReadOnly = False
                txtDescricao.BackColor = System.Drawing.SystemColors.Window

                If txtDescricao.Enabled Then txtDescricao.Focus()

            Else
                MsgBox("Você não pode cadastrar código com esse nível!", vbInformation, strTituloMensagem)
            End If

        Else
            MsgBox("Você precisa selecionar ao menos um código de classificação!", vbInformation, strTituloMensagem)
        End If

    End Sub

    ''' <summary>
    ''' Description is validated before the id, so an empty id is reported only once a description
    ''' exists; an empty id means neither New nor a tree double-click filled the panel.
    ''' </summary>
    Private Sub tsbSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalvar.Click

        If txtDescricao.Text.Trim.Length = 0 Then

            MsgBox("Descrição da classificação comercial é um campo obrigatório, favor informar!", vbInformation, strTituloMensagem)
            txtDescricao.Select()

        ElseIf txtId.Text.Trim.Length = 0 Then

            MsgBox("Você precisa selecionar ao menos um grupo de classificação comercial, favor selecionar!", vbInformation, strTituloMensagem)
            tvwTiposAnexoI.Select()

        Else

            Call Salvar()

        End If

    End Sub
    ''' <summary>
    ''' Deletion passes four guards in order: an id is present, the row is not ANEEL-flagged, it is
    ''' not system-flagged, and ValidaCodigoUtilizado reports no use. The confirmation then defaults
    ''' to No.
    ''' </summary>
    Private Sub tsbExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcluir.Click

        Try

            If txtId.Text.Trim <> "" Then
                If Not VerificaRegistroTabela("id", "classificacao_comercial", "id = '" & EscaparTextoSql(txtId.Text) & "' AND `aneel` = 1") Then
                    If Not VerificaRegistroTabela("id", "classificacao_comercial", "id = '" & EscaparTextoSql(txtId.Text) & "' AND `sistema` = 1") Then
                        If Not ValidaCodigoUtilizado(txtId.Text) Then
                            If MsgBox("Tem certeza de que deseja excluir este registro?", vbYesNo + vbDefaultButton2, strTituloMensagem) = vbYes Then
                                dbConnection.Execute("DELETE FROM `classificacao_comercial` WHERE `id` = '" & EscaparTextoSql(txtId.Text) & "'")
                                MsgBox("Registro excluído com sucesso!", vbInformation, strTituloMensagem)
                                ' Only the tree is reloaded after deletion; the edit panel still
                                ' shows the removed code.
                                Call CarregaListaTiposAtendimentoTVW()
                            End If
                        Else
                            MsgBox("Não será possível excluir este código pois existe registros o utilizando!", vbInformation, strTituloMensagem)
                        End If
                    Else
                        MsgBox("Você não pode excluir este código de domínio do sistema!", vbExclamation, strTituloMensagem)
                    End If
                Else
                    MsgBox("Você não pode excluir este código de domínio da ANEEL!", vbExclamation, strTituloMensagem)
                End If
            Else
                MsgBox("É necessário selecionar algum registro", vbInformation, strTituloMensagem)
            End If

        Catch ex As Exception

            ' When the connection has collected provider errors, the first one's description is
            ' shown instead of the generic exception message.
            If dbConnection.Errors.Count > 0 Then
                MsgBox("Erro: " & dbConnection.Errors(0).Description, vbExclamation, strTituloMensagem)
            Else
                MsgBox("Erro: " & ex.Message, vbExclamation, strTituloMensagem)
            End If

        End Try

    End Sub

    Private Sub tsbFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFechar.Click

        Close()

    End Sub

    ''' <summary>
    ''' Late binding on sender (Option Strict Off) lets one handler serve all eight boxes.
    ''' "Standard" gives two decimals with group separators in the current culture, so "1234,5"
    ''' becomes "1.234,50" under pt-BR settings.
    ''' </summary>
    Private Sub ExecutarLostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrazo_BT_Rural.LostFocus, _
                                                                                               txtPrazo_BT_Urbano.LostFocus, _
                                                                                               txtPrazo_MT_Rural.LostFocus, _
                                                                                               txtPrazo_MT_Urbano.LostFocus, _
                                                                                               txtValor_Trifasico.LostFocus, _
                                                                                               txtValor_Bifasico.LostFocus, _
                                                                                               txtValor_Monofasico.LostFocus, _
                                                                                               txtValor_Grupo_A.LostFocus

        sender.Text = Format(sender.Text, "Standard")

    End Sub

    ''' <summary>
    ''' Selecting all on focus makes typing replace the whole value instead of adding to it.
    ''' </summary>
    Private Sub ExecutarGotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrazo_BT_Rural.GotFocus, _
                                                                                              txtPrazo_BT_Urbano.GotFocus, _
                                                                                              txtPrazo_MT_Rural.GotFocus, _
                                                                                              txtPrazo_MT_Urbano.GotFocus, _
                                                                                              txtValor_Trifasico.GotFocus, _
                                                                                              txtValor_Bifasico.GotFocus, _
                                                                                              txtValor_Monofasico.GotFocus, _
                                                                                              txtValor_Grupo_A.GotFocus, _
                                                                                              txtArtigos.GotFocus, _
                                                                                              txtDescricao.GotFocus, _
                                                                                              txtHistorico.GotFocus, _
                                                                                              txtCaminho_Html.GotFocus

        sender.SelectAll()

    End Sub

    ''' <summary>
    ''' Every keystroke in the eight numeric boxes is passed, together with the box, to
    ''' SomenteDouble with False.
    ''' </summary>
    Private Sub ExecutarKeyPressDouble(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPrazo_BT_Rural.KeyPress, _
                                                                                                                       txtPrazo_BT_Urbano.KeyPress, _
                                                                                                                       txtPrazo_MT_Rural.KeyPress, _
                                                                                                                       txtPrazo_MT_Urbano.KeyPress, _
                                                                                                                       txtValor_Trifasico.KeyPress, _
                                                                                                                       txtValor_Bifasico.KeyPress, _
                                                                                                                       txtValor_Monofasico.KeyPress, _
                                                                                                                       txtValor_Grupo_A.KeyPress
        SomenteDouble(e.KeyChar, sender, False)

    End Sub

    ''' <summary>
    ''' A checked state is copied up to the parent, and setting the parent raises this event again
    ''' with Action Unknown. That climbs to the root, while the Action test keeps those programmatic
    ''' changes from cascading back down. Only a user check cascades to the children, and unchecking
    ''' one child also unchecks its parent even if siblings remain checked.
    ''' </summary>
    Private Sub tvwTiposAnexoI_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwTiposAnexoI.AfterCheck

        If Not e.Node.Parent Is Nothing Then e.Node.Parent.Checked = e.Node.Checked
        If e.Action <> TreeViewAction.Unknown Then If e.Node.Nodes.Count > 0 Then Call ChecaTodosNosFilhos(e.Node, e.Node.Checked)

    End Sub

    ''' <summary>
    ''' Double-clicking a node loads that classification into the edit panel through
    ''' PreencheCamposClassificacaoComercial.
    ''' </summary>
    Private Sub tvwTiposAnexoI_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvwTiposAnexoI.DoubleClick

        Call PreencheCamposClassificacaoComercial()

    End Sub

    Private Sub ExecutarClickLocalizarTaxa(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLocaliza_Id_Taxa_Monofasico.Click, _
                                                                                                        btnLocaliza_Id_Taxa_Bifasico.Click, _
                                                                                                        btnLocaliza_Id_Taxa_Trifasico.Click, _
                                                                                                        btnLocaliza_Id_Taxa_Grupo_A.Click

        ' The tax slot comes from the button name: Monofasico 1, Bifasico 2, Trifasico 3, Grupo_A
        ' 4, and 1 when none match. The four substrings do not overlap, so the test order does not
        ' change the result.
        iintIdTaxa = IIf(InStr(sender.Name, "Monofasico") > 0, 1, IIf(InStr(sender.Name, "Bifasico") > 0, 2, IIf(InStr(sender.Name, "Trifasico") > 0, 3, IIf(InStr(sender.Name, "Grupo_A") > 0, 4, 1))))

        ' The search runs only when a billing database name is configured in strBD_FatWin.
        If strBD_FatWin.Trim <> "" Then

            PesquisarCodigoValorTaxaFaturamento(Me, "Localizar_Taxa_Faturamento", "")

        Else

            MsgBox("Não foi configurado o sistema de faturamento!", vbInformation, strTituloMensagem)

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Prepares text for single-quoted MySQL literals by doubling backslashes and then single
    ''' quotes, so d'água\a becomes d''água\\a.
    ''' </summary>
    Private Function EscaparTextoSql(ByVal strTexto As String) As String

        Return Replace(Replace(strTexto, "\", "\\"), "'", "''")

    End Function

End Class
