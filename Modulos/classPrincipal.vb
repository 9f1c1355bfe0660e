Imports System.Globalization

''' <summary>
''' State shared by every screen, set by the program's start, and the helpers the screens call.
''' </summary>
Public Module classPrincipal
    Public usuario As New UsuarioLogado
    Public strTituloMensagem As String = "Cadastro"
    ' Bare database names, without backticks: some callers wrap them, others don't.
    Public strBD_LinkCenter As String = ""
    Public strBD_MelreLia As String = ""
    Public strBD_FatWin As String = ""
    Public strBD_Veiculos As String = ""
    Public strBD_Almox As String = ""
    Public strBD_Contab As String = ""
    Public strBD_Vida As String = ""

#Region "SQL"

    ''' <summary>
    ''' Escapes text for a MySQL literal; the caller writes the quotes around it. The flag is passed
    ''' both for names and for codes with no difference in how the result is used, so it changes
    ''' nothing.
    ''' </summary>
    Public Function SetStringMySql(ByVal strTexto As String, Optional ByVal blnOpcao As Boolean = False) As String
        If strTexto Is Nothing Then Return ""
        Return strTexto.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>A number typed or shown in the current culture (pt-BR: "1.234,50") as a SQL literal ("1234.50"); "0" when not numeric.</summary>
    Public Function SetDoubleMySql(ByVal vValor As Object) As String
        If Not IsNumeric(vValor) Then Return "0"
        Return CDec(vValor).ToString(CultureInfo.InvariantCulture)
    End Function

    Public Function SetDateMySql(ByVal dtData As Date) As String
        Return Format(dtData, "yyyy-MM-dd")
    End Function

    ''' <summary>The server's clock.</summary>
    Public Function GetDataHoraMySQL() As Date
        Return CDate(PrimeiroValor("SELECT NOW()"))
    End Function

    ''' <summary>
    ''' The id just inserted into that table (bare, backticked or database-qualified), read on the
    ''' shared session so an uncommitted insert counts. Per table, since other inserts (a service
    ''' order) may come between the insert and this call.
    ''' </summary>
    Public Function GetLastInsertID(ByVal strTabela As String) As Long
        Dim valor = PrimeiroValor("SELECT MAX(`id`) FROM " & strTabela)
        Return If(IsNumeric(valor), CLng(valor), 0)
    End Function

    ''' <summary>True when SELECT campo FROM tabela WHERE criterio gives a row; False on error too.</summary>
    Public Function VerificaRegistroTabela(ByVal strCampo As String, ByVal strTabela As String, ByVal strCriterio As String) As Boolean
        Dim rs As New ADODB.Recordset
        Return Consultar("SELECT " & strCampo & " FROM " & strTabela & " WHERE " & strCriterio, rs, False, False) AndAlso rs.RecordCount > 0
    End Function

    ''' <summary>
    ''' The tables (of the default database) whose column id_&lt;tabela&gt; holds this id, joined by
    ''' ", "; "" when none does.
    ''' </summary>
    Public Function VerificaResgistroChaveEstrangeira(ByVal strId As String, ByVal strTabela As String) As String
        Dim partes() As String = strTabela.Replace("`", "").Split("."c)
        Dim strNome As String = partes(partes.Length - 1)
        Dim strCampo As String = "id_" & strNome
        Dim lista As New List(Of String)
        Dim rs = ExecutarComando("SELECT DISTINCT `TABLE_NAME` FROM information_schema.`COLUMNS` WHERE `TABLE_SCHEMA` = DATABASE() AND `COLUMN_NAME` = ? AND `TABLE_NAME` <> ?", strCampo, strNome)
        Do While Not rs.EOF
            If PrimeiroValor("SELECT 1 FROM `" & rs.Fields(0).Value & "` WHERE `" & strCampo & "` = ? LIMIT 1", strId) IsNot Nothing Then lista.Add(rs.Fields(0).Value)
            rs.MoveNext()
        Loop
        Return String.Join(", ", lista)
    End Function

    Public Function VerificaSeExisteDabaBase(ByVal strBanco As String) As Boolean
        Return PrimeiroValor("SELECT `SCHEMA_NAME` FROM information_schema.`SCHEMATA` WHERE `SCHEMA_NAME` = ?", strBanco) IsNot Nothing
    End Function

    ''' <summary>
    ''' The first column of the first row of SELECT campo FROM tabela WHERE criterio (the criterion
    ''' may end in its own LIMIT); vPadrao when there is none, it is NULL or the query fails. The
    ''' last argument's use is not known: callers pass "".
    ''' </summary>
    Public Function GetValorCampoTabela(ByVal strCampo As String, ByVal strTabela As String, ByVal strCriterio As String, Optional ByVal vPadrao As Object = Nothing, Optional ByVal blnMostrarErro As Boolean = False, Optional ByVal strOpcao As String = "") As Object
        Dim rs As New ADODB.Recordset
        If Consultar("SELECT " & strCampo & " FROM " & strTabela & " WHERE " & strCriterio, rs, blnMostrarErro, False) AndAlso Not rs.EOF Then
            If Not IsDBNull(rs.Fields(0).Value) Then Return rs.Fields(0).Value
        End If
        Return vPadrao
    End Function

    ''' <summary>
    ''' The setting of that key in the table config; strPadrao when it has none. The 2nd and 4th
    ''' arguments' use is not known: callers pass Nothing and "".
    ''' </summary>
    Public Function GetConfig(ByVal strChave As String, Optional ByVal objOpcao As Object = Nothing, Optional ByVal strPadrao As String = "", Optional ByVal strOpcao As String = "") As String
        Dim valor = PrimeiroValor("SELECT `valor` FROM `config` WHERE `chave` = ?", strChave)
        If valor IsNot Nothing AndAlso Not IsDBNull(valor) Then Return CStr(valor)
        Return strPadrao
    End Function

    ''' <summary>Runs strSql on the shared session, each ? taking the next value; throws on error.</summary>
    Public Function ExecutarComando(ByVal strSql As String, ByVal ParamArray valores() As Object) As ADODB.Recordset
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = classMySQL.dbConnection
        cmd.CommandText = strSql
        For Each valor In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adLongVarWChar, ADODB.ParameterDirectionEnum.adParamInput, -1, valor))
        Next
        Return cmd.Execute()
    End Function

    ''' <summary>The first value of ExecutarComando's first row; Nothing when there is no row.</summary>
    Public Function PrimeiroValor(ByVal strSql As String, ByVal ParamArray valores() As Object) As Object
        Dim rs = ExecutarComando(strSql, valores)
        Return If(rs.EOF, Nothing, rs.Fields(0).Value)
    End Function

