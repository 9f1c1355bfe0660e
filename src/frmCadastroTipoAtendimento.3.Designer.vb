Partial Class frmCadastroTipoAtendimento
    Inherits System.Windows.Forms.Form

End Class
