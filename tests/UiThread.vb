''' <summary>
''' Runs WinForms test code on a fresh STA thread and rethrows its exception. A watchdog timer on
''' that thread closes any window still open after timeoutMs, so a forgotten MsgBox fails the
''' test instead of hanging the run.
''' </summary>
Public Module UiThread
    Public Sub Run(ByVal body As Action, Optional ByVal timeoutMs As Integer = 20000)
        Dim err As Exception = Nothing
        Dim timedOut As Boolean = False
        Dim t As New Threading.Thread(Sub()
                                Dim watchdog As New Windows.Forms.Timer() With {.Interval = timeoutMs}
                                AddHandler watchdog.Tick, Sub()
                                                              timedOut = True
                                                              For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                                                  If Not f.InvokeRequired Then f.Close()
                                                              Next
                                                          End Sub
                                watchdog.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                Finally
                                    watchdog.Stop()
                                    watchdog.Dispose()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If Not f.InvokeRequired AndAlso Not f.IsDisposed Then f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(timeoutMs + 10000) Then Throw New TimeoutException("UI thread hung for " & (timeoutMs + 10000) & " ms")
        If timedOut Then Throw New TimeoutException("A window was still open after " & timeoutMs & " ms and was closed by the watchdog" & If(err IsNot Nothing, ": " & err.Message, ""))
        If err IsNot Nothing Then Throw New Exception("UI thread failed: " & err.ToString(), err)
    End Sub

    ''' <summary>
    ''' A new main window, shown, and the screen of class T opened from its Cadastros menu, owned by
    ''' it; Nothing when the screen closed itself as it opened.
    ''' </summary>
    Public Function AbrirPeloMenu(Of T As Form)() As T
        Dim principal As New Cadastro.UI.frmPrincipal()
        principal.Show()
        CType(principal.MainMenuStrip.Items("mnuCadastros"), ToolStripMenuItem).DropDownItems("mnu" & GetType(T).Name).PerformClick()
        Return principal.OwnedForms.OfType(Of T)().SingleOrDefault()
    End Function

    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Ctl(Of T As Control)(ByVal frm As Control, ByVal nome As String) As T
        Return CType(frm.Controls.Find(nome, True).Single(), T)
    End Function

    ''' <summary>A control, toolbar item or component of the form, by its designer name.</summary>
    Public Function Item(Of T)(ByVal frm As Form, ByVal nome As String) As T
        Return CType(frm.GetType().GetProperty(nome, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm), T)
    End Function

    ''' <summary>The texts of the named controls, joined by "|".</summary>
    Public Function Textos(ByVal frm As Control, ByVal ParamArray nomes() As String) As String
        Return String.Join("|", nomes.Select(Function(n) Ctl(Of Control)(frm, n).Text))
    End Function

    ''' <summary>Brings forward the tabs the control is on, as the user does before using it.</summary>
    Public Function Mostrar(Of T As Control)(ByVal ctl As T) As T
        Dim pai As Control = ctl
        Do Until pai Is Nothing
            If TypeOf pai Is TabPage Then CType(pai.Parent, TabControl).SelectedTab = CType(pai, TabPage)
            pai = pai.Parent
        Loop
        Return ctl
    End Function

    ''' <summary>Clicks the button or toolbar item of that designer name, a button's tabs first brought forward.</summary>
    Public Sub Clicar(ByVal frm As Form, ByVal nome As String)
        Dim alvo = Item(Of Object)(frm, nome)
        If TypeOf alvo Is Control Then Mostrar(CType(alvo, Control))
        alvo.PerformClick()
    End Sub

    ''' <summary>Raises the control's event through its protected On… method, as the window system does; gives e back.</summary>
    Public Function Evento(ByVal ctl As Control, ByVal metodo As String, Optional ByVal e As EventArgs = Nothing) As EventArgs
        e = If(e, EventArgs.Empty)
        ctl.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(ctl, {e})
        Return e
    End Function

    ''' <summary>A key pressed in the control as Windows hands it on: to the form first when it has KeyPreview, then to the control.</summary>
    Public Sub Tecla(ByVal ctl As Control, ByVal tecla As Keys)
        Dim m As Message = Message.Create(ctl.Handle, &H100, New IntPtr(CInt(tecla)), IntPtr.Zero)
        GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {m})
    End Sub

    ''' <summary>Types the text into the box of that name and presses Enter.</summary>
    Public Sub Digitar(ByVal frm As Control, ByVal nome As String, ByVal texto As String)
        Dim caixa = Ctl(Of TextBox)(frm, nome)
        caixa.Text = texto
        Tecla(caixa, Keys.Enter)
    End Sub

    ''' <summary>Selects the combo's first item that starts with the text.</summary>
    Public Sub Selecionar(ByVal frm As Control, ByVal nome As String, ByVal inicio As String)
        Dim cmb = Ctl(Of ComboBox)(frm, nome)
        cmb.SelectedIndex = cmb.FindString(inicio)
        Assert.NotEqual(-1, cmb.SelectedIndex)
    End Sub

    ''' <summary>In the open search dialog: types the filter, clicks Pesquisar and picks the one row found with Enter, which closes the dialog.</summary>
    Public Sub Escolher(ByVal filtro As String)
        Dim dlg = Application.OpenForms.OfType(Of Apoio.UI.frmPesquisaSimples)().Single()
        Ctl(Of TextBox)(dlg, "txtFiltro").Text = filtro
        Ctl(Of Button)(dlg, "btPesquisar").PerformClick()
        Dim grade = Ctl(Of DataGridView)(dlg, "dgvResultado")
        Assert.Equal(1, grade.Rows.Count)
        Tecla(grade, Keys.Enter)
        Assert.True(dlg.IsDisposed)
    End Sub

    ''' <summary>
    ''' Runs imprimir and catches the print preview it opens: checks the preview is owned by dono,
    ''' runs durante while it is open, closes it, lays the document's pages out as a print does and
    ''' gives the document.
    ''' </summary>
    Public Function Previa(ByVal dono As Form, ByVal imprimir As Action, Optional ByVal durante As Action = Nothing) As Relatorio.UI.Documento
        Dim dlg As PrintPreviewDialog = Nothing
        Dim donoVisto As Form = Nothing
        Using relogio As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler relogio.Tick, Sub()
                                         dlg = Application.OpenForms.OfType(Of PrintPreviewDialog)().FirstOrDefault(Function(f) f.Visible)
                                         If dlg Is Nothing Then Exit Sub
                                         relogio.Stop()
                                         donoVisto = dlg.Owner
                                         If durante IsNot Nothing Then durante()
                                         dlg.Close()
                                     End Sub
            relogio.Start()
            imprimir()
        End Using
        Assert.Same(dono, donoVisto)
        Dim doc = CType(dlg.Document, Relatorio.UI.Documento)
        Dim paginas As New Printing.PreviewPrintController
        doc.PrintController = paginas
        doc.Print()
        Assert.NotEmpty(paginas.GetPreviewPageInfo())
        Return doc
    End Function

    ''' <summary>The first value of the query's first row; Nothing when there is no row.</summary>
    Public Function Valor(ByVal sql As String) As Object
        BancoDeTeste.Conectar()
        Dim rs As New ADODB.Recordset
        Assert.True(Consultar(sql, rs, False, False), sql)
        Return If(rs.EOF, Nothing, rs.Fields(0).Value)
    End Function

    Public Sub Sql(ByVal comando As String)
        BancoDeTeste.Conectar()
        Assert.True(Executar(comando, False, False, 0), comando)
    End Sub

    ''' <summary>Runs the INSERT and gives the id it made.</summary>
    Public Function Inserir(ByVal comando As String) As Integer
        Sql(comando)
        Return CInt(Valor("SELECT LAST_INSERT_ID()"))
    End Function

    ''' <summary>A text no other test row holds: the prefix and eight capital hex digits.</summary>
    Public Function Unico(Optional ByVal prefixo As String = "") As String
        Return If(prefixo = "", "", prefixo & " ") & Guid.NewGuid().ToString("N").Substring(0, 8).ToUpper()
    End Function