#End Region

#Region "Formulários"

    ''' <summary>
    ''' Empties every field of the form, hidden and read-only ones too, through group boxes, panels
    ''' and tabs: texts cleared, boxes unticked, combos unselected (their items stay), dates today.
    ''' </summary>
    Public Sub LimparForm(ByVal frm As Control)
        For Each ctl As Control In frm.Controls
            If TypeOf ctl Is TextBoxBase Then
                ctl.Text = ""
            ElseIf TypeOf ctl Is CheckBox Then
                CType(ctl, CheckBox).Checked = False
            ElseIf TypeOf ctl Is ComboBox Then
                CType(ctl, ComboBox).SelectedIndex = -1
                If CType(ctl, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList Then ctl.Text = ""
            ElseIf TypeOf ctl Is DateTimePicker Then
                CType(ctl, DateTimePicker).Value = Now
            Else
                LimparForm(ctl)
            End If
        Next
    End Sub

    ''' <summary>"" when every control is filled; otherwise a message naming the empty ones (AccessibleDescription, or the name).</summary>
    Public Function TestarCampos(ByVal ParamArray controles() As Control) As String
        Dim vazios As New List(Of String)
        For Each ctl In If(controles, New Control() {})
            Dim blnVazio As Boolean = ctl.Text.Trim = ""
            If TypeOf ctl Is ComboBox Then blnVazio = blnVazio AndAlso CType(ctl, ComboBox).SelectedIndex = -1
            If blnVazio Then vazios.Add("- " & If(String.IsNullOrEmpty(ctl.AccessibleDescription), ctl.Name, ctl.AccessibleDescription))
        Next
        If vazios.Count = 0 Then Return ""
        Return "Preencha os campos obrigatórios:" & vbCrLf & String.Join(vbCrLf, vazios)
    End Function

    ''' <summary>For KeyPress: lets digits and control keys through and drops any other key. The 3rd argument's use is not known: callers pass False.</summary>
    Public Sub SomenteInteger(ByRef KeyChar As Char, ByVal objControle As Object, ByVal blnOpcao As Boolean)
        If Not Char.IsDigit(KeyChar) AndAlso Not Char.IsControl(KeyChar) Then KeyChar = ChrW(0)
    End Sub

    ''' <summary>As SomenteInteger, plus one decimal comma: a '.' becomes ',', and a second comma is dropped.</summary>
    Public Sub SomenteDouble(ByRef KeyChar As Char, ByVal objControle As Object, ByVal blnOpcao As Boolean)
        If KeyChar = "."c Then KeyChar = ","c
        If KeyChar = ","c Then
            If CStr(objControle.Text).Contains(",") Then KeyChar = ChrW(0)
        Else
            SomenteInteger(KeyChar, objControle, blnOpcao)
        End If
    End Sub

    Public Sub CenterFormByOwner(ByVal frm As Form, ByVal frmOwner As Form)
        If frmOwner Is Nothing Then Exit Sub
        frm.StartPosition = FormStartPosition.Manual
        frm.Location = New Point(frmOwner.Left + (frmOwner.Width - frm.Width) \ 2, frmOwner.Top + (frmOwner.Height - frm.Height) \ 2)
    End Sub

    ''' <summary>
    ''' Fills the combo with the rows of strSql: "NNNNN - descrição" items (the id's width from
    ''' strFormato), or the first column as it is when strFormato is "".
    ''' </summary>
    Public Sub CarregarCombo(ByVal cmb As ComboBox, ByVal strFormato As String, ByVal strSql As String, ByVal ParamArray valores() As Object)
        Dim rs As New ADODB.Recordset
        cmb.Items.Clear()
        If Not classMySQL.ConsultarComando(strSql, rs, valores) Then Exit Sub
        Do While Not rs.EOF
            If strFormato = "" Then
                cmb.Items.Add(Convert.ToString(rs.Fields(0).Value))
            Else
                cmb.Items.Add(Format(rs.Fields(0).Value, strFormato) & " - " & Convert.ToString(rs.Fields(1).Value))
            End If
            rs.MoveNext()
        Loop
    End Sub

    ''' <summary>The banks of that type ('C' crédito, 'D' débito) and those with none (the bank screen sets no type).</summary>
    Public Sub CarregaBanco(ByVal cmb As ComboBox, ByVal strTipo As String)
        CarregarCombo(cmb, "00000", "SELECT `id`, `descricao` FROM `banco` WHERE IFNULL(`tipo`, '') IN (?, '') ORDER BY `descricao`", strTipo)
    End Sub

    ''' <summary>The banks of that type or none marked for use in the consumer and UC registry.</summary>
    Public Sub CarregaBancoNovo(ByVal cmb As ComboBox, ByVal strTipo As String)
        CarregarCombo(cmb, "00000", "SELECT `id`, `descricao` FROM `banco` WHERE IFNULL(`tipo`, '') IN (?, '') AND `usa_cad_cons_uc` = 1 ORDER BY `descricao`", strTipo)
    End Sub

    ''' <summary>The consumer classes, "NNNN - descrição". The 2nd argument's use is not known: callers pass True.</summary>
    Public Sub CarregaComboClasse(ByVal cmb As ComboBox, ByVal blnOpcao As Boolean)
        CarregarCombo(cmb, "0000", "SELECT `id`, `descricao` FROM `classe` ORDER BY `id`")
    End Sub

    ''' <summary>The tariff classes of group strGrupo ("A"/"B"), "NNNNN - descrição".</summary>
    Public Sub CarregaComboClasseTarifaria(ByVal cmb As ComboBox, ByVal strGrupo As String)
        CarregarCombo(cmb, "00000", "SELECT `id`, `descricao` FROM `classe_tarifaria` WHERE `grupo` = ? ORDER BY `id`", strGrupo)
    End Sub

    ''' <summary>The tariff class of a consumer class, as the 5-digit prefix of its combo item; "" when it has none.</summary>
    Public Function GetIdClasseTarifaria(ByVal intIdClasse As Integer) As String
        Dim valor = PrimeiroValor("SELECT `id_classe_tarifaria` FROM `classe` WHERE `id` = ?", intIdClasse)
        If IsNumeric(valor) Then Return Format(valor, "00000")
        Return ""
    End Function

    ''' <summary>The default bank of that type or none (id and description); 0 and "" when there is none.</summary>
    Public Sub GetInfoBancoPadrao(ByRef intId As Integer, ByRef strDescricao As String, ByVal strTipo As String)
        intId = 0
        strDescricao = ""
        Dim rs = ExecutarComando("SELECT `id`, `descricao` FROM `banco` WHERE `conta_padrao` = 1 AND IFNULL(`tipo`, '') IN (?, '') LIMIT 1", strTipo)
        If rs.EOF Then Exit Sub
        intId = CInt(rs.Fields(0).Value)
        strDescricao = Convert.ToString(rs.Fields(1).Value)
    End Sub

#End Region

#Region "Textos"

    Public Function GetNumericFromString(ByVal strTexto As String) As String
        Dim strDigitos As String = ""
        For Each c As Char In If(strTexto, "")
            If Char.IsDigit(c) Then strDigitos &= c
        Next
        Return strDigitos
    End Function

    ''' <summary>A number in a mask of '#'s; blnZeros fills the mask's width with leading zeros. Text that is no number comes back as it is.</summary>
    Public Function Formatar(ByVal strValor As String, ByVal strMascara As String, ByVal blnZeros As Boolean) As String
        If Not IsNumeric(strValor) Then Return strValor
        Return Format(CDec(strValor), If(blnZeros, strMascara.Replace("#", "0"), strMascara))
    End Function

    ''' <summary>A phone number as "(DD) NNNN-NNNN" or "(DD) NNNNN-NNNN"; strDDD is the area code when the number has none.</summary>
    Public Function FormatTelefone(ByVal strNumero As String, ByVal strDDD As String) As String
        Dim strDigitos As String = GetNumericFromString(strNumero)
        If strDigitos.Length = 8 OrElse strDigitos.Length = 9 Then strDigitos = strDDD & strDigitos
        If strDigitos.Length < 10 OrElse strDigitos.Length > 11 Then Return strDigitos
        Return "(" & strDigitos.Substring(0, 2) & ") " & strDigitos.Substring(2, strDigitos.Length - 6) & "-" & strDigitos.Substring(strDigitos.Length - 4)
    End Function

    Public Function IsCpfValido(ByVal strCpf As String) As Boolean
        Return DigitosConferem(GetNumericFromString(strCpf), 11, {10, 9, 8, 7, 6, 5, 4, 3, 2}, {11, 10, 9, 8, 7, 6, 5, 4, 3, 2})
    End Function

    Public Function IsCnpjValido(ByVal strCnpj As String) As Boolean
        Return DigitosConferem(GetNumericFromString(strCnpj), 14, {5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2}, {6, 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2})
    End Function

    ''' <summary>Checks the two modulo-11 check digits of a CPF/CNPJ; a number of one repeated digit is refused.</summary>
    Private Function DigitosConferem(ByVal strNumero As String, ByVal intTamanho As Integer, ByVal pesos1() As Integer, ByVal pesos2() As Integer) As Boolean
        If strNumero.Length <> intTamanho OrElse strNumero = New String(strNumero(0), intTamanho) Then Return False
        For Each pesos In {pesos1, pesos2}
            Dim intSoma As Integer = 0
            For i As Integer = 0 To pesos.Length - 1
                intSoma += Val(strNumero(i)) * pesos(i)
            Next
            Dim intDigito As Integer = If(intSoma Mod 11 < 2, 0, 11 - intSoma Mod 11)
            If Val(strNumero(pesos.Length)) <> intDigito Then Return False
        Next
        Return True
    End Function

