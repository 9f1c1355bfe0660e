' Loads one commercial classification record, keyed by the name of the node selected in the
' tvwTiposAnexoI tree, and copies its columns into the form's text boxes, checkboxes, radio
' buttons and two combos. Control passes from the selected node to a SQL string, then to
' Consultar, which fills the recordset, and then to the controls. The method also stores four
' group identifiers in form-level fields and, last, enables two checkboxes depending on a
' configuration value. Null columns become an empty string or 0, and any exception is shown to the
' user instead of being passed on.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Imports ADODB
Imports Modulos

Partial Public Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

#Region "Clique Dois na Arvore"

#Region "Preenche Tipo de Atendimento"

    ''' <summary>
    ''' Returns nothing; its result is the state of the form's controls and of the iintIdGrupo,
    ''' iintIdSubGrupo, iintIdSubGrupoSeq and iintIncluiSubgrupo fields after the selected record is
    ''' read.
    ''' </summary>
    Private Sub PreencheCamposClassificacaoComercial()
        ' ********************************************************************************
        ' Parametros: Nenhum
        '
        ' Retorno:    Sem retorno
        '
        ' Objetivo:   Preenche todos os campos referentes do Tipo de Atendimento.
        '
        ' Observação:
        ' ********************************************************************************

        Dim strSQL As String = String.Empty
        ' Created here and released in the Finally block, so every exit path drops the reference.
        Dim rs As New ADODB.Recordset

        ' Holds the sector code formatted to two digits, which is then matched against the start
        ' of each Cmb_Setor item.
        Dim strSetor As String = String.Empty
        ' Holds the stored linked-order code, which is then matched against the start of each
        ' Cmb_Abre_Os_Vinculada item.
        Dim strOS_Vinculada As String = String.Empty

        Try

            ' If no node is selected, reading .Name on Nothing throws, and the Catch block shows
            ' the message; nodes with a blank name load nothing.
            If tvwTiposAnexoI.SelectedNode.Name.Trim <> "" Then


                ' The node name is embedded between single quotes after backslashes and single
                ' quotes are doubled, so a name such as O'Brien becomes O''Brien inside the
                ' literal.
                strSQL = "SELECT * FROM `classificacao_comercial` " & _
                        "WHERE `id` = '" & Replace(Replace(tvwTiposAnexoI.SelectedNode.Name, "\", "\\"), "'", "''") & "' "

                ' The fields are filled only when Consultar returns True; otherwise the controls
                ' keep whatever they held before.
                If Consultar(strSQL, rs, True, True) Then

                    With rs

                        ' The recordset is closed only on this open path.
                        If .State = ADODB.ObjectStateEnum.adStateOpen Then

                            ' Only the current (first) row is read; with zero rows nothing is
                            ' copied, but the recordset is still closed below.
                            If .RecordCount > 0 Then

                                ' Null text columns become an empty string so the Text property
                                ' never receives DBNull.
                                txtId.Text = IIf(IsDBNull(.Fields("id").Value), "", .Fields("id").Value)
                                txtDescricao.Text = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)
                                txtHistorico.Text = IIf(IsDBNull(.Fields("historico").Value), "", .Fields("historico").Value)
                                txtCaminho_Html.Text = IIf(IsDBNull(.Fields("caminho_html").Value), "", .Fields("caminho_html").Value)
                                txtArtigos.Text = IIf(IsDBNull(.Fields("artigo").Value), "", .Fields("artigo").Value)

                                ' Each flag treats null as 0, and the box is checked only when the
                                ' value equals exactly 1, so a stored 2 leaves it unchecked.
                                chkReclamante.Checked = IIf(IIf(IsDBNull(.Fields("reclamante").Value), 0, .Fields("reclamante").Value) = 1, True, False)
                                chkConsumidor.Checked = IIf(IIf(IsDBNull(.Fields("consumidor").Value), 0, .Fields("consumidor").Value) = 1, True, False)
                                chkVerifica_Divida.Checked = IIf(IIf(IsDBNull(.Fields("verificar_divida").Value), 0, .Fields("verificar_divida").Value) = 1, True, False)
                                chkAbre_Vistoria.Checked = IIf(IIf(IsDBNull(.Fields("abre_vistoria").Value), 0, .Fields("abre_vistoria").Value) = 1, True, False)
                                chkImprimir_Servico.Checked = IIf(IIf(IsDBNull(.Fields("imprimir_servico").Value), 0, .Fields("imprimir_servico").Value) = 1, True, False)
                                chkImprimir_Reclamacao.Checked = IIf(IIf(IsDBNull(.Fields("imprimir_reclamacao").Value), 0, .Fields("imprimir_reclamacao").Value) = 1, True, False)
                                chkImprimir_Croqui.Checked = IIf(IIf(IsDBNull(.Fields("imprimir_croqui").Value), 0, .Fields("imprimir_croqui").Value) = 1, True, False)
                                chkImprimir_Autorizacao.Checked = IIf(IIf(IsDBNull(.Fields("imprimir_autorizacao").Value), 0, .Fields("imprimir_autorizacao").Value) = 1, True, False)
                                chkLigado.Checked = IIf(IIf(IsDBNull(.Fields("ligado").Value), 0, .Fields("ligado").Value) = 1, True, False)
                                chkDesligado.Checked = IIf(IIf(IsDBNull(.Fields("desligado").Value), 0, .Fields("desligado").Value) = 1, True, False)
                                chkCortado.Checked = IIf(IIf(IsDBNull(.Fields("cortado").Value), 0, .Fields("cortado").Value) = 1, True, False)
                                chkDesativado.Checked = IIf(IIf(IsDBNull(.Fields("desativado").Value), 0, .Fields("desativado").Value) = 1, True, False)
                                chkImpTOI.Checked = .Fields("imprime_toi").Value
                                chkImprimeAPR.Checked = .Fields("imprime_apr").Value
                                chkImprimirAvisAutomatico.Checked = .Fields("imprime_aviso_automatico").Value
                                chkImprimirOSAutomatica.Checked = .Fields("imprime_os_automatica").Value
                                chkMovimentacao.Checked = .Fields("controle_movimentacao").Value

                                chkAnexoI.Checked = IIf(IIf(IsDBNull(.Fields("anexoi").Value), 0, .Fields("anexoi").Value) = 1, True, False)
                                chkAnexoIII.Checked = IIf(IIf(IsDBNull(.Fields("anexoiii").Value), 0, .Fields("anexoiii").Value) = 1, True, False)
                                chkOuvidoria.Checked = IIf(IIf(IsDBNull(.Fields("ouvidoria").Value), 0, .Fields("ouvidoria").Value) = 1, True, False)
                                chkCalc_Der_Fer.Checked = IIf(IIf(IsDBNull(.Fields("calc_der_fer").Value), 0, .Fields("calc_der_fer").Value) = 1, True, False)

                                ' A null BT rural deadline shows as "0", which then triggers the
                                ' fallback below.
                                txtPrazo_BT_Rural.Text = IIf(IsDBNull(.Fields("prazo_bt_rural").Value), 0, .Fields("prazo_bt_rural").Value)
                                If IsNumeric(txtPrazo_BT_Rural.Text) Then
                                    ' When the BT-specific deadline is 0, the general rural
                                    ' deadline is used instead, e.g. prazo_bt_rural null and
                                    ' prazo_rural 5 gives "0" and then "5".
                                    If txtPrazo_BT_Rural.Text = 0 Then txtPrazo_BT_Rural.Text = IIf(IsDBNull(.Fields("prazo_rural").Value), 0, .Fields("prazo_rural").Value)
                                End If

                                txtPrazo_BT_Urbano.Text = IIf(IsDBNull(.Fields("prazo_bt_urbano").Value), 0, .Fields("prazo_bt_urbano").Value)
                                If IsNumeric(txtPrazo_BT_Urbano.Text) Then
                                    ' The same fallback applies for urban BT, using prazo_urbano.
                                    If txtPrazo_BT_Urbano.Text = 0 Then txtPrazo_BT_Urbano.Text = IIf(IsDBNull(.Fields("prazo_urbano").Value), 0, .Fields("prazo_urbano").Value)
                                End If

                                txtPrazo_MT_Rural.Text = IIf(IsDBNull(.Fields("prazo_mt_rural").Value), 0, .Fields("prazo_mt_rural").Value)
                                If IsNumeric(txtPrazo_MT_Rural.Text) Then
                                    ' Both MT deadlines fall back to the same prazo_grupo_a
                                    ' column, not to a rural or urban column.
                                    If txtPrazo_MT_Rural.Text = 0 Then txtPrazo_MT_Rural.Text = IIf(IsDBNull(.Fields("prazo_grupo_a").Value), 0, .Fields("prazo_grupo_a").Value)
                                End If


                                txtPrazo_MT_Urbano.Text = IIf(IsDBNull(.Fields("prazo_mt_urbano").Value), 0, .Fields("prazo_mt_urbano").Value)
                                If IsNumeric(txtPrazo_MT_Urbano.Text) Then
                                    If txtPrazo_MT_Urbano.Text = 0 Then txtPrazo_MT_Urbano.Text = IIf(IsDBNull(.Fields("prazo_grupo_a").Value), 0, .Fields("prazo_grupo_a").Value)
                                End If

                                ' The four deadline-unit radios are set independently from their
                                ' own 0/1 columns; null counts as 0.
                                rbtDias.Checked = IIf(IIf(IsDBNull(.Fields("prazo_dias").Value), 0, .Fields("prazo_dias").Value) = 1, True, False)
                                rbtHoras.Checked = IIf(IIf(IsDBNull(.Fields("prazo_horas").Value), 0, .Fields("prazo_horas").Value) = 1, True, False)
                                rbtCorridos.Checked = IIf(IIf(IsDBNull(.Fields("prazo_corridos").Value), 0, .Fields("prazo_corridos").Value) = 1, True, False)
                                rbtUteis.Checked = IIf(IIf(IsDBNull(.Fields("prazo_uteis").Value), 0, .Fields("prazo_uteis").Value) = 1, True, False)

                                ' Tax identifiers and descriptions default to an empty string,
                                ' while the numeric values below default to 0, shown as "0".
                                txtId_Taxa_Monofasico.Text = IIf(IsDBNull(.Fields("id_taxa_monofasico").Value), "", .Fields("id_taxa_monofasico").Value)
                                txtId_Taxa_Bifasico.Text = IIf(IsDBNull(.Fields("id_taxa_bifasico").Value), "", .Fields("id_taxa_bifasico").Value)
                                txtId_Taxa_Trifasico.Text = IIf(IsDBNull(.Fields("id_taxa_trifasico").Value), "", .Fields("id_taxa_trifasico").Value)
                                txtId_Taxa_Grupo_A.Text = IIf(IsDBNull(.Fields("id_taxa_grupo_a").Value), "", .Fields("id_taxa_grupo_a").Value)

                                txtDescricao_Taxa_Monofasico.Text = IIf(IsDBNull(.Fields("descricao_taxa_monofasico").Value), "", .Fields("descricao_taxa_monofasico").Value)
                                txtDescricao_Taxa_Bifasico.Text = IIf(IsDBNull(.Fields("descricao_taxa_bifasico").Value), "", .Fields("descricao_taxa_bifasico").Value)
                                txtDescricao_Taxa_Trifasico.Text = IIf(IsDBNull(.Fields("descricao_taxa_trifasico").Value), "", .Fields("descricao_taxa_trifasico").Value)
                                txtDescricao_Taxa_Grupo_A.Text = IIf(IsDBNull(.Fields("descricao_taxa_grupo_a").Value), "", .Fields("descricao_taxa_grupo_a").Value)

                                txtValor_Monofasico.Text = IIf(IsDBNull(.Fields("valor_monofasico").Value), 0, .Fields("valor_monofasico").Value)
                                txtValor_Bifasico.Text = IIf(IsDBNull(.Fields("valor_bifasico").Value), 0, .Fields("valor_bifasico").Value)
                                txtValor_Trifasico.Text = IIf(IsDBNull(.Fields("valor_trifasico").Value), 0, .Fields("valor_trifasico").Value)
                                txtValor_Grupo_A.Text = IIf(IsDBNull(.Fields("valor_grupo_a").Value), 0, .Fields("valor_grupo_a").Value)

                                ' These three radios each follow their own 0/1 column; the If
                                ' chain below checks Aneel first, then Sistema, then Empresa.
                                rbtAneel.Checked = IIf(IIf(IsDBNull(.Fields("aneel").Value), 0, .Fields("aneel").Value) = 1, True, False)
                                rbtEmpresa.Checked = IIf(IIf(IsDBNull(.Fields("empresa").Value), 0, .Fields("empresa").Value) = 1, True, False)
                                rbtSistema.Checked = IIf(IIf(IsDBNull(.Fields("sistema").Value), 0, .Fields("sistema").Value) = 1, True, False)

                                ' An Aneel or Sistema origin locks the description and greys it
                                ' with the Control colour, while Empresa leaves it editable with
                                ' the Window colour; the other two radios are disabled in each
                                ' case. If none is checked, the Enabled and ReadOnly settings from
                                ' earlier loads are left as they are.
                                If rbtAneel.Checked = True Then
                                    rbtEmpresa.Enabled = False
                                    rbtSistema.Enabled = False

                                    txtDescricao.ReadOnly = True
                                    txtDescricao.BackColor = System.Drawing.SystemColors.Control
                                ElseIf rbtSistema.Checked = True Then
                                    rbtAneel.Enabled = False
                                    rbtEmpresa.Enabled = False

                                    txtDescricao.ReadOnly = True
                                    txtDescricao.BackColor = System.Drawing.SystemColors.Control
                                ElseIf rbtEmpresa.Checked = True Then
                                    rbtAneel.Enabled = False
                                    rbtSistema.Enabled = False

                                    txtDescricao.ReadOnly = False
                                    txtDescricao.BackColor = System.Drawing.SystemColors.Window
                                End If

                                'CARREGA COMBO DE OS PRE VINCULADA - ID 002
                                Cmb_Abre_Os_Vinculada.SelectedIndex = 0

                                ' A null column yields an empty code, which keeps the default
                                ' first item chosen just above.
                                strOS_Vinculada = IIf(IsDBNull(.Fields("abre_os_vinculada").Value), "", .Fields("abre_os_vinculada").Value)
                                If strOS_Vinculada.Trim <> "" Then

                                    ' The loop does not exit on a match, so if several items
                                    ' match, the last one stays selected.
                                    For i As Integer = 0 To Cmb_Abre_Os_Vinculada.Items.Count - 1

                                        ' Items are matched by their code and the " - " after it,
                                        ' so a stored "30.01" does not select "30.01.01 - ...".
                                        If Strings.Left(Cmb_Abre_Os_Vinculada.Items(i), Len(strOS_Vinculada) + 3) = strOS_Vinculada & " - " Then

                                            Cmb_Abre_Os_Vinculada.SelectedIndex = i
                                        End If
                                    Next

                                End If

                                'CARREGA COMBO DE SETOR - ID 002
                                Cmb_Setor.SelectedIndex = 0

                                ' Format pads the sector to two digits, e.g. 3 becomes "03"; null
                                ' becomes 0, giving "00", which skips the search and keeps item 0.
                                strSetor = Format(IIf(IsDBNull(.Fields("id_setor").Value), 0, .Fields("id_setor").Value), "00")
                                If strSetor.Trim <> "00" Then

                                    For i As Integer = 0 To Cmb_Setor.Items.Count - 1

                                        ' Only the first two characters are compared, with no
                                        ' separator check, so any item starting with "03" matches;
                                        ' the last match wins.
                                        If Strings.Left(Cmb_Setor.Items(i), Len(strSetor)) = strSetor Then

                                            Cmb_Setor.SelectedIndex = i

                                        End If
                                    Next

                                End If

                                ' These are form-level fields, not controls, and they change only
                                ' when a row was found, so they otherwise keep the values from the
                                ' previous load.
                                iintIdGrupo = IIf(IsDBNull(.Fields("id_grupo").Value), 0, .Fields("id_grupo").Value)
                                iintIdSubGrupo = IIf(IsDBNull(.Fields("id_subgrupo").Value), 0, .Fields("id_subgrupo").Value)
                                iintIdSubGrupoSeq = IIf(IsDBNull(.Fields("id_subgruposeq").Value), 0, .Fields("id_subgruposeq").Value)
                                iintIncluiSubgrupo = IIf(IsDBNull(.Fields("inclui_subgrupo").Value), 0, .Fields("inclui_subgrupo").Value)

                            End If

                            ' Closed here after reading.
                            .Close()
                        End If

                    End With

                End If

            End If

            ' This runs even when no row was loaded, comparing the configuration value with
            ' whatever txtId currently shows. Only the classification whose id equals that value
            ' gets the automatic notice and automatic order checkboxes enabled.
            If GetConfig("cod.class.susp.inad", Nothing, "", "") = txtId.Text Then

                chkImprimirAvisAutomatico.Enabled = True
                chkImprimirOSAutomatica.Enabled = True

            Else

                chkImprimirAvisAutomatico.Enabled = False
                chkImprimirOSAutomatica.Enabled = False

            End If

        Catch ex As Exception

            ' Controls filled before the failure keep their new values; the message uses the
            ' shared title strTituloMensagem.
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Exclamation, strTituloMensagem)

        Finally
            ' Only the reference is dropped here; an open recordset is closed only on the normal
            ' path above.
            rs = Nothing
        End Try


    End Sub

#End Region

#End Region

End Class
