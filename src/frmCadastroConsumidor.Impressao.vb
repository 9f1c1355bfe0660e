' Handles the print buttons of the consumer registration form and keeps the association date
' picker in step with its checkbox. Each print handler checks that txtCodigo holds a code and
' otherwise shows an error box. If a code is present, it opens a wait window owned by this form,
' calls a routine in Relatorio.UI.modImpressao with that code, and closes the wait window in a
' Finally block. The adhesion term also needs a row selected in listUC, whose first column
' supplies the unit code.
Partial Public Class frmCadastroConsumidor
    Inherits System.Windows.Forms.Form

#Region "Impressão"

    Private Sub btImprimirTermoAdesao_Click(sender As Object, e As EventArgs) Handles btImprimirTermoAdesao.Click

        ' Declarando as variaveis local
        Dim strMessage, strCaption As String
        Dim bolConsumidorSelecionado, bolUnidadeConsumidoraSelecionada As Boolean

        ' Inicializa
        strCaption = "Aviso!!!"
        ' IIf returns Object, which is then converted to Boolean. Any non-empty text, even spaces,
        ' counts as a selected consumer, and the code is not checked any further here.
        bolConsumidorSelecionado = IIf(String.IsNullOrEmpty(txtCodigo.Text), False, True)
        ' One or more selected rows is enough, though only the first selected row is used when
        ' printing.
        bolUnidadeConsumidoraSelecionada = IIf(listUC.SelectedItems.Count >= 1, True, False)

        If bolConsumidorSelecionado = True Then
            Dim AguardeForm = New Apoio.UI.frmAguarde("Aguarde! Imprimindo ficha de matrícula...")
            ' Show(Me) is not modal, so the handler goes on to print while the wait window stays
            ' open over this form.
            AguardeForm.Show(Me)

            ' Finally closes the wait window whether printing returns or throws, and any exception
            ' still reaches the caller.
            Try
                If bolUnidadeConsumidoraSelecionada = True Then
                    ' SubItems(0) is the row's own text, the first column. If several rows are
                    ' selected, only the first in SelectedItems is printed.
                    Dim strCodUC As String = listUC.SelectedItems(0).SubItems(0).Text
                    Relatorio.UI.modImpressao.ImprimirTermoAdesaoRecebimentoDocumentoMeioEletronico(Me, txtCodigo.Text, strCodUC)
                Else
                    ' This runs inside the Try block, so the error box appears while the wait
                    ' window is still open, which closes only after the box is dismissed.
                    strMessage = "Por favor, selecione uma "
                    strMessage += """Unidade Consumidora"""
                    strMessage += " antes de imprimir o termo de adesão!."
                    MessageBox.Show(Me, strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Finally
                AguardeForm.Close()
            End Try


        Else

            strMessage = "Por favor, selecione um consumidor ou reclamante antes de imprimir o termo de adesão!"
            MessageBox.Show(Me, strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub btImprimirLGPD_Click(sender As Object, e As EventArgs) Handles btImprimirLGPD.Click

        ' Declarando as variaveis local
        Dim strMessage, strCaption As String
        Dim bolConsumidorSelecionado As Boolean

        ' Inicializa
        strCaption = "Aviso!!!"
        bolConsumidorSelecionado = IIf(String.IsNullOrEmpty(txtCodigo.Text), False, True)

        If bolConsumidorSelecionado = True Then
            Dim AguardeForm = New Apoio.UI.frmAguarde("Aguarde! Imprimindo ficha de matrícula...")
            AguardeForm.Show(Me)

            Try
                ' Only the consumer code is passed, so no unit selection is required here.
                Relatorio.UI.modImpressao.ImprimirLGPD(Me, txtCodigo.Text)
            Finally
                AguardeForm.Close()
            End Try


        Else

            strMessage = "Por favor, selecione um consumidor ou reclamante antes de imprimir o termo de adesão!"
            MessageBox.Show(Me, strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub btImprimirFichaMatricula_Click(sender As Object, e As EventArgs) Handles btImprimirFichaMatricula.Click

        ' Declarando as variaveis local
        Dim strMessage, strCaption As String
        Dim bolConsumidorSelecionado As Boolean

        ' Inicializa
        strCaption = "Aviso!!!"
        bolConsumidorSelecionado = IIf(String.IsNullOrEmpty(txtCodigo.Text), False, True)

        If bolConsumidorSelecionado = True Then
            Dim AguardeForm = New Apoio.UI.frmAguarde("Aguarde! Imprimindo ficha de matrícula...")
            AguardeForm.Show(Me)

            Try
                Relatorio.UI.modImpressao.ImprimirFichaMatricula(Me, txtCodigo.Text)
            Finally
                AguardeForm.Close()
            End Try


        Else

            strMessage = "Por favor, selecione um consumidor antes de imprimir a ficha de matrícula!"
            MessageBox.Show(Me, strMessage, strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub


#End Region

    ''' <summary>
    ''' Because this handles Click and not CheckedChanged, setting Checked from code does not enable
    ''' or disable dtpAssociacao.
    ''' </summary>
    Private Sub chkAssociar_Click(sender As Object, e As EventArgs) Handles chkAssociar.Click
        If chkAssociar.Checked = True Then
            dtpAssociacao.Enabled = True
        Else
            dtpAssociacao.Enabled = False

        End If
    End Sub
End Class
