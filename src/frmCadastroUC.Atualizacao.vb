Imports Modulos

Partial Public Class frmCadastroUC
    Inherits System.Windows.Forms.Form

#Region "   METODOS DE ATUALIZACAO    "

    Private Sub cmbClasse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Classe.SelectedIndexChanged
        ' Any error, such as a class item not starting with a number, skips
        ' only that statement and the handler carries on.
        On Error Resume Next

        If Cmb_Classe.SelectedIndex < 0 Then
            cmb_Classe_Tarifaria.SelectedIndex = -1
        Else
            ' Groups whose text ends in "B" get a locked tariff class derived from the first 4
            ' characters of the class item, e.g. "0101 - ..." gives 101.
            If Cmb_Grupo.SelectedItem IsNot Nothing AndAlso Microsoft.VisualBasic.Right(Cmb_Grupo.SelectedItem.ToString, 1) = "B" Then
                cmb_Classe_Tarifaria.Enabled = False
                ' FindString gives -1 when no item starts with the id, leaving nothing selected.
                cmb_Classe_Tarifaria.SelectedIndex = cmb_Classe_Tarifaria.FindString(classPrincipal.GetIdClasseTarifaria(CInt(Microsoft.VisualBasic.Left(Cmb_Classe.SelectedItem.ToString, 4))) & " - ")
            Else
                cmb_Classe_Tarifaria.Enabled = True
                cmb_Classe_Tarifaria.SelectedIndex = cmb_Classe_Tarifaria.FindString("00033 - ")
            End If
        End If
    End Sub

    Private Sub cmbBanco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_Banco.SelectedIndexChanged
        Dim BancoPadrao As Integer = 0, AgenciaPadrao As String = "", COD_BANCO_ATUAL As Integer

        If Cmb_Banco.SelectedIndex < 0 Then Exit Sub

        ' The first 5 characters must be numeric, or CType throws, since this handler has no error
        ' trap.
        COD_BANCO_ATUAL = CType(Microsoft.VisualBasic.Left(Cmb_Banco.SelectedItem.ToString, 5), Integer)

        classPrincipal.GetInfoBancoPadrao(BancoPadrao, AgenciaPadrao, "C")

        'SE O BANCO SELECIONADO FOR IGUAL AO BANCO PADRAO, BLOQUEIA A OPCAO DE ALTERACAO
        'DOS DADOS DA AGENCIA E DA CONTA CORRENTE. CASO CONTRARIO, DESBLOQUEIA A OPCAO
        If COD_BANCO_ATUAL = BancoPadrao Then
            Txt_Agencia.Enabled = False
            Txt_Conta_Corrente.Enabled = False
            Txt_Agencia.Text = ""
            Txt_Conta_Corrente.Text = ""
        Else
            ' Fields keep whatever text they already held.
            Txt_Agencia.Enabled = True
            Txt_Conta_Corrente.Enabled = True
        End If
    End Sub

#End Region

End Class
