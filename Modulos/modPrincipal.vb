''' <summary>
''' Generic load and save of a simple registration form: each control named txt/chk/cmb/dtp +
''' column name stands for that column of the table.
''' </summary>
Public Module modPrincipal
    Public Sub PreencheCamposCadastro(ByVal frm As Form, ByVal rs As ADODB.Recordset)
    End Sub

    Public Function GetCamposObrigatoriosCadastro(ByVal frm As Form, ByVal strTabela As String) As Control()
        Return New Control() {}
    End Function

    Public Function PreparaQuerySalvarDadosCadastro(ByVal frm As Form, ByVal strTabela As String, ByVal blnExisteCadastro As Boolean, ByRef strResultado As String) As String
        Return ""
    End Function
End Module
