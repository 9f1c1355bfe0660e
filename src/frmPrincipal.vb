''' <summary>
''' The main window: its Cadastros menu opens each registration screen but the street one,
''' with this window as Owner (the screens bring it to the front when they close).
''' The street screen opens from the add-street buttons of the consumer, UC and UC billing screens.
''' </summary>
Public Class frmPrincipal

    ''' <summary>Menu caption and class of each screen.</summary>
    Private ReadOnly telas As String(,) = {
        {"Bancos", "frmCadastroBanco"},
        {"Caminhos HTML das informações", "frmCadastroCaminhoHtmlInformacao"},
        {"Famílias de equipamentos (danos elétricos)", "frmCadastroDanEleEqFamilia"},
        {"Causas de perturbação (danos elétricos)", "frmCadastroDanoEletricoCausaPerturbacao"},
        {"Equipamentos", "frmCadastroEquipamento"},
        {"Famílias", "frmCadastroFamilia"},
        {"Feriados", "frmCadastroFeriado"},
        {"Cidades", "frmCadastroLograCidade"},
        {"Distritos", "frmCadastroLograDistrito"},
        {"Bairros", "frmCadastroLograBairro"},
        {"Tipos de documento", "frmCadastroTipoDocumento"},
        {"Limites DEC/FEC", "frmCadastroLimitesDecFec"},
        {"Limites DIC/FIC", "frmCadastroLimitesDicFic"},
        {"Tipos de atendimento", "frmCadastroTipoAtendimento"},
        {"Colaboradores", "frmCadastroColaborador"},
        {"Consumidores", "frmCadastroConsumidor"},
        {"Unidades consumidoras", "frmCadastroUC"},
        {"Unidades consumidoras (faturamento)", "frmCadastroUCFaturamento"}}

    Private Sub frmPrincipal_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Text = classPrincipal.strTituloMensagem & " - " & classPrincipal.usuario.nome & " (" & classPrincipal.usuario.ds_posto_atendimento & ")"
        For i As Integer = 0 To telas.GetUpperBound(0)
            Dim tipo As Type = GetType(frmPrincipal).Assembly.GetType("Cadastro.UI." & telas(i, 1))
            Dim item As New ToolStripMenuItem(telas(i, 0)) With {.Name = "mnu" & telas(i, 1), .Tag = tipo}
            AddHandler item.Click, AddressOf mnuTela_Click
            mnuCadastros.DropDownItems.Add(item)
        Next
    End Sub

    Private Sub mnuTela_Click(ByVal sender As Object, ByVal e As EventArgs)
        AbrirTela(CType(CType(sender, ToolStripMenuItem).Tag, Type))
    End Sub

    ''' <summary>
    ''' Opens a screen: an optional argument takes its default, a required one 0 (New frmCadastroUC(0)).
    ''' </summary>
    Public Sub AbrirTela(ByVal tipo As Type)
        Dim construtor As Reflection.ConstructorInfo = tipo.GetConstructors()(0)
        Dim parametros As Reflection.ParameterInfo() = construtor.GetParameters()
        Dim argumentos(parametros.Length - 1) As Object
        For i As Integer = 0 To parametros.Length - 1
            If parametros(i).IsOptional Then argumentos(i) = parametros(i).DefaultValue Else argumentos(i) = 0
        Next
        CType(construtor.Invoke(argumentos), Form).Show(Me)
    End Sub

    Private Sub mnuSair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSair.Click
        Me.Close()
    End Sub
End Class
