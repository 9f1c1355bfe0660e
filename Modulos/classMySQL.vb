''' <summary>
''' The program's one MySQL session and the three calls the screens run their SQL through. All
''' return False instead of throwing, since many callers have no Try.
''' </summary>
Public Module classMySQL
    Public dbConnection As New ADODB.Connection
    ''' <summary>The connection's default database, for the queries on information_schema.</summary>
    Public mySqlDataBase As String = ""
    Public mySqlDataBaseEsquema As String = "information_schema"
    Public mySqlDataBaseColunas As String = "COLUMNS"

    ''' <summary>Opens the shared session; False when the server can't be reached.</summary>
    Public Function Conectar(ByVal strServidor As String, ByVal intPorta As Integer, ByVal strUsuario As String, ByVal strSenha As String, ByVal strBanco As String) As Boolean
        Try
            Dim cs As New MySqlConnector.MySqlConnectionStringBuilder With {
                .Server = strServidor, .Port = CUInt(intPorta), .UserID = strUsuario, .Password = strSenha,
                .Database = strBanco, .CharacterSet = "utf8mb4", .TreatTinyAsBoolean = False,
                .AllowUserVariables = True, .ConvertZeroDateTime = True, .Pooling = False}
            dbConnection.Open(cs.ConnectionString)
            mySqlDataBase = strBanco
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Fills rs with the rows of strSql; shows the server's error when blnMostrarErro.</summary>
    Public Function Consultar(ByVal strSql As String, ByRef rs As ADODB.Recordset, Optional ByVal blnMostrarErro As Boolean = True, Optional ByVal blnMostrarAviso As Boolean = True) As Boolean
        Try
            If rs Is Nothing Then rs = New ADODB.Recordset
            rs.Open(strSql, dbConnection)
            Return True
        Catch ex As Exception
            MostrarErro(blnMostrarErro, ex)
            Return False
        End Try
    End Function

    ''' <summary>As Consultar (for a statement that returns no rows too), each ? of strSql taking the next value.</summary>
    Public Function ConsultarComando(ByVal strSql As String, ByRef rs As ADODB.Recordset, ByVal ParamArray valores() As Object) As Boolean
        Try
            rs = classPrincipal.ExecutarComando(strSql, valores)
            Return True
        Catch ex As Exception
            MostrarErro(True, ex)
            Return False
        End Try
    End Function

    ''' <summary>Runs a statement; intRegistrosAfetados gets the rows it changed.</summary>
    Public Function Executar(ByVal strSql As String, Optional ByVal blnMostrarErro As Boolean = True, Optional ByVal blnMostrarAviso As Boolean = True, Optional ByRef intRegistrosAfetados As Integer = 0) As Boolean
        Try
            Dim afetados As Object = 0
            dbConnection.Execute(strSql, afetados)
            intRegistrosAfetados = CInt(afetados)
            Return True
        Catch ex As Exception
            MostrarErro(blnMostrarErro, ex)
            Return False
        End Try
    End Function

    Private Sub MostrarErro(ByVal blnMostrar As Boolean, ByVal ex As Exception)
        If Not blnMostrar Then Exit Sub
        MessageBox.Show(ex.Message, classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Module
