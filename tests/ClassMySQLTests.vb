''' <summary>Consultar and Executar on the real database, through the one shared session.</summary>
Public Class ClassMySQLTests

    Public Sub New()
        BancoDeTeste.Conectar()
    End Sub

    <Fact>
    Public Sub Executar_EConsultar_GravamELeemNaMesmaSessao()
        Dim afetados As Integer = 0
        Assert.True(Executar("INSERT INTO `config` (`chave`, `valor`) VALUES ('teste.mysql', 'um'), ('teste.mysql.2', NULL)", True, True, afetados))
        Assert.Equal(2, afetados)
        Try
            Dim rs As New ADODB.Recordset
            Assert.True(Consultar("SELECT `chave`, `valor` AS Valor FROM `config` WHERE `chave` LIKE 'teste.mysql%' ORDER BY `chave`", rs, True, True))
            Assert.Equal(1, rs.State)
            Assert.Equal(2, rs.RecordCount)
            Assert.Equal("um", rs.Fields("VALOR").Value)
            Assert.Equal("valor", rs!valor.Name.ToLower())
            rs.MoveNext()
            Assert.Equal("teste.mysql.2", rs.Fields(0).Value)
            rs.MoveNext()
            Assert.True(rs.EOF)
            rs.Close()
            Assert.Equal(0, rs.State)
        Finally
            Executar("DELETE FROM `config` WHERE `chave` LIKE 'teste.mysql%'")
        End Try
    End Sub

    <Fact>
    Public Sub ConsultarEExecutar_ComSqlErrado_RetornamFalseEMostramOErro()
        UiThread.Run(Sub()
                         Using closer As New DialogCloser("OK")
                             Dim rs As New ADODB.Recordset
                             Assert.False(Consultar("SELECT * FROM `tabela_que_nao_existe`", rs, True, True))
                             Assert.False(Executar("UPDATE `tabela_que_nao_existe` SET x = 1", True, True, 0))
                             Assert.Equal(2, closer.Messages.Count)
                             Assert.Contains("tabela_que_nao_existe", closer.Messages(1))
                             Assert.True(dbConnection.Errors.Count > 0)
                             Assert.Contains("tabela_que_nao_existe", dbConnection.Errors(dbConnection.Errors.Count - 1).Description)
                         End Using
                     End Sub)
        ' The session is still usable after the errors.
        Dim rs2 As New ADODB.Recordset
        Assert.True(Consultar("SELECT 1 AS um", rs2, False, False))
        Assert.Equal(1, CInt(rs2.Fields("um").Value))
    End Sub
End Class
