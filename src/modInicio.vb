''' <summary>
''' The program's start: reads the settings, opens the shared connection, sets the database
''' names and the signed-in user (a plain stand-in for the larger program's sign-in, from the
''' settings), and runs the main window.
''' </summary>
Public Module modInicio

    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        If Not Iniciar() Then Exit Sub
        Application.Run(New frmPrincipal())
    End Sub

    ''' <summary>False, after saying so, when the database can't be reached.</summary>
    Public Function Iniciar() As Boolean
        With My.Settings
            ' CADASTRO_DB_PORTA, when set, points the program at another server on this machine.
            Dim intPorta As Integer = .Porta
            If Environment.GetEnvironmentVariable("CADASTRO_DB_PORTA") <> "" Then intPorta = CInt(Environment.GetEnvironmentVariable("CADASTRO_DB_PORTA"))
            If Not classMySQL.Conectar(.Servidor, intPorta, .Usuario, .Senha, .BancoPrincipal) Then
                MessageBox.Show("Não foi possível conectar ao banco de dados em " & .Servidor & ":" & intPorta & ".", classPrincipal.strTituloMensagem, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            classPrincipal.strBD_LinkCenter = .BancoPrincipal
            classPrincipal.strBD_MelreLia = .BancoPrincipal
            classPrincipal.strBD_FatWin = .BancoFatWin
            classPrincipal.strBD_Veiculos = .BancoVeiculos
            classPrincipal.strBD_Almox = .BancoAlmox
            classPrincipal.strBD_Contab = .BancoContab
            classPrincipal.strBD_Vida = .BancoVida
            classPrincipal.usuario.id = .UsuarioId
            classPrincipal.usuario.nome = .UsuarioNome
            classPrincipal.usuario.id_posto_atendimento = .PostoAtendimentoId
            classPrincipal.usuario.ds_posto_atendimento = .PostoAtendimentoDescricao
        End With
        Return True
    End Function
End Module
