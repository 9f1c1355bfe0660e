Partial Class frmCadastroUC
    Inherits System.Windows.Forms.Form

End Class
