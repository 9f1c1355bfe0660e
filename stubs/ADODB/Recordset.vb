Imports MySqlConnector

' Stand-in for the ADO COM library (ADODB): a client-side, fully fetched recordset, so
' RecordCount is real and other statements can run on the session while it is read.
Public Class Recordset
    Friend Nomes As New List(Of String)
    Friend Linhas As New List(Of Object())
    Friend Posicao As Integer
    Public ReadOnly Property Fields As New Fields(Me)
    Public Property State As Integer = ObjectStateEnum.adStateClosed

    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            Return Fields(Index)
        End Get
    End Property

    Public ReadOnly Property RecordCount As Integer
        Get
            Return Linhas.Count
        End Get
    End Property

    Public ReadOnly Property EOF As Boolean
        Get
            Return Posicao >= Linhas.Count
        End Get
    End Property

    Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection)
        ActiveConnection.Executando(Sub()
                                        Using cmd As New MySqlCommand(Source, ActiveConnection.Sessao)
                                            Carregar(cmd)
                                        End Using
                                    End Sub)
    End Sub

    ''' <summary>Runs the command and keeps its first result's rows; returns the rows affected.</summary>
    Friend Function Carregar(ByVal cmd As MySqlCommand) As Integer
        Nomes.Clear()
        Linhas.Clear()
        Posicao = 0
        State = ObjectStateEnum.adStateClosed
        Using leitor = cmd.ExecuteReader()
            If leitor.FieldCount > 0 Then
                For i As Integer = 0 To leitor.FieldCount - 1
                    Nomes.Add(leitor.GetName(i))
                Next
                While leitor.Read()
                    Dim valores(leitor.FieldCount - 1) As Object
                    leitor.GetValues(valores)
                    Linhas.Add(valores)
                End While
                State = ObjectStateEnum.adStateOpen
            End If
            ' Any later result sets are read and dropped, unlike ADO, which leaves them for
            ' NextRecordset.
            Do While leitor.NextResult()
            Loop
            Return Math.Max(leitor.RecordsAffected, 0)
        End Using
    End Function

    Public Sub MoveNext()
        ' At EOF this does nothing, unlike ADO, which raises an error when MoveNext is called with
        ' EOF true.
        If Posicao < Linhas.Count Then Posicao += 1
    End Sub

    Public Sub MoveLast()
        ' On an empty recordset this leaves EOF true and raises nothing, unlike ADO, which raises
        ' an error when there is no current record.
        Posicao = Math.Max(Linhas.Count - 1, 0)
    End Sub

    Public Sub Close()
        Nomes.Clear()
        Linhas.Clear()
        Posicao = 0
        State = ObjectStateEnum.adStateClosed
    End Sub
End Class

Public Class Fields
    Private ReadOnly rs As Recordset

    Friend Sub New(ByVal pRs As Recordset)
        rs = pRs
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return rs.Nomes.Count
        End Get
    End Property

    ''' <summary>By ordinal, or by name ignoring case, as ADO; an unknown name throws.</summary>
    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            If TypeOf Index Is String Then
                Dim i As Integer = rs.Nomes.FindIndex(Function(n) String.Equals(n, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException("O campo '" & CStr(Index) & "' não existe no recordset.")
                Return New Field(rs, i)
            End If
            Dim ordinal As Integer = CInt(Index)
            If ordinal < 0 OrElse ordinal >= rs.Nomes.Count Then Throw New IndexOutOfRangeException("O campo " & ordinal & " não existe no recordset.")
            Return New Field(rs, ordinal)
        End Get
    End Property
End Class

Public Class Field
    Private ReadOnly rs As Recordset
    Private ReadOnly ordinal As Integer

    Friend Sub New(ByVal pRs As Recordset, ByVal pOrdinal As Integer)
        rs = pRs
        ordinal = pOrdinal
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return rs.Nomes(ordinal)
        End Get
    End Property

    ''' <summary>The current row's value; NULL is DBNull.Value.</summary>
    Public ReadOnly Property Value As Object
        Get
            If rs.EOF OrElse rs.Posicao < 0 Then Throw New InvalidOperationException("Não há registro atual (EOF).")
            Return rs.Linhas(rs.Posicao)(ordinal)
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return Convert.ToString(Value)
    End Function
End Class
