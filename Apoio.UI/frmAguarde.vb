''' <summary>
''' "Please wait" window. Callers Show it and then keep the UI thread busy until they Close it, so
''' it paints itself as soon as it is shown.
''' </summary>
Public Class frmAguarde
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal mensagem As String)
        Me.New()
        lblMensagem.Text = mensagem
    End Sub

    Public Shadows Sub Show(ByVal owner As IWin32Window)
        MyBase.Show(owner)
        Application.DoEvents()
    End Sub
End Class
