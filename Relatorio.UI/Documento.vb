''' <summary>
''' A printed document: its title and its lines, each wrapped to the page width, laid out top to
''' bottom over as many pages as they need. Tabs align the columns of a table line; an empty line
''' leaves a blank line.
''' </summary>
Public Class Documento
    Inherits PrintDocument

    Public ReadOnly Property Linhas As New List(Of String)
    Private intProximaLinha As Integer
    Private Shared ReadOnly fonteTitulo As New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)
    Private Shared ReadOnly fonteTexto As New Font(FontFamily.GenericSansSerif, 10)

    Public Sub New(ByVal strTitulo As String)
        DocumentName = strTitulo
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        MyBase.OnBeginPrint(e)
        intProximaLinha = 0
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim area As RectangleF = e.MarginBounds
        Dim y As Single = area.Top
        Dim formato As New StringFormat
        formato.SetTabStops(0, {area.Width * 0.5F, area.Width * 0.15F, area.Width * 0.15F})

        ' The title heads the first page only.
        If intProximaLinha = 0 Then
            Dim centro As New StringFormat With {.Alignment = StringAlignment.Center}
            e.Graphics.DrawString(DocumentName, fonteTitulo, Brushes.Black, New RectangleF(area.Left, y, area.Width, area.Height), centro)
            y += e.Graphics.MeasureString(DocumentName, fonteTitulo, CInt(area.Width), centro).Height + fonteTexto.Height
        End If

        ' Each page takes at least one line, so a line taller than the page can't stall the print.
        Do While intProximaLinha < Linhas.Count
            Dim strLinha As String = If(Linhas(intProximaLinha) = "", " ", Linhas(intProximaLinha))
            Dim altura As Single = e.Graphics.MeasureString(strLinha, fonteTexto, CInt(area.Width), formato).Height
            If y + altura > area.Bottom AndAlso y > area.Top Then Exit Do
            e.Graphics.DrawString(strLinha, fonteTexto, Brushes.Black, New RectangleF(area.Left, y, area.Width, altura), formato)
            y += altura
            intProximaLinha += 1
        Loop
        e.HasMorePages = intProximaLinha < Linhas.Count
    End Sub
End Class
