' A form whose Novo button clears every input, resets both date pickers to the current time and
' puts focus on the set code box, while Fechar closes the form.
Imports Apoio.UI

Public Class frmCadastroLimitesDicFic

    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click
        Me.Close()
    End Sub

    Public Sub TabEnter(ByRef Key As Short, ByRef eventArgs As KeyPressEventArgs)
        ' The key press is marked handled so the control ignores it, and a Tab keystroke is sent
        ' to move focus to the next control.
        If Key = System.Windows.Forms.Keys.Enter Then
            eventArgs.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub LimparFormCampos()
        Me.txtCodigoControle.Clear()
        Me.txtcodconjunto.Clear()
        Me.txtnomeconjunto.Clear()
        Me.txtDic.Clear()
        Me.txtfic.Clear()
        Me.dtpini.Value = Now
        Me.dtpfim.Value = Now
        ' An index of -1 leaves the period combo with no selection.
        Me.cmbperiodo.SelectedIndex = -1
        Me.txtcodconjunto.Select()
    End Sub

    Private Sub btNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovo.Click
        LimparFormCampos()
    End Sub

End Class
