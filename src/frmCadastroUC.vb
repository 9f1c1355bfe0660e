' Windows Forms editor whose constructor stores the protocol, sub-protocol, classification id and
' e-mail it receives, then fills its combo boxes before the form is shown. Ctrl shortcuts and
' Escape trigger the toolbar buttons through PerformClick, so each action has a single handler.
' New clears the screen, and Cancel closes the form.
Imports Modulos

Partial Public Class frmCadastroUC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers run before the constructor body, so this is read from configuration once
    ''' per instance.
    ''' </summary>
    Public Utilizar_fatwin As String = CStr(classPrincipal.GetConfig("bd.utilizar.fatwin", Nothing, "", ""))

    Public Sub New(ByVal pProtocolo As Double, Optional ByVal pSubProtocolo As Integer = 0, Optional ByVal pIdClassificacaoComerical As String = "", Optional ByVal pEmail As String = "")

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Protocolo = pProtocolo
        SubProtocolo = pSubProtocolo
        IdClassificacaoComerical = pIdClassificacaoComerical
        EmailCadastro = pEmail
        ' These loads must come after InitializeComponent, which creates the combo boxes.
        classPrincipal.CarregaBancoNovo(Cmb_Banco, "C")
        classPrincipal.CarregaComboClasse(Cmb_Classe, True)

        ' These enabled states only reflect the checkboxes' initial values.
        Cmb_TipoMedicao.Enabled = chkSorteioAneel.Checked
        Txt_EmailAlternativo.Enabled = chkEmailAlternativo.Checked
        CarregaComboTipoMedicaoOutro()
        CarregaComboConjunto()
        CarregaComboTensao()
        CarregaComboAgrupamento()
    End Sub

    Private Sub FrmCadastroUC_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not Owner Is Nothing Then
            Owner.BringToFront()
        End If
        ' The form is disposed after bringing any owner forward.
        Dispose()
    End Sub

    Private Sub FrmCadastroUC_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' SuppressKeyPress stops the shortcut key from also reaching the focused control. Ctrl+M
        ' and Ctrl+O are matched but do nothing.
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.N
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Novo.PerformClick()
                Case Keys.S
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Salvar.PerformClick()
                Case Keys.E
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Excluir.PerformClick()
                Case Keys.P
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Imprimir.PerformClick()
                Case Keys.L
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Pesquisar.PerformClick()
                Case Keys.M
                Case Keys.O
                Case Else
            End Select
        Else
            Select Case e.KeyCode
                Case Keys.Escape
                    e.SuppressKeyPress = True
                    Me.Tsp_Barra_Opcoes_Tsb_Cancelar.PerformClick()
                Case Else
            End Select
        End If
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Cancelar.Click
        Me.Close()
    End Sub

    Private Sub Tsp_Barra_Opcoes_Tsb_Novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsp_Barra_Opcoes_Tsb_Novo.Click
        'Chamando funçao que limpa todos objetos da tela
        Modulos.classPrincipal.LimparForm(Me)

        Txt_Id.Focus()
        ' LimparForm blanks every control, so the loss and contracted demand fields are set back
        ' to zero afterwards.
        Txt_Perdas.Text = "0"
        Txt_Demanda_Contratada.Text = "0"
        Txt_Demanda_Contratada_Fp.Text = "0"
        Txt_Demanda_Contratada_Ponta.Text = "0"

        Txt_Id.Select()

    End Sub

End Class