#End Region

#Region "Atendimento e auditoria"

    ''' <summary>
    ''' Opens a service order (a row of atendimento_comercial, the next sub-protocol of the
    ''' protocol) and returns its id. The arguments the callers pass as blanks (7 to 13 and 16) have
    ''' no known use and are not stored.
    ''' </summary>
    Public Function AbrirOS(ByVal dblProtocolo As Double, ByVal strIdConsumidor As String, ByVal strCodigoClassificacao As String, ByVal strNome As String, ByVal strObservacao As String, ByVal strIdUc As String, ByVal s7 As String, ByVal n8 As Integer, ByVal s9 As String, ByVal n10 As Integer, ByVal s11 As String, ByVal n12 As Integer, ByVal n13 As Integer, ByVal intIdPosto As Integer, ByVal strDsPosto As String, ByVal s16 As String) As Integer
        ExecutarComando("INSERT INTO `atendimento_comercial` (`protocolo`, `sub_protocolo`, `id_consumidor`, `codigo_classificacao_comercial`, `nome`, `observacao`, `id_uc`, `id_posto_atendimento`, `ds_posto_atendimento`, `situacao`, `id_usuario`, `data_hora_usuario`)" &
                        " SELECT ?, IFNULL(MAX(`sub_protocolo`), 0) + 1, ?, ?, ?, ?, ?, ?, ?, 'Aberta', ?, NOW() FROM `atendimento_comercial` WHERE `protocolo` = ?",
                        dblProtocolo, IIf(IsNumeric(strIdConsumidor), strIdConsumidor, DBNull.Value), strCodigoClassificacao, strNome, strObservacao,
                        IIf(IsNumeric(strIdUc), strIdUc, DBNull.Value), intIdPosto, strDsPosto, usuario.id, dblProtocolo)
        Return CInt(PrimeiroValor("SELECT LAST_INSERT_ID()"))
    End Function

    ''' <summary>Closes the service order intIdOs of that protocol with its status and result.</summary>
    Public Sub ConcluirOS(ByVal dblProtocolo As Double, ByVal strSituacao As String, ByVal strParecer As String, ByVal intIdOs As Integer)
        ExecutarComando("UPDATE `atendimento_comercial` SET `situacao` = ?, `parecer` = ?, `data_hora_conclusao` = NOW() WHERE `id` = ? AND `protocolo` = ?",
                        strSituacao, strParecer, intIdOs, dblProtocolo)
    End Sub

    ''' <summary>
    ''' Records in auditoria the row id of tabela (in database strBanco; "" = the default one) as it
    ''' stands now, with the operation ("O" the row before a change, "I" insert, "U" update), the
    ''' protocol, the user and the time.
    ''' </summary>
    Public Sub SalvarAuditoria(ByVal strTabela As String, ByVal strId As String, ByVal strTipo As String, ByVal dblProtocolo As Double, ByVal intSubProtocolo As Integer, ByVal strCodigoClassificacao As String, ByVal strBanco As String)
        Dim rs = ExecutarComando("SELECT * FROM " & If(strBanco = "", "", "`" & strBanco & "`.") & "`" & strTabela & "` WHERE `id` = ?", strId)
        Dim dados As New List(Of String)
        For i As Integer = 0 To If(rs.EOF, -1, rs.Fields.Count - 1)
            dados.Add(rs.Fields(i).Name & "=" & Convert.ToString(rs.Fields(i).Value))
        Next
        ExecutarComando("INSERT INTO `auditoria` (`tabela`, `id_registro`, `tipo`, `protocolo`, `sub_protocolo`, `codigo_classificacao_comercial`, `banco_dados`, `dados`, `id_usuario`, `data_hora_usuario`) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, NOW())",
                        strTabela, strId, strTipo, dblProtocolo, intSubProtocolo, strCodigoClassificacao, strBanco, String.Join(vbLf, dados), usuario.id)
    End Sub

#End Region
End Module

''' <summary>The signed-in user and the service post.</summary>
Public Class UsuarioLogado
    Public id As Integer
    Public nome As String = ""
    Public id_posto_atendimento As Integer
    Public ds_posto_atendimento As String = ""
End Class

''' <summary>
''' Which address of the unit a search fills: the address searches hand back 0 (main) or 1
''' (delivery).
''' </summary>
Public Enum TipoEndereco
    Principal = 0
    Entrega = 1
End Enum
