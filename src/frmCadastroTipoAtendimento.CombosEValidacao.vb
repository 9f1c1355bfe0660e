' Fills this form's two combo boxes from MySQL tables, checks whether a classification code is
' referenced elsewhere in the database, copies a tree node's check state to its descendants and
' loads a billing fee into one of four groups of text boxes. Every query goes through Consultar
' with an ADODB recordset, and rows are read only when that call succeeds and the recordset is
' open. Errors are shown in a message box titled strTituloMensagem instead of being passed to the
' caller. Each combo is cleared and given a "00" entry first, so calling a loader again rebuilds
' the list rather than adding to it.
Imports Modulos.classMySQL
Imports Modulos.classPrincipal

Partial Public Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds each item as "id - descricao"; a null id or description becomes an empty string, so a
    ''' row with both null shows " - ".
    ''' </summary>
    Private Sub CarregaComboBox_OS_Vinculada()

        Dim mCmd As String = String.Empty
        Dim rst As New ADODB.Recordset

        Try
            ' The "00 - nenhum" entry is added before the query, so it stays even when the query
            ' finds no rows or fails.
            With Cmb_Abre_Os_Vinculada
                .Items.Clear()
                .Items.Add("00 - nenhum")
            End With

            ' INATIVO POR ENQUANTO
            ' EXISTE APENAS A OPÇÃO VAZIA
            mCmd = "SELECT * FROM `classificacao_comercial` WHERE `id` LIKE '30%'"

            If Consultar(mCmd, rst, True, True) Then
                With rst
                    ' Close is only called when the recordset is open.
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do While Not .EOF
                                Cmb_Abre_Os_Vinculada.Items.Add( _
                                 IIf(IsDBNull(.Fields("id").Value), "", .Fields("id").Value) & " - " & _
                                 IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value))
                                .MoveNext()
                            Loop
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Exclamation, strTituloMensagem)
        Finally
            rst = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lists every row of setor_clas_comercial after a fixed "00 - Nenhum" entry.
    ''' </summary>
    Private Sub CarregaComboBox_Setor()

        Dim mSetor As String = String.Empty : Dim mCmd As String = String.Empty : Dim rst As New ADODB.Recordset

        Try
            With Cmb_Setor
                .Items.Clear()
                .Items.Add("00 - Nenhum")
            End With

            mCmd = "SELECT * FROM `setor_clas_comercial`"

            If Consultar(mCmd, rst, True, True) Then
                With rst
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do While Not .EOF
                                ' The id is padded to two digits: 7 becomes "07", 12 stays "12",
                                ' and a null id becomes "00", the same prefix as the "Nenhum"
                                ' entry.
                                mSetor = Format(CInt(IIf(IsDBNull(.Fields("id").Value), 0, .Fields("id").Value)), "00")

                                Cmb_Setor.Items.Add(mSetor + " - " & _
                                                    IIf(IsDBNull(.Fields("descricao").Value), "", .Fields("descricao").Value))
                                .MoveNext()
                            Loop
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Exclamation, strTituloMensagem)
        Finally
            rst = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the code is found in any column that refers to a commercial
    ''' classification, and also True on any error, so a caller that blocks deletion on True also
    ''' blocks it when the check cannot run; False means no such column exists or no row matched.
    ''' </summary>
    Private Function ValidaCodigoUtilizado(ByVal codigo As String) As Boolean

        Dim bResultado As Boolean = False
        Dim mTabela As String = "" : Dim mCampo As String = ""
        Dim mCmd As String = ""
        Dim rst As New ADODB.Recordset : Dim rst1 As New ADODB.Recordset

        ' The column list is read from the schema tables of mySqlDataBase, so a table with one of
        ' these three column names is checked without changing this code.
        Try
            ' identifica as tabelas e campos que podem impedir que se exclua um registro
            ' com base no código indicado
            mCmd = "SELECT DISTINCT `TABLE_NAME`,`COLUMN_NAME`" & _
                   "   FROM " & mySqlDataBaseEsquema & "." & mySqlDataBaseColunas & _
                   " WHERE `TABLE_SCHEMA` = '" & mySqlDataBase & "'" & _
                   "    AND `COLUMN_NAME` IN('id_class_comercial','id_classificacao_comercial','codigo_classificacao_comercial')"

            If Consultar(mCmd, rst, True, True) Then
                With rst
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            Do While Not .EOF
                                mTabela = IIf(IsDBNull(.Fields("TABLE_NAME").Value), "", .Fields("TABLE_NAME").Value)
                                mCampo = IIf(IsDBNull(.Fields("COLUMN_NAME").Value), "", .Fields("COLUMN_NAME").Value)

                                ' Backslashes and single quotes are doubled before the code is
                                ' placed inside the quoted filter, so a code like 12'A is sent as
                                ' '12''A'.
                                bResultado = VerificaRegistroTabela(mCampo, mTabela, mCampo + " = '" + Replace(Replace(codigo, "\", "\\"), "'", "''") + "' ")

                                If bResultado Then
                                    ' After a match, MoveLast followed by MoveNext puts the
                                    ' recordset at EOF, which ends the loop with bResultado still
                                    ' True; without it, a later table with no match would
                                    ' overwrite the result with False.
                                    .MoveLast()
                                End If
                                .MoveNext()
                            Loop
                        End If
                    End If
                End With
            End If

            Return bResultado

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Exclamation, strTituloMensagem)
            Return True
        Finally
            ' rst is closed here in Finally rather than in the loop, so it is also closed when
            ' VerificaRegistroTabela throws.
            If rst.State = ADODB.ObjectStateEnum.adStateOpen Then rst.Close()
            rst1 = Nothing : rst = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets every descendant of atndNode, at any depth, to CheckNoh; atndNode's own check state is
    ''' left unchanged.
    ''' </summary>
    Private Sub ChecaTodosNosFilhos(ByVal atndNode As TreeNode, ByVal CheckNoh As Boolean)

        For Each tnCurrentNode As TreeNode In atndNode.Nodes
            tnCurrentNode.Checked = CheckNoh
            If tnCurrentNode.Nodes.Count > 0 Then
                ' If the current child node has child nodes, recursively
                '   call this routione
                ChecaTodosNosFilhos(tnCurrentNode, CheckNoh)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the row of codigos in the strBD_FatWin database whose num equals codigo and copies
    ''' num, descri and valor into the text box group picked by iintIdTaxa: 1 monofásico, 2
    ''' bifásico, 3 trifásico, 4 Grupo A.
    ''' </summary>
    Public Sub Localizar_Taxa_Faturamento(ByVal codigo As String)

        Dim mCmd As String = String.Empty : Dim rst As New ADODB.Recordset

        Try

            mCmd = "SELECT `num`, `descri`, `valor` FROM " & strBD_FatWin & ".`codigos`" & _
                               " WHERE `num` = '" & Replace(Replace(codigo, "\", "\\"), "'", "''") & "' "

            If Consultar(mCmd, rst, True, True) Then
                With rst
                    If .State = ADODB.ObjectStateEnum.adStateOpen Then
                        If .RecordCount > 0 Then
                            ' Any other iintIdTaxa value, or no matching row, leaves every text
                            ' box unchanged; if several rows match, only the first is read.
                            Select Case iintIdTaxa
                                Case 1
                                    txtId_Taxa_Monofasico.Text = IIf(IsDBNull(.Fields("num").Value), "", .Fields("num").Value)
                                    txtDescricao_Taxa_Monofasico.Text = IIf(IsDBNull(.Fields("descri").Value), "", .Fields("descri").Value)
                                    ' A null valor shows as "0,00", with a comma as the decimal
                                    ' separator.
                                    txtValor_Monofasico.Text = IIf(IsDBNull(.Fields("valor").Value), "0,00", .Fields("valor").Value)

                                Case 2
                                    txtId_Taxa_Bifasico.Text = IIf(IsDBNull(.Fields("num").Value), "", .Fields("num").Value)
                                    txtDescricao_Taxa_Bifasico.Text = IIf(IsDBNull(.Fields("descri").Value), "", .Fields("descri").Value)
                                    txtValor_Bifasico.Text = IIf(IsDBNull(.Fields("valor").Value), "0,00", .Fields("valor").Value)

                                Case 3
                                    txtId_Taxa_Trifasico.Text = IIf(IsDBNull(.Fields("num").Value), "", .Fields("num").Value)
                                    txtDescricao_Taxa_Trifasico.Text = IIf(IsDBNull(.Fields("descri").Value), "", .Fields("descri").Value)
                                    txtValor_Trifasico.Text = IIf(IsDBNull(.Fields("valor").Value), "0,00", .Fields("valor").Value)

                                Case 4
                                    txtId_Taxa_Grupo_A.Text = IIf(IsDBNull(.Fields("num").Value), "", .Fields("num").Value)
                                    txtDescricao_Taxa_Grupo_A.Text = IIf(IsDBNull(.Fields("descri").Value), "", .Fields("descri").Value)
                                    txtValor_Grupo_A.Text = IIf(IsDBNull(.Fields("valor").Value), "0,00", .Fields("valor").Value)

                            End Select
                        End If
                        .Close()
                    End If
                End With
            End If

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message, MsgBoxStyle.Exclamation, strTituloMensagem)
        Finally
            ' Only releases the reference; the recordset was already closed above when it was
            ' open.
            rst = Nothing
       End Try
    End Sub

End Class
