<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsmPrincipal As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents Gbx_Dados_SubGrupo As System.Windows.Forms.GroupBox
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents ttpAjuda As System.Windows.Forms.ToolTip
    Friend WithEvents txtPrazo_BT_Rural As System.Windows.Forms.TextBox
    Friend WithEvents txtPrazo_BT_Urbano As System.Windows.Forms.TextBox
    Friend WithEvents lblPrazo_BT_Urbano As System.Windows.Forms.Label
    Friend WithEvents lblHistorico As System.Windows.Forms.Label
    Friend WithEvents txtHistorico As System.Windows.Forms.TextBox
    Friend WithEvents chkDesativado As System.Windows.Forms.CheckBox
    Friend WithEvents chkCortado As System.Windows.Forms.CheckBox
    Friend WithEvents chkDesligado As System.Windows.Forms.CheckBox
    Friend WithEvents chkLigado As System.Windows.Forms.CheckBox
    Friend WithEvents chkReclamante As System.Windows.Forms.CheckBox
    Friend WithEvents chkConsumidor As System.Windows.Forms.CheckBox
    Friend WithEvents chkImprimir_Croqui As System.Windows.Forms.CheckBox
    Friend WithEvents chkImprimir_Reclamacao As System.Windows.Forms.CheckBox
    Friend WithEvents chkImprimir_Servico As System.Windows.Forms.CheckBox
    Friend WithEvents rbtEmpresa As System.Windows.Forms.RadioButton
    Friend WithEvents rbtAneel As System.Windows.Forms.RadioButton
    Friend WithEvents chkImprimir_Autorizacao As System.Windows.Forms.CheckBox
    Friend WithEvents chkAbre_Vistoria As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb_Abre_Os_Vinculada As System.Windows.Forms.ComboBox
    Friend WithEvents txtPrazo_MT_Rural As System.Windows.Forms.TextBox
    Friend WithEvents txtPrazo_MT_Urbano As System.Windows.Forms.TextBox
    Friend WithEvents lblPrazo_MT_Urbano As System.Windows.Forms.Label
    Friend WithEvents txtValor_Grupo_A As System.Windows.Forms.TextBox
    Friend WithEvents txtValor_Trifasico As System.Windows.Forms.TextBox
    Friend WithEvents txtValor_Bifasico As System.Windows.Forms.TextBox
    Friend WithEvents txtValor_Monofasico As System.Windows.Forms.TextBox
    Friend WithEvents lblValor_Grupo_A As System.Windows.Forms.Label
    Friend WithEvents lblValor_Trifasico As System.Windows.Forms.Label
    Friend WithEvents lblValor_Bifasico As System.Windows.Forms.Label
    Friend WithEvents lblValor_Monofasico As System.Windows.Forms.Label
    Friend WithEvents tvwTiposAnexoI As System.Windows.Forms.TreeView
    Friend WithEvents lblCaminho_Html As System.Windows.Forms.Label
    Friend WithEvents txtCaminho_Html As System.Windows.Forms.TextBox
    Friend WithEvents chkAnexoIII As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnexoI As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalc_Der_Fer As System.Windows.Forms.CheckBox
    Friend WithEvents chkOuvidoria As System.Windows.Forms.CheckBox
    Friend WithEvents chkVerifica_Divida As System.Windows.Forms.CheckBox
    Friend WithEvents lblPrazo_BT_Rural As System.Windows.Forms.Label
    Friend WithEvents lblPrazo_MT_Rural As System.Windows.Forms.Label
    Friend WithEvents rbtCorridos As System.Windows.Forms.RadioButton
    Friend WithEvents rbtUteis As System.Windows.Forms.RadioButton
    Friend WithEvents rbtHoras As System.Windows.Forms.RadioButton
    Friend WithEvents rbtDias As System.Windows.Forms.RadioButton
    Friend WithEvents txtDescricao_Taxa_Grupo_A As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Taxa_Grupo_A As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao_Taxa_Trifasico As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Taxa_Trifasico As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao_Taxa_Bifasico As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Taxa_Bifasico As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao_Taxa_Monofasico As System.Windows.Forms.TextBox
    Friend WithEvents txtId_Taxa_Monofasico As System.Windows.Forms.TextBox
    Friend WithEvents btnLocaliza_Id_Taxa_Grupo_A As System.Windows.Forms.Button
    Friend WithEvents btnLocaliza_Id_Taxa_Trifasico As System.Windows.Forms.Button
    Friend WithEvents btnLocaliza_Id_Taxa_Bifasico As System.Windows.Forms.Button
    Friend WithEvents btnLocaliza_Id_Taxa_Monofasico As System.Windows.Forms.Button
    Friend WithEvents Gbx_Valores As System.Windows.Forms.GroupBox
    Friend WithEvents Gbx_Prazos As System.Windows.Forms.GroupBox
    Friend WithEvents Gbx_Parametros As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_DiasHoras_UteisCorridos As System.Windows.Forms.Panel
    Friend WithEvents Pnl_Prazo_DiasHoras As System.Windows.Forms.Panel
    Friend WithEvents lblArtigos As System.Windows.Forms.Label
    Friend WithEvents txtArtigos As System.Windows.Forms.TextBox
    Friend WithEvents gbxClassificacaoComercial As System.Windows.Forms.GroupBox
    Friend WithEvents lblAbre_Os_Vinculada As System.Windows.Forms.Label
    Friend WithEvents tsbNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssAuxiliar2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssAuxiliar1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents rbtSistema As System.Windows.Forms.RadioButton
    Friend WithEvents Gbx_Tipo As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Prioridade_Iso As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Prazo_Iso As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Setor As System.Windows.Forms.Label
    Friend WithEvents Cmb_Setor As System.Windows.Forms.ComboBox
    Friend WithEvents chkMovimentacao As System.Windows.Forms.CheckBox
    Friend WithEvents chkImpTOI As System.Windows.Forms.CheckBox
    Friend WithEvents chkImprimeAPR As System.Windows.Forms.CheckBox
    Friend WithEvents chkImprimirAvisAutomatico As System.Windows.Forms.CheckBox
    Friend WithEvents chkImprimirOSAutomatica As System.Windows.Forms.CheckBox
    ' Variaveis Globais
    Dim iintIdTaxa As Integer = 1
    Dim iintIdSubGrupoSeq As Integer = 0
    Dim iintIdGrupo As Integer = 0
    Dim iintIdSubGrupo As Integer = 0
    Dim iintIncluiSubgrupo As Integer = 0

End Class
