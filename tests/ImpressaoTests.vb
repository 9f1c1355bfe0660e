Imports Relatorio.UI

''' <summary>
''' The printed documents (Relatorio.UI.modImpressao), for a consumer and a UC made by each test:
''' each shows its preview, owned by the calling form, with that row's data and pages laid out;
''' a missing id says so and shows no document.
''' </summary>
Public Class ImpressaoTests
    Private ReadOnly strMarca As String = Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly intConsumidor As Integer
    Private ReadOnly intUc As Integer

    Public Sub New()
        BancoDeTeste.Conectar()
        intConsumidor = Inserir("INSERT INTO `consumidor` (`nome`, `cpf_cnpj`, `municipio`) VALUES ('Consumidor " & strMarca & "', '111.222.333-44', 'Cidade " & strMarca & "')")
        intUc = Inserir("INSERT INTO `uc` (`id_consumidor`, `nome`, `id_banco`, `descricao_banco`, `agencia`, `conta_corrente`, `email_alternativo`, `endereco`, `cidade`) " &
                        "VALUES (" & intConsumidor & ", 'Titular " & strMarca & "', 104, 'Banco " & strMarca & "', '0321', '55667-8', '" & strMarca & "@teste.br', 'Rua " & strMarca & "', 'Cidade " & strMarca & "')")
    End Sub

    <Fact>
    Public Sub ContratoNovaLigacao_MostraAUCEOConsumidor()
        Dim doc = Previa(Sub(frm) modImpressao.ImprimirContratoNovaLigacao(frm, False, intUc, "uc", "consumidor"))
        Assert.Equal("Contrato de Ligação", doc.DocumentName)
        Assert.Contains("Consumidor: Consumidor " & strMarca, doc.Linhas)
        Assert.Contains("Unidade consumidora: " & Format(intUc, "00000"), doc.Linhas)
        Assert.Contains("Endereço da ligação: Rua " & strMarca & ", Cidade " & strMarca, doc.Linhas)
    End Sub

    <Fact>
    Public Sub AutorizacaoDebito_MostraBancoAgenciaEContaDaUC()
        Dim doc = Previa(Sub(frm) modImpressao.ImprimirAutorizacaoDebito("uc", CStr(intUc), frm, False))
        Assert.Equal("Autorização para Débito em Conta Corrente", doc.DocumentName)
        Assert.Contains("Titular: Titular " & strMarca, doc.Linhas)
        Assert.Contains("Banco: 104 - Banco " & strMarca, doc.Linhas)
        Assert.Contains("Agência: 0321    Conta corrente: 55667-8", doc.Linhas)
    End Sub

    <Fact>
    Public Sub CargaInstalada_MostraOsEquipamentosDoUltimoLevantamentoESuaSoma()
        Dim intChuveiro = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('Chuveiro " & strMarca & "', 5500)")
        Dim intLampada = Inserir("INSERT INTO `carga_equipamento` (`descricao`, `potencia`) VALUES ('Lâmpada " & strMarca & "', 15)")
        Dim intAntigo = Inserir("INSERT INTO `carga` (`id_uc`, `data`, `responsavel`) VALUES (" & intUc & ", '2020-01-01', 'Antigo')")
        Inserir("INSERT INTO `carga_item` (`id_carga`, `id_carga_equipamento`, `quantidade`) VALUES (" & intAntigo & ", " & intChuveiro & ", 9)")
        Dim intAtual = Inserir("INSERT INTO `carga` (`id_uc`, `data`, `responsavel`) VALUES (" & intUc & ", '2024-03-05', 'Fiscal " & strMarca & "')")
        Inserir("INSERT INTO `carga_item` (`id_carga`, `id_carga_equipamento`, `quantidade`) VALUES (" & intAtual & ", " & intChuveiro & ", 1), (" & intAtual & ", " & intLampada & ", 4)")

        Dim doc = Previa(Sub(frm) modImpressao.ImprimeCargaInstalada("0", intUc, "Consulta", "Consulta de Carga", frm, False, "0", "", "uc"))
        Assert.Equal("Consulta de Carga", doc.DocumentName)
        Assert.Contains("Levantamento de carga: 05/03/2024    Responsável: Fiscal " & strMarca, doc.Linhas)
        Assert.Contains("Chuveiro " & strMarca & vbTab & "1" & vbTab & Format(5500, "#,##0.00") & vbTab & Format(5500, "#,##0.00"), doc.Linhas)
        Assert.Contains("Lâmpada " & strMarca & vbTab & "4" & vbTab & Format(15, "#,##0.00") & vbTab & Format(60, "#,##0.00"), doc.Linhas)
        Assert.Contains("Carga instalada (W): " & Format(5560, "#,##0.00"), doc.Linhas)
    End Sub

    <Fact>
    Public Sub TermoAdesaoMeioEletronico_MostraOConsumidorEOEmailDaUC()
        Dim doc = Previa(Sub(frm) modImpressao.ImprimirTermoAdesaoRecebimentoDocumentoMeioEletronico(frm, Format(intConsumidor, "00000"), CStr(intUc)))
        Assert.Equal("Termo de Adesão ao Recebimento de Documentos por Meio Eletrônico", doc.DocumentName)
        Assert.Contains("Consumidor: Consumidor " & strMarca, doc.Linhas)
        Assert.Contains("E-mail: " & strMarca & "@teste.br", doc.Linhas)
    End Sub

    <Fact>
    Public Sub LGPD_MostraOTitularDosDados()
        Dim doc = Previa(Sub(frm) modImpressao.ImprimirLGPD(frm, Format(intConsumidor, "00000")))
        Assert.Equal("Termo de Consentimento para Tratamento de Dados Pessoais (LGPD)", doc.DocumentName)
        Assert.Contains("Titular dos dados: Consumidor " & strMarca, doc.Linhas)
        Assert.Contains("Cidade " & strMarca & ", " & Format(Today, "dd/MM/yyyy"), doc.Linhas)
    End Sub

    <Fact>
    Public Sub IdInexistente_AvisaENaoMostraDocumento()
        Dim intSemConsumidor = Inserir("INSERT INTO `uc` (`id_consumidor`, `nome`) VALUES (0, 'Sem consumidor " & strMarca & "')")
        UiThread.Run(Sub()
                         Dim frm As New Form
                         frm.Show()
                         Using closer As New DialogCloser("OK")
                             modImpressao.ImprimirContratoNovaLigacao(frm, False, intSemConsumidor, "uc", "consumidor")
                             modImpressao.ImprimirAutorizacaoDebito("uc", "0", frm, False)
                             modImpressao.ImprimeCargaInstalada("0", 0, "Consulta", "Consulta de Carga", frm, False, "0", "", "uc")
                             modImpressao.ImprimirTermoAdesaoRecebimentoDocumentoMeioEletronico(frm, CStr(intConsumidor), "")
                             modImpressao.ImprimirLGPD(frm, "0")
                             Assert.Equal({"Unidade consumidora " & intSemConsumidor & " não encontrada ou sem consumidor!",
                                           "Unidade consumidora 0 não encontrada!",
                                           "Unidade consumidora 0 não encontrada!",
                                           "Consumidor " & intConsumidor & " ou unidade consumidora  não encontrados!",
                                           "Consumidor 0 não encontrado!"}, closer.Messages)
                             Assert.All(closer.Captions, Sub(c) Assert.Equal(classPrincipal.strTituloMensagem, c))
                         End Using
                         frm.Close()
                     End Sub)
    End Sub

    ''' <summary>
    ''' Runs a print job from a form and catches its preview: checks the preview is owned by the
    ''' form, closes it, lays the document's pages out again as a print does, and returns it.
    ''' </summary>
    Private Function Previa(ByVal imprimir As Action(Of Form)) As Documento
        Dim doc As Documento = Nothing
        UiThread.Run(Sub()
                         Dim frm As New Form
                         frm.Show()
                         Dim dono As Form = Nothing
                         Using relogio As New Windows.Forms.Timer With {.Interval = 50}
                             AddHandler relogio.Tick, Sub()
                                                          Dim dlg = Application.OpenForms.OfType(Of PrintPreviewDialog)().FirstOrDefault(Function(f) f.Visible)
                                                          If dlg Is Nothing Then Exit Sub
                                                          relogio.Stop()
                                                          doc = TryCast(dlg.Document, Documento)
                                                          dono = dlg.Owner
                                                          dlg.Close()
                                                      End Sub
                             relogio.Start()
                             imprimir(frm)
                         End Using
                         Assert.Same(frm, dono)
                         Dim paginas As New System.Drawing.Printing.PreviewPrintController
                         doc.PrintController = paginas
                         doc.Print()
                         Assert.NotEmpty(paginas.GetPreviewPageInfo())
                         frm.Close()
                     End Sub)
        Return doc
    End Function

    Private Function Inserir(ByVal strSql As String) As Integer
        Assert.True(classMySQL.Executar(strSql))
        Dim rs As New ADODB.Recordset
        classMySQL.Consultar("SELECT LAST_INSERT_ID()", rs)
        Return CInt(rs.Fields(0).Value)
    End Function
End Class
