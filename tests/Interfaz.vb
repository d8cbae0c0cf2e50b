Imports System.Threading
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, and answers each modal dialog as
''' a user would, so no test waits on one.
''' </summary>

Public Module Interfaz
    ''' <summary>What to do with the next modal dialogs, in order; when empty, a dialog is closed.</summary>
    Public ReadOnly Respuestas As New Queue(Of Action(Of Form))
    ''' <summary>What to do with every dialog of a type (by its name), before the queue is asked.</summary>
    Public ReadOnly PorTipo As New Dictionary(Of String, Action(Of Form))
    ''' <summary>Each modal dialog seen: its type, then the text of its message label if it has one.</summary>
    Public ReadOnly Vistos As New List(Of String)
    Private ReadOnly Atendidos As New HashSet(Of Form)
    Private Ancla As Control

    Private Sub Iniciar()
        Dim Listo As New ManualResetEvent(False)
        Dim Hilo As New Thread(Sub()
                                   Ancla = New Control
                                   Ancla.CreateControl()
                                   Dim Reloj As New Windows.Forms.Timer With {.Interval = 30, .Enabled = True}
                                   AddHandler Reloj.Tick, AddressOf Atender
                                   Listo.Set()
                                   Application.Run()
                               End Sub)
        Hilo.SetApartmentState(ApartmentState.STA)
        Hilo.IsBackground = True
        Hilo.Start()
        Listo.WaitOne()
    End Sub

    Private Sub Atender(ByVal sender As Object, ByVal e As EventArgs)
        ' An error box shown while a dialog loads is answered first, so the dialog is met loaded.
        Dim Nuevos = Application.OpenForms.Cast(Of Form).Where(Function(d) d.Modal AndAlso d.Visible AndAlso Not Atendidos.Contains(d)).ToList
        If Nuevos.Any(Function(d) d.GetType.Name = "MessageBoxForm") Then Nuevos.RemoveAll(Function(d) d.GetType.Name <> "MessageBoxForm")
        For Each Dialogo As Form In Nuevos
            Atendidos.Add(Dialogo)
            AddHandler Dialogo.VisibleChanged, AddressOf Oculto
            ' The message: the dialog's label, or the text of an error box.
            Dim Etiqueta = Dialogo.Controls.Find("EtqMensaje", True).Concat(Dialogo.Controls.Find("EqtMensaje", True)).FirstOrDefault
            Dim Caja = Dialogo.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim Texto = If(Etiqueta IsNot Nothing, Etiqueta.Text, If(Caja IsNot Nothing, CStr(Caja.GetValue(Dialogo)), ""))
            Vistos.Add(Dialogo.GetType.Name & If(Texto = "", "", ": " & Texto))
            ' Answered after this tick returns: a timer does not tick again while its handler runs.
            ' An error box (MessageBox) is only recorded and closed; the queue answers the program's dialogs.
            ' A dialog is closed; an error box or question answers its last button (No, Cancel or OK).
            Dim Respuesta As Action(Of Form) = Sub(d)
                                                   Dim Botones = d.Controls.OfType(Of Button).ToList
                                                   If d.GetType.Name = "MessageBoxForm" And Botones.Count > 0 Then Disparar(Botones.Last, "OnClick", EventArgs.Empty) Else d.Close()
                                               End Sub
            If PorTipo.ContainsKey(Dialogo.GetType.Name) Then
                Respuesta = PorTipo(Dialogo.GetType.Name)
            ElseIf Respuestas.Count > 0 And Dialogo.GetType.Name <> "MessageBoxForm" Then
                Respuesta = Respuestas.Dequeue()
            End If
            Ancla.BeginInvoke(Sub()
                                  Try
                                      ' A dialog that the program opens on top, as the sponsor window every three
                                      ' minutes, is answered first: meanwhile Mono keeps this one disabled, and
                                      ' closed under it, its ShowDialog would never return.
                                      Esperar(Function() Dialogo.Enabled, 60)
                                      Respuesta(Dialogo)
                                  Catch ex As Exception
                                      Vistos.Add("Fallo: " & ex.Message)
                                      Dialogo.Close()
                                  End Try
                              End Sub)
        Next
    End Sub

    Private Sub Oculto(ByVal sender As Object, ByVal e As EventArgs)
        Dim Dialogo = CType(sender, Form)
        If Dialogo.Visible Then Exit Sub
        Atendidos.Remove(Dialogo)
        RemoveHandler Dialogo.VisibleChanged, AddressOf Oculto
    End Sub

    ''' <summary>Runs Accion on the forms' thread and waits for it; its exception is thrown here.</summary>
    Public Sub Ejecutar(ByVal Accion As Action)
        If Ancla Is Nothing Then Iniciar()
        Dim Fallo As Exception = Nothing
        Ancla.Invoke(Sub()
                         Try
                             Accion()
                         Catch ex As Exception
                             Fallo = ex
                         End Try
                     End Sub)
        If Fallo IsNot Nothing Then Throw New Exception(Fallo.Message, Fallo)
    End Sub

    ''' <summary>Raises one of a control's events through its protected On... method, as a user's input does.</summary>
    Public Sub Disparar(ByVal Control As Control, ByVal Metodo As String, ByVal Args As EventArgs)
        Control.GetType.GetMethod(Metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Control, {Args})
    End Sub

    ''' <summary>Moves the mouse over a control, as its MouseMove handlers see it.</summary>
    Public Sub Mover(ByVal Control As Control)
        Disparar(Control, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
    End Sub

    ''' <summary>Lets the forms' thread work until Condicion holds, for at most Segundos.</summary>
    Public Function Esperar(ByVal Condicion As Func(Of Boolean), Optional ByVal Segundos As Double = 10) As Boolean
        Dim Limite = Date.Now.AddSeconds(Segundos)
        Do Until Condicion() Or Date.Now > Limite
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return Condicion()
    End Function

    ''' <summary>
    ''' Clicks the help menu and returns the file that the help viewer was given. Mono's help opens
    ''' the viewer that MONO_HELP_VIEWER names: here a script that notes its argument.
    ''' </summary>
    Public Function AbrirAyuda(ByVal Menu As MenuItem) As String
        Dim Visor = IO.Path.GetTempFileName
        IO.File.WriteAllText(Visor, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Visor & ".txt" & vbLf)
        Shell("chmod +x " & Visor, AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Visor)
        Menu.PerformClick()
        Return If(Esperar(Function() IO.File.Exists(Visor & ".txt")), IO.File.ReadAllText(Visor & ".txt").Trim, "")
    End Function

    ''' <summary>Clicks each named link of a dialog.</summary>
    Public Sub PulsarEnlaces(ByVal Dialogo As Form, ByVal ParamArray Enlaces() As String)
        For Each Enlace In Enlaces
            Disparar(Dialogo.Controls.Find(Enlace, True)(0), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
        Next
    End Sub

    ''' <summary>Runs one test method again in a runner of its own, with Variable set to 1, and returns what that runner printed.</summary>
    Public Function OtroRunner(ByVal Ensamblado As String, ByVal Metodo As String, ByVal Variable As String) As String
        Dim Inicio As New ProcessStartInfo("mono", "xunit.console.exe " & Ensamblado & " -noappdomain -method " & Metodo) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Inicio.EnvironmentVariables(Variable) = "1"
        Dim Runner = Process.Start(Inicio)
        Dim Salida = Runner.StandardOutput.ReadToEnd
        ' Mono's finalizers may still fail while the process ends, so its exit code is not read.
        Runner.WaitForExit(60000)
        Return Salida
    End Function

    ''' <summary>Answers the next dialog by clicking the named button.</summary>
    Public Sub Pulsar(ByVal Boton As String)
        Respuestas.Enqueue(Sub(f) CType(f.Controls.Find(Boton, True)(0), Button).PerformClick())
    End Sub
End Module
