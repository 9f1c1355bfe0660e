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

    Public Function SetStringMySql(ByVal strTexto As String, Optional ByVal blnMaiusculo As Boolean = False) As String
        Return ""
    End Function

    Public Function SetDoubleMySql(ByVal vValor As Object) As String
        Return "0"
    End Function

    Public Function SetDateMySql(ByVal dtData As Date) As String
        Return ""
    End Function

    Public Function GetDataHoraMySQL() As Date
        Return Now
    End Function

    Public Function GetLastInsertID(ByVal strTabela As String) As Long
        Return 0
    End Function

    Public Sub LimparForm(ByVal frm As Control)
    End Sub

    Public Function TestarCampos(ByVal ParamArray controles() As Control) As String
        Return ""
    End Function

    Public Sub SomenteInteger(ByRef KeyChar As Char, ByVal objControle As Object, ByVal blnNegativo As Boolean)
    End Sub

    Public Sub SomenteDouble(ByRef KeyChar As Char, ByVal objControle As Object, ByVal blnNegativo As Boolean)
    End Sub

    Public Function VerificaRegistroTabela(ByVal strCampo As String, ByVal strTabela As String, ByVal strCriterio As String) As Boolean
        Return False
    End Function

    Public Function VerificaResgistroChaveEstrangeira(ByVal strId As String, ByVal strTabela As String) As String
        Return ""
    End Function

    Public Function VerificaSeExisteDabaBase(ByVal strBanco As String) As Boolean
        Return False
    End Function

    Public Function GetValorCampoTabela(ByVal strCampo As String, ByVal strTabela As String, ByVal strCriterio As String, Optional ByVal vPadrao As Object = Nothing, Optional ByVal blnMostrarErro As Boolean = False, Optional ByVal strExtra As String = "") As Object
        Return vPadrao
    End Function

    Public Function GetConfig(ByVal strChave As String, Optional ByVal objConexao As Object = Nothing, Optional ByVal strPadrao As String = "", Optional ByVal strDescricao As String = "") As String
        Return strPadrao
    End Function

    Public Function IsCpfValido(ByVal strCpf As String) As Boolean
        Return False
    End Function

    Public Function IsCnpjValido(ByVal strCnpj As String) As Boolean
        Return False
    End Function

    Public Function AbrirOS(ByVal dblProtocolo As Double, ByVal strIdConsumidor As String, ByVal strCodigoClassificacao As String, ByVal strNome As String, ByVal strObservacao As String, ByVal strIdUc As String, ByVal s7 As String, ByVal n8 As Integer, ByVal s9 As String, ByVal n10 As Integer, ByVal s11 As String, ByVal n12 As Integer, ByVal n13 As Integer, ByVal intIdPosto As Integer, ByVal strDsPosto As String, ByVal s16 As String) As Integer
        Return 0
    End Function

    Public Sub ConcluirOS(ByVal dblProtocolo As Double, ByVal strSituacao As String, ByVal strParecer As String, ByVal intIdOs As Integer)
    End Sub

    Public Sub SalvarAuditoria(ByVal strTabela As String, ByVal strId As String, ByVal strTipo As String, ByVal dblProtocolo As Double, ByVal intSubProtocolo As Integer, ByVal strCodigoClassificacao As String, ByVal strBanco As String)
    End Sub

    Public Function GetNumericFromString(ByVal strTexto As String) As String
        Return ""
    End Function

    Public Function Formatar(ByVal strValor As String, ByVal strMascara As String, ByVal blnZeros As Boolean) As String
        Return strValor
    End Function

    Public Function FormatTelefone(ByVal strNumero As String, ByVal strDDD As String) As String
        Return strNumero
    End Function

    Public Sub CenterFormByOwner(ByVal frm As Form, ByVal frmOwner As Form)
    End Sub

    Public Sub CarregaBanco(ByVal cmb As ComboBox, ByVal strTipo As String)
    End Sub

    Public Sub CarregaBancoNovo(ByVal cmb As ComboBox, ByVal strTipo As String)
    End Sub

    Public Sub CarregaComboClasse(ByVal cmb As ComboBox, ByVal blnAtivas As Boolean)
    End Sub

    Public Sub CarregaComboClasseTarifaria(ByVal cmb As ComboBox, ByVal strGrupo As String)
    End Sub

    Public Function GetIdClasseTarifaria(ByVal intIdClasse As Integer) As String
        Return ""
    End Function

    Public Sub GetInfoBancoPadrao(ByRef intId As Integer, ByRef strDescricao As String, ByVal strTipo As String)
    End Sub
End Module

''' <summary>The signed-in user and the service post.</summary>
Public Class UsuarioLogado
    Public id As Integer
    Public nome As String = ""
    Public id_posto_atendimento As Integer
    Public ds_posto_atendimento As String = ""
End Class

''' <summary>Which address of the unit a search fills (the search passes 0 or 1 back).</summary>
Public Enum TipoEndereco
    Principal = 0
    Consumidor = 0
    Entrega = 1
End Enum
