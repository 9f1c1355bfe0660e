''' <summary>
''' State shared by every screen, set by the program's start, and the helpers the screens call.
''' </summary>
Public Module classPrincipal
    Public usuario As New Usuario
    Public strTituloMensagem As String = "Cadastro"
    ' Bare database names, without backticks: some callers wrap them, others don't.
    Public strBD_LinkCenter As String = ""
    Public strBD_MelreLia As String = ""
    Public strBD_FatWin As String = ""
    Public strBD_Veiculos As String = ""
    Public strBD_Almox As String = ""
    Public strBD_Contab As String = ""
    Public strBD_Vida As String = ""
End Module

''' <summary>The signed-in user and the service post.</summary>
Public Class Usuario
    Public id As Integer
    Public nome As String = ""
    Public id_posto_atendimento As Integer
    Public ds_posto_atendimento As String = ""
End Class
