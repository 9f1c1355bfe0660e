''' <summary>
''' The printed documents (Relatorio.UI.modImpressao) for rows that are missing: each says so and
''' shows no document. The documents themselves are checked where the screens print them.
''' </summary>
Public Class ImpressaoTests

    <Fact>
    Public Sub IdInexistente_AvisaENaoMostraDocumento()
        ' The consumer row gives the adhesion-term print a real consumer id, while the unit row
        ' points at consumer 0, so that unit exists yet has no consumer.
        Dim intConsumidor = Inserir("INSERT INTO `consumidor` (`nome`) VALUES ('" & Unico("Consumidor") & "')")
        Dim intSemConsumidor = Inserir("INSERT INTO `uc` (`id_consumidor`, `nome`) VALUES (0, '" & Unico("Sem consumidor") & "')")
        UiThread.Run(Sub()
                         Dim frm As New Form
                         frm.Show()
                         ' One closer spans all five prints, so each warning is answered with OK
                         ' and recorded for the assertions below.
                         Using closer As New DialogCloser("OK")
                             Relatorio.UI.modImpressao.ImprimirContratoNovaLigacao(frm, False, intSemConsumidor, "uc", "consumidor")
                             Relatorio.UI.modImpressao.ImprimirAutorizacaoDebito("uc", "0", frm, False)
                             Relatorio.UI.modImpressao.ImprimeCargaInstalada("0", 0, "Consulta", "Consulta de Carga", frm, False, "0", "", "uc")
                             Relatorio.UI.modImpressao.ImprimirTermoAdesaoRecebimentoDocumentoMeioEletronico(frm, CStr(intConsumidor), "")
                             Relatorio.UI.modImpressao.ImprimirLGPD(frm, "0")
                             ' The five prints run in order and their messages are expected in the
                             ' same order; the fourth has two spaces because the unit id passed to
                             ' it is empty.
                             Assert.Equal({"Unidade consumidora " & intSemConsumidor & " não encontrada ou sem consumidor!",
                                           "Unidade consumidora 0 não encontrada!",
                                           "Unidade consumidora 0 não encontrada!",
                                           "Consumidor " & intConsumidor & " ou unidade consumidora  não encontrados!",
                                           "Consumidor 0 não encontrado!"}, closer.Messages)
                             ' Every message box raised by these prints carries the application's
                             ' message title.
                             Assert.All(closer.Captions, Sub(c) Assert.Equal(classPrincipal.strTituloMensagem, c))
                         End Using
                     End Sub)
    End Sub
End Class
