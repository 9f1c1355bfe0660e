Imports MODULOS.MensagemClass
Imports MODULOS.Apoio.Ferramentas
Imports system.io
Imports MODULOS.Estados
Imports MODULOS.Email
Imports MODULOS.Apoio.FuncoesConsultas
Imports MODULOS.Apoio
Imports Relatorio.UI


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCadastroConsumidor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' txtTelefone is a plain TextBox, unlike txtCep, so its Text holds exactly what was typed,
    ''' with no mask literals to strip before the value is stored or compared.
    ''' </summary>
    Friend WithEvents txtTelefone As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Despite the name, this field is a ContextMenuStrip, not a button.
    ''' </summary>
    Friend WithEvents btDireitoListUC As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' WithEvents lets any handler declared with Handles on this item bind automatically, and
    ''' assigning a new instance to the field moves those handlers to it and detaches them from the
    ''' old one.
    ''' </summary>
    Friend WithEvents EditarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declared Friend, so code anywhere in the same assembly can reach this button and change its
    ''' state, not only this form.
    ''' </summary>
    Friend WithEvents btEditaUC As System.Windows.Forms.Button
    ''' <summary>
    ''' One ToolTip component can serve any number of controls; each control gets its text through a
    ''' SetToolTip call on this single instance.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtAgencia and txtContaCorrente are plain TextBoxes with no mask, so any format or length
    ''' check on these values has to be done in code.
    ''' </summary>
    Friend WithEvents txtAgencia As System.Windows.Forms.TextBox
    Friend WithEvents txtContaCorrente As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls placed inside this GroupBox are its children, so disabling or hiding the group box
    ''' disables or hides all of them at once.
    ''' </summary>
    Friend WithEvents gbxDadosBancarios As System.Windows.Forms.GroupBox
    Friend WithEvents btZerarMatricula As System.Windows.Forms.Button
    Friend WithEvents btGerarMatricula As System.Windows.Forms.Button
    ''' <summary>
    ''' A ToolStripButton is hosted on a ToolStrip and raises Click like a button, but it is not a
    ''' Control, so it never appears in the form's Controls collection.
    ''' </summary>
    Friend WithEvents btImprimirFichaMatricula As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Controls on tab pages that are not selected still exist and keep their values, so they can
    ''' be read or filled no matter which tab is showing.
    ''' </summary>
    Friend WithEvents tclConsumidorOutrosDados As System.Windows.Forms.TabControl
    Friend WithEvents tpgEndereco As System.Windows.Forms.TabPage
    Friend WithEvents gbxEndereco As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtDistrito As System.Windows.Forms.TextBox
    Friend WithEvents txtEndereco As System.Windows.Forms.TextBox
    Friend WithEvents btLimparFormEndereco As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btLocalizaEndereco As System.Windows.Forms.Button
    Friend WithEvents txtCodigoEndereco As System.Windows.Forms.TextBox
    Friend WithEvents txtComplemento As System.Windows.Forms.TextBox
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtBairro As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Same mask rule as txtCpf_cnpj: Text may include mask literals, so the stored postal code can
    ''' differ from what was typed.
    ''' </summary>
    Friend WithEvents txtCep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtUf As System.Windows.Forms.TextBox
    Friend WithEvents txtMunicipio As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtCodPrincipalEnd As System.Windows.Forms.TextBox
    Friend WithEvents tpgInformacaoContato As System.Windows.Forms.TabPage
    Friend WithEvents tpgFiliacao As System.Windows.Forms.TabPage
    Friend WithEvents lblNacionalidade As System.Windows.Forms.Label
    Friend WithEvents btRefreshNacionalidade As System.Windows.Forms.Button
    ''' <summary>
    ''' While SelectedIndex is -1, SelectedItem is Nothing, so code reading this combo must handle
    ''' the case where no nationality has been chosen.
    ''' </summary>
    Friend WithEvents cmbNacionalidade As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBanco As System.Windows.Forms.ComboBox
    Friend WithEvents tpgOutasInformacoes As System.Windows.Forms.TabPage
    Friend WithEvents txtEmissorRG As System.Windows.Forms.TextBox
    Friend WithEvents lblRGEmissor As System.Windows.Forms.Label
    Friend WithEvents btAddLogra As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbSexo As System.Windows.Forms.ComboBox
    Friend WithEvents lblSexo As System.Windows.Forms.Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBoxConjuge As GroupBox
    Friend WithEvents txtConjuge As TextBox
    Friend WithEvents Label9 As Label
    ''' <summary>
    ''' A DateTimePicker's Value always holds a date and starts at the current date and time, so on
    ''' its own it cannot represent a missing association date.
    ''' </summary>
    Friend WithEvents dtpAssociacao As DateTimePicker
    Friend WithEvents Label12 As Label
    Friend WithEvents Lbl_Associado_Sim_Nao As Label
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents chkAssociar As CheckBox
    Friend WithEvents btImprimirTermoAdesao As ToolStripButton
    ''' <summary>
    ''' Like the other print buttons, this is a ToolStripButton, so its Click handler is bound
    ''' through WithEvents.
    ''' </summary>
    Friend WithEvents btImprimirLGPD As ToolStripButton

    ''' <summary>
    ''' IdConsumidor and IdUc start at 0 until assigned, so any check for "no record loaded" has to
    ''' treat 0 as that state.
    ''' </summary>
    Private IdConsumidor As Integer
    Private IdUc As Integer

End Class
