Imports MySqlConnector

' Stand-in for the ADO COM library (ADODB): one MySQL session over MySqlConnector. Statements
' run on that one session, so transactions sent as SQL text, temporary tables and
' LAST_INSERT_ID() are seen by every later call.
Public Class Connection
    Friend Sessao As MySqlConnection
    Public ReadOnly Property Errors As New Errors

    Public Sub Open(ByVal ConnectionString As String)
        Close()
        Sessao = New MySqlConnection(ConnectionString)
        Executando(Sub() Sessao.Open())
    End Sub

    Public Sub Close()
        If Sessao IsNot Nothing Then Sessao.Dispose()
        Sessao = Nothing
    End Sub

    ''' <summary>Runs any statement; a statement that returns rows gives them in an open recordset.</summary>
    Public Function Execute(ByVal CommandText As String, Optional ByRef RecordsAffected As Object = Nothing) As Recordset
        Dim rs As New Recordset
        Dim afetados As Integer = 0
        Executando(Sub()
                       Using cmd As New MySqlCommand(CommandText, Sessao)
                           afetados = rs.Carregar(cmd)
                       End Using
                   End Sub)
        RecordsAffected = afetados
        Return rs
    End Function

    ''' <summary>As ADO: a provider error is added to Errors and thrown.</summary>
    Friend Sub Executando(ByVal acao As Action)
        Errors.Clear()
        Try
            If Sessao Is Nothing Then Throw New InvalidOperationException("A conexão não está aberta.")
            acao()
        Catch ex As Exception
            Errors.Add(New [Error](ex.Message))
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub
End Class

Public Class [Error]
    Public ReadOnly Property Description As String

    Public Sub New(ByVal pDescription As String)
        Description = pDescription
    End Sub
End Class

Public Class Errors
    Private ReadOnly lista As New List(Of [Error])

    Public ReadOnly Property Count As Integer
        Get
            Return lista.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As [Error]
        Get
            Return lista(Index)
        End Get
    End Property

    Public Sub Clear()
        lista.Clear()
    End Sub

    Friend Sub Add(ByVal erro As [Error])
        lista.Add(erro)
    End Sub
End Class
