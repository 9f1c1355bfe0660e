''' <summary>The start: the settings and the connection.</summary>
Public Class InicioTests

    <Fact>
    Public Sub Iniciar_JanelaPrincipalComUsuarioEPosto()
        Assert.True(Cadastro.UI.modInicio.Iniciar())
        UiThread.Run(Sub()
                         Dim principal As New Cadastro.UI.frmPrincipal()
                         principal.Show()
                         ' After a successful start, the title is expected to name the logged user
                         ' and the post.
                         Assert.Equal("Cadastro - ADMINISTRADOR (SEDE)", principal.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub Iniciar_SemServidor_AvisaERetornaFalse()
        Dim porta = Environment.GetEnvironmentVariable("CADASTRO_DB_PORTA")
        Try
            ' Port 1 makes the connection fail; the Finally restores the variable even when an
            ' assertion throws, and a Nothing from the earlier read removes it again.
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
        ' Starting again after the restore must succeed, so a failed start leaves nothing behind
        ' that blocks the next one.
        Assert.True(Cadastro.UI.modInicio.Iniciar())
    End Sub
End Class
