''' <summary>classMySQL's Consultar and Executar on the real database, through the one shared session.</summary>
Public Class ClassMySQLTests

    <Fact>
    Public Sub ConsultarEExecutar_ComSqlErrado_RetornamFalseEMostramOErro()
        BancoDeTeste.Conectar()
        UiThread.Run(Sub()
                         Using closer As New DialogCloser("OK")
                             Dim rs As New ADODB.Recordset
                             Assert.False(Consultar("SELECT * FROM `tabela_que_nao_existe`", rs, True, True))
                             Assert.False(Executar("UPDATE `tabela_que_nao_existe` SET x = 1", True, True, 0))
                             Assert.Equal(2, closer.Messages.Count)
                             Assert.Contains("tabela_que_nao_existe", closer.Messages(1))
                         End Using
                     End Sub)
        ' The session is still usable after the errors.
        Assert.Equal(1, CInt(Valor("SELECT 1")))
    End Sub
End Class
