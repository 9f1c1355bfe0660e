''' <summary>The start: settings, connection, main window.</summary>
Public Class InicioTests

    <Fact>
    Public Sub Iniciar_ConectaDefineBancosEUsuario_EJanelaPrincipalAbreTelas()
        Assert.True(Cadastro.UI.modInicio.Iniciar())
        Assert.Equal("linkcenter", classPrincipal.strBD_LinkCenter)
        Assert.Equal(classPrincipal.strBD_LinkCenter, classPrincipal.strBD_MelreLia)
        Assert.Equal("fatwin", classPrincipal.strBD_FatWin)
        Assert.Equal("ADMINISTRADOR", classPrincipal.usuario.nome)
        UiThread.Run(Sub()
                         Dim frm As New Cadastro.UI.frmPrincipal()
                         frm.Show()
                         Dim menu = CType(frm.MainMenuStrip.Items("mnuCadastros"), ToolStripMenuItem)
                         Dim item = menu.DropDownItems("mnufrmCadastroLimitesDicFic")
                         Assert.NotNull(item)
                         item.PerformClick()
                         Dim tela = Application.OpenForms.OfType(Of Cadastro.UI.frmCadastroLimitesDicFic)().Single()
                         Assert.Same(frm, tela.Owner)
                         tela.Close()
                         frm.Close()
                     End Sub)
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
