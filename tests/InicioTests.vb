''' <summary>The start: the settings and the connection.</summary>
Public Class InicioTests

    <Fact>
    Public Sub Iniciar_DefineBancosEUsuario()
        Assert.True(Cadastro.UI.modInicio.Iniciar())
        Assert.Equal("linkcenter", classPrincipal.strBD_LinkCenter)
        Assert.Equal(classPrincipal.strBD_LinkCenter, classPrincipal.strBD_MelreLia)
        Assert.Equal("fatwin", classPrincipal.strBD_FatWin)
        Assert.Equal("ADMINISTRADOR", classPrincipal.usuario.nome)
    End Sub

    <Fact>
    Public Sub Iniciar_SemServidor_AvisaERetornaFalse()
        Dim porta = Environment.GetEnvironmentVariable("CADASTRO_DB_PORTA")
        Try
            Environment.SetEnvironmentVariable("CADASTRO_DB_PORTA", "1")
            UiThread.Run(Sub()
                             Using closer As New DialogCloser("OK")
                                 Assert.False(Cadastro.UI.modInicio.Iniciar())
                                 Assert.Contains("Não foi possível conectar", closer.Message)
                             End Using
                         End Sub)
        Finally
            Environment.SetEnvironmentVariable("CADASTRO_DB_PORTA", porta)
        End Try
        Assert.True(Cadastro.UI.modInicio.Iniciar())
    End Sub
End Class
