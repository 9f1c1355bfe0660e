' Saves the form's current service-type entry as a row of the `classificacao_comercial` table over
' the shared ADODB connection `dbConnection`. Salvar first asks whether a row with the id in txtId
' exists, then writes one MySQL `INSERT ... SET` or `UPDATE ... SET` statement. The statement
' takes its values from the form's text boxes, check boxes, radio buttons and two combo boxes, and
' from the form's group and subgroup fields. On success it reports the outcome and reloads the
' tree of service types; on failure it shows the database error if the connection has one, or else
' the exception text.
Imports ADODB
Imports Modulos.classPrincipal
Imports Modulos.classMySQL
Imports Modulos.ModGeral
Imports Modulos.clsRotinas

Partial Public Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches share the same column list, so a column added here is written on insert and on
    ''' update alike.
    ''' </summary>
    Private Sub Salvar()
        Dim intId_Setor As Integer = 0
        Dim strDs_Setor As String = String.Empty
        Dim blnAtualiza As Boolean = False
        Dim strSQL As String = ""

        Try
            ' The outcome of this existence check alone picks the statement form. The id is
            ' compared as a quoted string.
            blnAtualiza = VerificaRegistroTabela("id", "classificacao_comercial", "id = '" & SetStringMySql(txtId.Text.Trim, False) & "'")

            If blnAtualiza Then
                ' MySQL accepts `INSERT INTO ... SET`, so only the statement's head and tail
                ' differ between the two cases.
                strSQL = "UPDATE "
            Else
                strSQL = "INSERT INTO "
            End If

            strSQL &= "`classificacao_comercial` SET "

            strSQL &= "  `descricao` = '" & SetStringMySql(txtDescricao.Text, False) & ""
            strSQL &= "', `historico` = '" & SetStringMySql(txtHistorico.Text, False) & ""
            strSQL &= "', `caminho_html` = '" & SetStringMySql(txtCaminho_Html.Text, False) & ""
            strSQL &= "', `artigo` = '" & SetStringMySql(txtArtigos.Text, False) & ""
            ' Each check box becomes an unquoted 1 or 0 through IIf.
            strSQL &= "', " & "`reclamante` = " & IIf(chkReclamante.Checked = True, 1, 0) & ""
            strSQL &= ", " & "`consumidor` = " & IIf(chkConsumidor.Checked = True, 1, 0) & ""
            strSQL &= ", " & "`verificar_divida` = " & IIf(chkVerifica_Divida.Checked = True, 1, 0) & ""
            strSQL &= ", " & "`abre_vistoria` = " & IIf(chkAbre_Vistoria.Checked = True, 1, 0) & ""

            strSQL &= ", `imprimir_servico` = " & IIf(chkImprimir_Servico.Checked = True, 1, 0) & ""
            strSQL &= ", `imprimir_reclamacao` = " & IIf(chkImprimir_Reclamacao.Checked = True, 1, 0) & ""
            strSQL &= ", `imprimir_croqui` = " & IIf(chkImprimir_Croqui.Checked = True, 1, 0) & ""
            strSQL &= ", `imprimir_autorizacao` = " & IIf(chkImprimir_Autorizacao.Checked = True, 1, 0) & ""

            strSQL &= ", `ligado` = " & IIf(chkLigado.Checked = True, 1, 0) & ""
            strSQL &= ", `desligado` = " & IIf(chkDesligado.Checked = True, 1, 0) & ""
            strSQL &= ", `cortado` = " & IIf(chkCortado.Checked = True, 1, 0) & ""
            strSQL &= ", `desativado` = " & IIf(chkDesativado.Checked = True, 1, 0) & ""

            strSQL &= ", `anexoi` = " & IIf(chkAnexoI.Checked = True, 1, 0) & ""
            strSQL &= ", `anexoiii` = " & IIf(chkAnexoIII.Checked = True, 1, 0) & ""
            strSQL &= ", `ouvidoria` = " & IIf(chkOuvidoria.Checked = True, 1, 0) & ""
            strSQL &= ", `calc_der_fer` = " & IIf(chkCalc_Der_Fer.Checked = True, 1, 0) & ""

            ' A box whose text is not numeric is saved as 0. For example, "abc" gives 0, while
            ' "7,5" is passed on to SetDoubleMySql as typed.
            strSQL &= ", `prazo_bt_rural` = " & SetDoubleMySql(IIf(IsNumeric(txtPrazo_BT_Rural.Text), txtPrazo_BT_Rural.Text, 0)) & ""
            strSQL &= ", `prazo_rural` = " & SetDoubleMySql(IIf(IsNumeric(txtPrazo_BT_Rural.Text), txtPrazo_BT_Rural.Text, 0)) & ""
            strSQL &= ", `prazo_bt_urbano` = " & SetDoubleMySql(IIf(IsNumeric(txtPrazo_BT_Urbano.Text), txtPrazo_BT_Urbano.Text, 0)) & ""
            strSQL &= ", `prazo_urbano` = " & SetDoubleMySql(IIf(IsNumeric(txtPrazo_BT_Urbano.Text), txtPrazo_BT_Urbano.Text, 0)) & ""

            strSQL &= ", `prazo_mt_rural` = " & SetDoubleMySql(IIf(IsNumeric(txtPrazo_MT_Rural.Text), txtPrazo_MT_Rural.Text, 0)) & ""
            strSQL &= ", `prazo_mt_urbano` = " & SetDoubleMySql(IIf(IsNumeric(txtPrazo_MT_Urbano.Text), txtPrazo_MT_Urbano.Text, 0)) & ""
            strSQL &= ", `prazo_grupo_a` = " & SetDoubleMySql(IIf(IsNumeric(txtPrazo_MT_Urbano.Text), txtPrazo_MT_Urbano.Text, 0)) & ""

            ' Each radio button is stored as its own 0/1 flag rather than as one choice column.
            strSQL &= ", `prazo_dias` = " & IIf(rbtDias.Checked = True, 1, 0) & ""
            strSQL &= ", `prazo_horas` = " & IIf(rbtHoras.Checked = True, 1, 0) & ""
            strSQL &= ", `prazo_uteis` = " & IIf(rbtUteis.Checked = True, 1, 0) & ""
            strSQL &= ", `prazo_corridos` = " & IIf(rbtCorridos.Checked = True, 1, 0) & ""

            strSQL &= ", `controle_movimentacao` = " & IIf(chkMovimentacao.Checked = True, 1, 0) & ""
            strSQL &= ", `imprime_toi` = " & IIf(chkImpTOI.Checked = True, 1, 0) & ""
            strSQL &= ", `imprime_apr` = " & IIf(chkImprimeAPR.Checked = True, 1, 0) & ""
            strSQL &= ", `imprime_aviso_automatico` = " & IIf(chkImprimirAvisAutomatico.Checked = True, 1, 0) & ""
            strSQL &= ", `imprime_os_automatica` = " & IIf(chkImprimirOSAutomatica.Checked = True, 1, 0) & ""

            ' `unidade` depends on rbtDias alone. Any state where rbtDias is unchecked saves
            ' "horas", even when rbtHoras is also unchecked.
            strSQL &= ", `unidade` = '" & IIf(rbtDias.Checked = True, "dias", "horas") & "'"

            ' The fee ids are saved as quoted text, with no numeric check.
            strSQL &= ", `id_taxa_monofasico` = '" & SetStringMySql(txtId_Taxa_Monofasico.Text, False) & "'"
            strSQL &= ", `id_taxa_bifasico` = '" & SetStringMySql(txtId_Taxa_Bifasico.Text, False) & "'"
            strSQL &= ", `id_taxa_trifasico` = '" & SetStringMySql(txtId_Taxa_Trifasico.Text, False) & "'"
            strSQL &= ", `id_taxa_grupo_a` = '" & SetStringMySql(txtId_Taxa_Grupo_A.Text, False) & "'"

            strSQL &= ", `descricao_taxa_monofasico` = '" & SetStringMySql(txtDescricao_Taxa_Monofasico.Text, False) & "'"
            strSQL &= ", `descricao_taxa_bifasico` = '" & SetStringMySql(txtDescricao_Taxa_Bifasico.Text, False) & "'"
            strSQL &= ", `descricao_taxa_trifasico` = '" & SetStringMySql(txtDescricao_Taxa_Trifasico.Text, False) & "'"
            strSQL &= ", `descricao_taxa_grupo_a` = '" & SetStringMySql(txtDescricao_Taxa_Grupo_A.Text, False) & "'"

            strSQL &= ", `valor_monofasico` = " & SetDoubleMySql(IIf(IsNumeric(txtValor_Monofasico.Text), txtValor_Monofasico.Text, 0)) & ""
            strSQL &= ", `valor_bifasico` = " & SetDoubleMySql(IIf(IsNumeric(txtValor_Bifasico.Text), txtValor_Bifasico.Text, 0)) & ""
            strSQL &= ", `valor_trifasico` = " & SetDoubleMySql(IIf(IsNumeric(txtValor_Trifasico.Text), txtValor_Trifasico.Text, 0)) & ""
            strSQL &= ", `valor_grupo_a` = " & SetDoubleMySql(IIf(IsNumeric(txtValor_Grupo_A.Text), txtValor_Grupo_A.Text, 0)) & ""

            ' As with the deadline radios, each of these three options gets its own flag column.
            strSQL &= ", " & "`aneel` = " & IIf(rbtAneel.Checked = True, 1, 0) & ""
            strSQL &= ", " & "`empresa` = " & IIf(rbtEmpresa.Checked = True, 1, 0) & ""
            strSQL &= ", " & "`sistema` = " & IIf(rbtSistema.Checked = True, 1, 0) & ""

            ' Index 0 counts as "no selection". Otherwise the text before " - " is stored; for
            ' example, "12 - Vistoria" gives InStr 4, Left of 3 characters, and trimmed "12". An
            ' item without " - " makes Left receive -1 and throw, which the Catch reports and so
            ' no save happens.
            If Cmb_Abre_Os_Vinculada.SelectedIndex > 0 Then
                strSQL &= ", `abre_os_vinculada` = '" & SetStringMySql(Strings.Left(CStr(Cmb_Abre_Os_Vinculada.Items(Cmb_Abre_Os_Vinculada.SelectedIndex)), CInt(InStr(CStr(Cmb_Abre_Os_Vinculada.Items(Cmb_Abre_Os_Vinculada.SelectedIndex)), " - ")) - 1).Trim, False) & "'"
            Else
                strSQL &= ", `abre_os_vinculada` = ''"
            End If

            If Cmb_Setor.SelectedIndex > 0 Then
                'armazena o Id e descrição do setor para retirar da string do combo
                intId_Setor = CInt(Strings.Left(CStr(Cmb_Setor.Items(Cmb_Setor.SelectedIndex)), CInt(InStr(CStr(Cmb_Setor.Items(Cmb_Setor.SelectedIndex)), " - ")) - 1).Trim)
                ' The + 3 skips the three-character separator. For "12 - Vistoria" it starts at
                ' position 7 and gives "Vistoria".
                strDs_Setor = Mid(CStr(Cmb_Setor.Items(Cmb_Setor.SelectedIndex)), CInt(InStr(CStr(Cmb_Setor.Items(Cmb_Setor.SelectedIndex)), " - ")) + 3).Trim

                ' `id_setor` goes in unquoted, so the part before " - " must convert with CInt or
                ' the save fails in the Catch. With no selection, both sector columns become NULL.
                strSQL &= ", `id_setor` = " & intId_Setor
                strSQL &= ", `ds_setor` = '" & SetStringMySql(strDs_Setor, False) & "'"
            Else
                strSQL &= ", `id_setor` = NULL"
                strSQL &= ", `ds_setor` = NULL"
            End If

            ' These values come from form-level fields, not controls, and are written unquoted.
            strSQL &= ", `id_grupo` = " & iintIdGrupo
            strSQL &= ", `id_subgrupo` = " & iintIdSubGrupo
            ' id_subgruposeq is saved when iintIncluiSubgrupo is 1 or the code has a sequence (a
            ' new code from Novo, or a loaded child); otherwise it writes NULL.
            If iintIncluiSubgrupo = 1 OrElse iintIdSubGrupoSeq > 0 Then
                strSQL &= ", `id_subgruposeq` = " & iintIdSubGrupoSeq
            Else
                strSQL &= ", `id_subgruposeq` = NULL"
            End If

            ' An update is keyed by the same id used for the existence check. An insert sets `id`
            ' inside the SET list instead.
            If blnAtualiza Then
                strSQL &= " WHERE `id` = '" & SetStringMySql(txtId.Text, False) & "'"
            Else
                strSQL &= ", `id` = '" & SetStringMySql(txtId.Text, False) & "'"
            End If

            ' The statement runs once; nothing follows it to confirm a row was affected.
            dbConnection.Execute(strSQL)

            ' The message wording follows the branch chosen at the existence check.
            MsgBox("Registro " & IIf(blnAtualiza, "atualizado", "adicionado") & " com sucesso!", vbInformation, strTituloMensagem)
            ' The tree reloads only after a successful Execute, so the list shows the saved
            ' values.
            Call CarregaListaTiposAtendimentoTVW()
        Catch ex As Exception
            ' The connection's Errors collection is read first so the provider's message is shown.
            ' Errors raised before Execute, such as a failed combo parse, fall through to the
            ' exception text.
            If dbConnection.Errors.Count > 0 Then
                MsgBox("Erro: " & dbConnection.Errors(0).Description, vbExclamation, strTituloMensagem)
            Else
                MsgBox("Erro: " & ex.Message, vbExclamation, strTituloMensagem)
            End If
        End Try
    End Sub

End Class
