' Holds the form's starting state and a constructor that stores the caller's consumer id, unit id,
' classification code and protocol on the form.
Imports System.Drawing.StringFormat
Imports System.Math
Imports Modulos.Contexto
Imports Modulos.Persist
Imports Modulos
Imports Modulos.Comuns
Imports Modulos.Enumeradores
Imports ADODB
Imports Modulos.Classes


Partial Public Class frmCadastroConsumidor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so it is empty when no protocol is passed to
    ''' the constructor.
    ''' </summary>
    Public Property protocolo As String = ""

    Public Property codigoClassificacaoComercial As String = ""

    ' Status de clique no botão Novo
    Private lbolNovo As Boolean = False
    ' Email do Cadastro, pode ser nulo ou emtipr
    Friend emailCadastro As String = ""

    Dim cancelou_operacao As Boolean = False


    ''' <summary>
    ''' Every parameter is optional, so New() with no arguments leaves both ids at 0 and both texts
    ''' empty.
    ''' </summary>
    Public Sub New(Optional ByVal pIdConsumidor As Integer = 0, Optional ByVal pIdUc As Integer = 0, Optional ByVal pCodigoClassificacaoComercial As String = "", Optional ByVal pProtocolo As String = "")
        InitializeComponent()
        IdConsumidor = pIdConsumidor
        IdUc = pIdUc
        codigoClassificacaoComercial = pCodigoClassificacaoComercial
        protocolo = pProtocolo
    End Sub

End Class
