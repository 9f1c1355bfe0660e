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

    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)
        If Me.Visible Then Me.Refresh()
    End Sub
End Class
