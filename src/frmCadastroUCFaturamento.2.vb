Imports Modulos
Imports Modulos.classPrincipal
Partial Public Class frmCadastroUCFaturamento
    Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Read from configuration once, when the form is created, so a setting changed while this
   ''' screen is open has no effect until it is reopened.
   ''' </summary>
   Private Utilizar_fatwin As String = CStr(classPrincipal.GetConfig("bd.utilizar.fatwin", Nothing, "", ""))
   Private Protocolo As Double = 0

   Public Sub New(ByVal pProtocolo As Double)
      InitializeComponent()
      ' Protocolo stays 0 until this assignment, so nothing before it can rely on the protocol
      ' passed in.
      Protocolo = pProtocolo

      ' The lists are filled here, after InitializeComponent has created the combo boxes; moving
      ' these calls above it would hit controls that do not exist yet. Every new instance queries
      ' the lists again, so they are already filled when the form first appears.
      CarregaBanco(cmbBanco, "C")
      CarregaComboClasse(cmbClasse, True)
      CarregaComboConjunto()
      CarregaComboTensao()
      CarregaComboAgrupamento()

   End Sub


   ''' <summary>
   ''' Cancel closes without calling Salvar, so any unsaved edits are discarded.
   ''' </summary>
   Private Sub btFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbCancelar.Click
      Me.Close()
   End Sub

   ''' <summary>
   ''' Salvar is called without closing the form, so the user stays on the screen after saving.
   ''' </summary>
   Private Sub btSalvar_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbSalvar.Click

      Salvar()

   End Sub

End Class
