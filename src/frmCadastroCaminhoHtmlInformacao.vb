' Lets the user view and set an HTML file path for each commercial classification whose id starts
' with "10.". Listar fills the list view from classificacao_comercial on load and when the list
' button is clicked. Double-clicking a row picks a file and writes its path to that row's record.
Imports ADODB

Public Class frmCadastroCaminhoHtmlInformacao

    Private Sub btFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFechar.Click

        Me.Owner.BringToFront()
        Me.Close()

    End Sub

    Private Sub btListar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btListar.Click

        Call Me.Listar()

    End Sub

    Private Sub frmCadastroCaminhoHtmlInformacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Me.Listar()

    End Sub

    Private Sub Listar()

        Dim sSQL As String = ""
        Dim Rst As Recordset = New Recordset

        Me.lvInfo.Items.Clear()

        sSQL = "SELECT `id`, `descricao`, `caminho_html` "
        sSQL += "FROM `classificacao_comercial` "
        ' Matches ids beginning with "10.", so "10.05" is listed; "10.07" and "10.12" are then
        ' excluded.
        sSQL += "WHERE `id` LIKE('10.%') "
        sSQL += "AND `id` NOT IN('10.07', '10.12') "
        sSQL += "ORDER BY `id` "
        If Modulos.classMySQL.Consultar(sSQL, Rst, True, True) Then

            Do While Not Rst.EOF

                ' Columns go id, description, path; the double-click handler reads the id at
                ' SubItems(0) and writes the path at SubItems(2).
                Me.lvInfo.Items.Add(Rst.Fields("id").Value.ToString)
                Me.lvInfo.Items(Me.lvInfo.Items.Count - 1).SubItems.Add(Rst.Fields("descricao").Value.ToString)
                Me.lvInfo.Items(Me.lvInfo.Items.Count - 1).SubItems.Add(Rst.Fields("caminho_html").Value.ToString)

                Rst.MoveNext()
            Loop

            Rst.Close()

        End If

    End Sub

    Private Sub lvInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvInfo.DoubleClick

        Dim sSQL As String = "", Resultado As Integer = 0

        ' Acts only when exactly one row is selected; otherwise nothing happens.
        If Me.lvInfo.SelectedItems.Count = 1 Then
            If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

                sSQL = "UPDATE `classificacao_comercial` SET "
                sSQL += "`caminho_html` = '" & Modulos.classPrincipal.SetStringMySql(Me.OpenFileDialog1.FileName, False) & "' "
                sSQL += "WHERE `id` = '" & Me.lvInfo.SelectedItems(0).SubItems(0).Text & "' "

                If Modulos.classMySQL.Executar(sSQL, True, True, Resultado) Then
                    ' The shown path changes only after Executar reports success, so the list
                    ' matches what was stored.
                    Me.lvInfo.SelectedItems(0).SubItems(2).Text = Me.OpenFileDialog1.FileName
                Else
                    MsgBox("Ocorreu um erro ao gravar o caminho do arquivo selecionado!", MsgBoxStyle.Exclamation)
                End If

            End If
        End If

    End Sub

End Class
