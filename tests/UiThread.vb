Imports System.Threading

''' <summary>
''' Runs WinForms test code on a fresh STA thread and rethrows its exception. A watchdog timer on
''' that thread closes any window still open after timeoutMs, so a forgotten MsgBox fails the
''' test instead of hanging the run.
''' </summary>
Public Module UiThread
    Public Sub Run(ByVal body As Action, Optional ByVal timeoutMs As Integer = 20000)
        Dim err As Exception = Nothing
        Dim timedOut As Boolean = False
        Dim t As New Thread(Sub()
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
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(timeoutMs + 10000) Then Throw New TimeoutException("UI thread hung for " & (timeoutMs + 10000) & " ms")
        If timedOut Then Throw New TimeoutException("A window was still open after " & timeoutMs & " ms and was closed by the watchdog" & If(err IsNot Nothing, ": " & err.Message, ""))
        If err IsNot Nothing Then Throw New Exception("UI thread failed: " & err.ToString(), err)
    End Sub

    ''' <summary>Pumps the message loop for a while (lets forms paint and timers fire).</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        While sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>A new main window, shown, and the screen of class T opened from its Cadastros menu, owned by it.</summary>
    Public Function AbrirPeloMenu(Of T As Form)() As T
        Dim principal As New Cadastro.UI.frmPrincipal()
        principal.Show()
        CType(principal.MainMenuStrip.Items("mnuCadastros"), ToolStripMenuItem).DropDownItems("mnu" & GetType(T).Name).PerformClick()
        Return principal.OwnedForms.OfType(Of T)().Single()
    End Function

    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Function Ctl(Of T As Control)(ByVal frm As Control, ByVal nome As String) As T
        Return CType(frm.Controls.Find(nome, True).Single(), T)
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
    ''' <summary>Text put into the dialog's first TextBox (InputBox) before the button is clicked.</summary>
    Public Property TypeText As String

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
            If Not f.Modal OrElse Not f.Visible OrElse f.InvokeRequired Then Continue For
            Captions.Add(f.Text)
            ' Mono's MessageBoxForm paints its text itself and keeps it in the field msgbox_text.
            Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messages.Add(If(fi IsNot Nothing, CStr(fi.GetValue(f)), ""))
            If TypeText IsNot Nothing Then
                Dim tb = AllControls(f).OfType(Of TextBox)().FirstOrDefault()
                If tb IsNot Nothing Then tb.Text = TypeText
            End If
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
