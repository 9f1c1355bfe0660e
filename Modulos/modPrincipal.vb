''' <summary>
''' Generic load and save of a simple registration form: the control named txt or chk followed
''' by a column's name (any case) stands for that column of the form's table.
''' </summary>
Public Module modPrincipal

    ''' <summary>Puts the current row of rs into the form's controls; rs stays open.</summary>
    Public Sub PreencheCamposCadastro(ByVal frm As Form, ByVal rs As ADODB.Recordset)
        For i As Integer = 0 To rs.Fields.Count - 1
            Dim ctl = ControleDoCampo(frm, rs.Fields(i).Name)
            Dim valor = rs.Fields(i).Value
            If TypeOf ctl Is CheckBox Then
                CType(ctl, CheckBox).Checked = Not IsDBNull(valor) AndAlso CBool(valor)
            ElseIf ctl IsNot Nothing Then
                ctl.Text = Convert.ToString(valor)
            End If
        Next
    End Sub

    ''' <summary>The controls of the table's columns that must have a value (NOT NULL, no default, not auto-numbered).</summary>
    Public Function GetCamposObrigatoriosCadastro(ByVal frm As Form, ByVal strTabela As String) As Control()
        Dim lista As New List(Of Control)
        Dim rs = ColunasTabela(strTabela)
        Do While Not rs.EOF
            Dim ctl = ControleDoCampo(frm, rs.Fields("COLUMN_NAME").Value)
            If ctl IsNot Nothing AndAlso rs.Fields("IS_NULLABLE").Value = "NO" AndAlso IsDBNull(rs.Fields("COLUMN_DEFAULT").Value) AndAlso Not rs.Fields("EXTRA").Value.ToString.Contains("auto_increment") Then lista.Add(ctl)
            rs.MoveNext()
        Loop
        Return lista.ToArray()
    End Function

    ''' <summary>
    ''' The INSERT (blnExisteCadastro False) or the UPDATE by primary key of the table's columns
    ''' that have a control on the form; an auto-numbered key is left to the server. On failure
    ''' strResultado gets the reason and "" is returned.
    ''' </summary>
    Public Function PreparaQuerySalvarDadosCadastro(ByVal frm As Form, ByVal strTabela As String, ByVal blnExisteCadastro As Boolean, ByRef strResultado As String) As String
        Dim campos As New List(Of String), chaves As New List(Of String)
        Try
            Dim rs = ColunasTabela(strTabela)
            Do While Not rs.EOF
                Dim strColuna As String = rs.Fields("COLUMN_NAME").Value
                Dim ctl = ControleDoCampo(frm, strColuna)
                If ctl IsNot Nothing Then
                    Dim strValor As String = If(TypeOf ctl Is CheckBox, IIf(CType(ctl, CheckBox).Checked, "1", "0"), "'" & SetStringMySql(ctl.Text) & "'")
                    If rs.Fields("COLUMN_KEY").Value = "PRI" Then chaves.Add("`" & strColuna & "` = " & strValor)
                    If Not rs.Fields("EXTRA").Value.ToString.Contains("auto_increment") Then campos.Add("`" & strColuna & "` = " & strValor)
                End If
                rs.MoveNext()
            Loop
        Catch ex As Exception
            strResultado = "Erro ao ler as colunas de " & strTabela & ": " & ex.Message
            Return ""
        End Try
        If campos.Count = 0 OrElse (blnExisteCadastro AndAlso chaves.Count = 0) Then
            strResultado = "Nenhum campo do formulário corresponde à tabela " & strTabela & "."
            Return ""
        End If
        If Not blnExisteCadastro Then Return "INSERT INTO " & strTabela & " SET " & String.Join(", ", campos)
        Return "UPDATE " & strTabela & " SET " & String.Join(", ", campos) & " WHERE " & String.Join(" AND ", chaves)
    End Function

    ''' <summary>information_schema's rows for the columns of a table named bare, backticked or database-qualified.</summary>
    Private Function ColunasTabela(ByVal strTabela As String) As ADODB.Recordset
        Dim partes = strTabela.Replace("`", "").Split("."c)
        Return ExecutarComando("SELECT `COLUMN_NAME`, `IS_NULLABLE`, `COLUMN_DEFAULT`, `COLUMN_KEY`, `EXTRA` FROM information_schema.`COLUMNS`" &
                               " WHERE `TABLE_SCHEMA` = " & If(partes.Length > 1, "?", "DATABASE()") & " AND `TABLE_NAME` = ? ORDER BY `ORDINAL_POSITION`",
                               partes)
    End Function

    Private Function ControleDoCampo(ByVal frm As Form, ByVal strCampo As String) As Control
        For Each strPrefixo In {"txt", "chk"}
            Dim achados = frm.Controls.Find(strPrefixo & strCampo, True)
            If achados.Length > 0 Then Return achados(0)
        Next
        Return Nothing
    End Function
End Module
