' Declares the controls of a Windows Forms window: text fields for a main and a delivery address,
' a contracts tab page, and a parameters tab page of flag check boxes, per-tax check boxes and
' radio buttons. Every control field is declared WithEvents, so other parts of this partial class
' can attach handlers with Handles clauses. Assigning a different control to one of these fields
' moves those handlers to the new control. A public field lets other code store a reference to
' another form on this one.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCadastroUCFaturamento
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The main address pairs a masked postal-code box, whose mask limits what can be typed, with
    ''' free-text state and municipality boxes. Each box has its own label.
    ''' </summary>
    Friend WithEvents txtCep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtUf As System.Windows.Forms.TextBox
    Friend WithEvents txtMunicipio As System.Windows.Forms.TextBox
    Friend WithEvents lblUF As System.Windows.Forms.Label
    Friend WithEvents lblMuncipio As System.Windows.Forms.Label
    Friend WithEvents lblCEP As System.Windows.Forms.Label
    Friend WithEvents txtCodPrincipalEnd As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The delivery address group repeats the main address fields, with the Entrega suffix on each
    ''' name.
    ''' </summary>
    Friend WithEvents gbxEnderecoEntrega As System.Windows.Forms.GroupBox
    Friend WithEvents txtUfEntrega As System.Windows.Forms.TextBox
    Friend WithEvents txtMunicipioEntrega As System.Windows.Forms.TextBox
    Friend WithEvents lblUFEntrega As System.Windows.Forms.Label
    Friend WithEvents lblMunicipioEntrega As System.Windows.Forms.Label
    Friend WithEvents lblCepEntrega As System.Windows.Forms.Label
    Friend WithEvents txtCodPrincipalEndEntrega As System.Windows.Forms.TextBox
    Friend WithEvents tpgContratos As System.Windows.Forms.TabPage
    Friend WithEvents gbxContratos As System.Windows.Forms.GroupBox
    Friend WithEvents lblDataContrato As System.Windows.Forms.Label
    Friend WithEvents gbxDadosUnidadeConsumidora As System.Windows.Forms.GroupBox
    Friend WithEvents tpgParametros As System.Windows.Forms.TabPage
    Friend WithEvents GroupCheck As System.Windows.Forms.GroupBox
    Friend WithEvents chkAliquotaDiferente As System.Windows.Forms.CheckBox
    Friend WithEvents chkPagamentoDuvidoso As System.Windows.Forms.CheckBox
    Friend WithEvents chkVencimentoProxMes As System.Windows.Forms.CheckBox
    Friend WithEvents chkIsentoIluminacao As System.Windows.Forms.CheckBox
    Friend WithEvents chkVipTecnico As System.Windows.Forms.CheckBox
    Friend WithEvents chkVipComercial As System.Windows.Forms.CheckBox
    Friend WithEvents chkQH As System.Windows.Forms.CheckBox
    Friend WithEvents chkPagamentoGoverno As System.Windows.Forms.CheckBox
    Friend WithEvents chkAparelhoSaude As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The fifteen tax check boxes form a grid: ICMS, PIS and COFINS prefixes, each crossed with
    ''' the same five suffixes (Isento, TE, TUSDMWh, TUSDkWFaturado, TUSDkWLido). Keep that naming
    ''' pattern when adding a base or a tax.
    ''' </summary>
    Friend WithEvents gbxTritubos As System.Windows.Forms.GroupBox
    Friend WithEvents chkCofinsTUSDkWLido As System.Windows.Forms.CheckBox
    Friend WithEvents chkCofinsTUSDkWFaturado As System.Windows.Forms.CheckBox
    Friend WithEvents chkCofinsTUSDMWh As System.Windows.Forms.CheckBox
    Friend WithEvents chkCofinsTE As System.Windows.Forms.CheckBox
    Friend WithEvents chkCofinsIsento As System.Windows.Forms.CheckBox
    Friend WithEvents chkPisTUSDkWLido As System.Windows.Forms.CheckBox
    Friend WithEvents chkPisTUSDkWFaturado As System.Windows.Forms.CheckBox
    Friend WithEvents chkPisTUSDMWh As System.Windows.Forms.CheckBox
    Friend WithEvents chkPisTE As System.Windows.Forms.CheckBox
    Friend WithEvents chkPisIsento As System.Windows.Forms.CheckBox
    Friend WithEvents chkIcmsTUSDkWLido As System.Windows.Forms.CheckBox
    Friend WithEvents chkIcmsTUSDkWFaturado As System.Windows.Forms.CheckBox
    Friend WithEvents chkIcmsTUSDMWh As System.Windows.Forms.CheckBox
    Friend WithEvents chkIcmsTE As System.Windows.Forms.CheckBox
    Friend WithEvents chkIcmsIsento As System.Windows.Forms.CheckBox
    Friend WithEvents gbxLivres As System.Windows.Forms.GroupBox
    Friend WithEvents chkLivreEspecial As System.Windows.Forms.CheckBox
    Friend WithEvents chkLivre As System.Windows.Forms.CheckBox
    Friend WithEvents chkLivreParcialmente As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' In Windows Forms, radio buttons exclude each other only among siblings in the same parent
    ''' container. Moving one into another group box changes which choices compete.
    ''' </summary>
    Friend WithEvents rbtLivreVerde As System.Windows.Forms.RadioButton
    Friend WithEvents rbtLivreAzul As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox

#Region "Vars Públicas"

    ''' <summary>
    ''' Public field with no initializer, so it stays Nothing until other code assigns a form to it.
    ''' Nothing here reads it.
    ''' </summary>
    Public FormQueChamou As Form

#End Region

#Region "Declaração de Variáveis"
#End Region

End Class
