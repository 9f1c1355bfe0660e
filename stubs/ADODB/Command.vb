Imports MySqlConnector

' Stand-in for the ADO COM library (ADODB): a text command whose ? placeholders take the
' appended parameters in order.
Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandType As CommandTypeEnum = CommandTypeEnum.adCmdText
    Public Property CommandText As String = ""
    Public ReadOnly Property Parameters As New Parameters

    Public Function CreateParameter(ByVal Name As String, ByVal Type As DataTypeEnum, ByVal Direction As ParameterDirectionEnum, ByVal Size As Integer, ByVal Value As Object) As Parameter
        Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
    End Function

    Public Function Execute() As Recordset
        Dim rs As New Recordset
        ActiveConnection.Executando(Sub()
                                        Using cmd As New MySqlCommand(TrocarMarcadores(), ActiveConnection.Sessao)
                                            For i As Integer = 0 To Parameters.Count - 1
                                                ' Only each parameter's Value is bound, by position.
                                                ' Name, Type, Direction and Size given to
                                                ' CreateParameter are ignored here, unlike ADO,
                                                ' which sends the type and size to the provider.
                                                cmd.Parameters.AddWithValue("@p" & (i + 1), Parameters(i).Value)
                                            Next
                                            rs.Carregar(cmd)
                                        End Using
                                    End Sub)
        Return rs
    End Function

    ''' <summary>Each ? outside quotes becomes @p1, @p2, ...</summary>
    Private Function TrocarMarcadores() As String
        Dim sb As New Text.StringBuilder
        Dim aspa As Char = Nothing
        Dim n As Integer = 0
        For Each c As Char In CommandText
            If aspa <> Nothing Then
                If c = aspa Then aspa = Nothing
            ElseIf c = "'"c OrElse c = """"c OrElse c = "`"c Then
                aspa = c
            ElseIf c = "?"c Then
                n += 1
                sb.Append("@p" & n)
                Continue For
            End If
            sb.Append(c)
        Next
        Return sb.ToString
    End Function
End Class

Public Class Parameter
    Public Property Name As String
    Public Property Type As DataTypeEnum
    Public Property Direction As ParameterDirectionEnum
    Public Property Size As Integer
    Public Property Value As Object
End Class

Public Class Parameters
    Private ReadOnly lista As New List(Of Parameter)

    Public ReadOnly Property Count As Integer
        Get
            Return lista.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Parameter
        Get
            Return lista(Index)
        End Get
    End Property

    Public Sub Append(ByVal Parametro As Parameter)
        lista.Add(Parametro)
    End Sub
End Class
