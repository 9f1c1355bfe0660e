' Fills the tree view with commercial classification rows, nesting each row under the last row
' read one level above it; the level comes from the punctuation in its id.
Imports ADODB
Imports Modulos.classMySQL
Imports Modulos.classPrincipal
Imports Modulos.classTratamentoRecordset
Imports Modulos.classConstantes.constMensagemUsuario

Partial Public Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

    Private Sub CarregaListaTiposAtendimentoTVW()

        Dim nEspacos As Integer = 0
        ' Holds the last node added at each depth from 0 to 4. A row at depth n hangs under slot
        ' n-1, so the ascending id order must bring each parent before its children.
        Dim noAtual(4) As TreeNode

        Dim strId As String = String.Empty
        Dim strNome As String = String.Empty
        Dim strSQL As String = String.Empty

        Dim rstDados As Recordset = New Recordset

        tvwTiposAnexoI.Nodes.Clear()

        Try
            strSQL = "SELECT * FROM `classificacao_comercial` ORDER BY `id` ASC "

            If (Consultar(strSQL, rstDados, True, True) = True) Then

                With rstDados

                    If (.State = ADODB.ObjectStateEnum.adStateOpen) Then

                        If (.RecordCount > 0) Then

                            Do While Not .EOF

                                ' A null id becomes "0", which is a root, and a null description
                                ' leaves an empty name after the dash.
                                strId = IIf(IsDBNull(.Fields("id").Value), "0", .Fields("id").Value)
                                strNome = IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value)

                                ' Depth is the number of non-digit characters left after removing
                                ' the digits and trimming the ends, so "1.2.3" leaves ".." and
                                ' gives depth 2.
                                nEspacos = strId.Replace("0", "").Replace("1", "").Replace("2", "").Replace("3", "").Replace("4", "").Replace("5", "").Replace("6", "").Replace("7", "").Replace("8", "").Replace("9", "").Trim.Length

                                If (nEspacos = 0) Then noAtual(0) = tvwTiposAnexoI.Nodes.Add(strId, strId + " - " + strNome) Else noAtual(nEspacos) = noAtual(nEspacos - 1).Nodes.Add(strId, strId + " - " + strNome)

                                .MoveNext()

                            Loop

                            tvwTiposAnexoI.Nodes(0).EnsureVisible()

                        End If

                        .Close()

                    End If

                End With

            End If

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Exclamation, strTituloMensagem)
        Finally
            ' Closes the recordset if an error left it open.
            If (rstDados IsNot Nothing AndAlso rstDados.State = ADODB.ObjectStateEnum.adStateOpen) Then rstDados.Close()
            rstDados = Nothing
        End Try

    End Sub

End Class