End Module

''' <summary>
''' Answers the dialogs (MsgBox, MessageBox.Show, ShowDialog, InputBox) opened on the current UI
''' thread: a WinForms timer ticks inside their modal loop, records caption and text, and clicks
''' the button named (or closes the dialog). It answers each dialog that opens while it lives.
''' </summary>
Public Class DialogCloser
    Implements IDisposable

    Private ReadOnly _timer As Windows.Forms.Timer
    Private ReadOnly _buttonText As String
    Public ReadOnly Property Captions As New List(Of String)
    Public ReadOnly Property Messages As New List(Of String)

    ''' <summary>buttonText: "Yes", "No", "OK", "Cancel" (ignoring '&amp;'); Nothing just closes.</summary>
    Public Sub New(Optional ByVal buttonText As String = Nothing, Optional ByVal intervalMs As Integer = 50)
        _buttonText = buttonText
        _timer = New Windows.Forms.Timer() With {.Interval = intervalMs}
        AddHandler _timer.Tick, AddressOf OnTick
        _timer.Start()
    End Sub

    ''' <summary>All the messages seen, one a line.</summary>
    Public ReadOnly Property Message As String
        Get
            Return String.Join(vbLf, Messages)
        End Get
    End Property

    Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' Print previews are Previa's.
            If Not f.Modal OrElse Not f.Visible OrElse f.InvokeRequired OrElse TypeOf f Is PrintPreviewDialog Then Continue For
            Captions.Add(f.Text)
            ' Mono's MessageBoxForm paints its text itself and keeps it in the field msgbox_text.
            Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messages.Add(If(fi IsNot Nothing, CStr(fi.GetValue(f)), ""))
            Dim target = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(b) _buttonText IsNot Nothing AndAlso String.Equals(b.Text.Replace("&", ""), _buttonText, StringComparison.OrdinalIgnoreCase))
            If target IsNot Nothing Then target.PerformClick() Else f.Close()
            Return
        Next
    End Sub

    Private Shared Iterator Function AllControls(ByVal root As Control) As IEnumerable(Of Control)
        For Each c As Control In root.Controls
            Yield c
            For Each d In AllControls(c)
                Yield d
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class

''' <summary>The program's start, run once for the tests that need the database.</summary>
Public Module BancoDeTeste
    Public Sub Conectar()
        If classMySQL.mySqlDataBase = "" Then Assert.True(Cadastro.UI.modInicio.Iniciar(), "the test database is not reachable")
    End Sub
End Module
