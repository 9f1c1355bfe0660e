''' <summary>
''' The main window: its Cadastros menu opens each registration screen,
''' with this window as Owner (the screens bring it to the front when they close).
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
    ''' Opens a screen as the code allows: an optional argument takes its default, a required
    ''' one its type's zero (New frmCadastroUC(0)).
    ''' </summary>
    Public Function AbrirTela(ByVal tipo As Type) As Form
        Dim construtor = tipo.GetConstructors().OrderBy(Function(c) c.GetParameters().Count(Function(p) Not p.IsOptional)).First()
        Dim argumentos = construtor.GetParameters().Select(Function(p) If(p.IsOptional, p.DefaultValue, If(p.ParameterType.IsValueType, Activator.CreateInstance(p.ParameterType), Nothing))).ToArray()
        Dim frm As Form = CType(construtor.Invoke(argumentos), Form)
        frm.Show(Me)
        Return frm
    End Function

    Private Sub mnuSair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSair.Click
        Me.Close()
    End Sub
End Class
