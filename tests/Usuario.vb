' What the tests do in the user's place: click a button, answer the message boxes and the file dialogs.
Friend Module Usuario

    ' The program's main window (its default instance), built with the language on first use.
    Public Function VentanaPrincipal() As frmMain
        Return Global.elnevo.My.MyProject.Forms.frmMain
    End Function

    ' The main window shown: a button only clicks on a visible window. The tests hide it again.
    Public Function VentanaMostrada() As frmMain
        VentanaPrincipal.Show()
        Application.DoEvents()
        Return VentanaPrincipal()
    End Function

    ' Raises a control's event (e.g. "DoubleClick") as a mouse would, so its wired handler runs.
    Public Sub Lanzar(control As Control, evento As String)
        GetType(Control).GetMethod("On" & evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Raises the button's Click as a click on screen does (PerformClick needs the page on screen).
    Public Sub Pulsar(boton As Control)
        Lanzar(boton, "Click")
    End Sub

    ' A modal window would wait for a click: while the timer lives, each visible T goes to accion.
    Public Function AlAbrirse(Of T As Form)(accion As Action(Of T)) As Timer
        Dim reloj As New Timer With {.Interval = 300}
        AddHandler reloj.Tick, Sub() Application.OpenForms.OfType(Of T)().Where(Function(f) f.Visible).ToList().ForEach(accion)
        reloj.Start()
        Return reloj
    End Function

    ' Starts the lantern stand-in (stubs/Lantern) playing model 7, 8 or 9 on a pseudo-terminal linked
    ' as puerto, as stubs/Lantern/start.sh does; the stand-in notes each frame it gets ("Comando 2/1
    ' direccion 0 cuenta 0") in notas. Returns socat once the stand-in is ready.
    Public Function ArrancarLinterna(modelo As String, puerto As String, notas As String) As Process
        Dim raiz As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../.."))
        Dim socat = Process.Start(New ProcessStartInfo("sh", "-c ""exec socat pty,raw,echo=0,link=" & puerto & " EXEC:'mono " & raiz &
                                                       "/stubs/Lantern/bin/Debug/net48/Lantern.exe " & modelo & "' 2>" & notas & """") With {.UseShellExecute = False})
        Esperar(Function() IO.File.Exists(notas) AndAlso IO.File.ReadAllText(notas).Contains("lista"))
        Return socat
    End Function

    ' Stops the stand-in that ArrancarLinterna started; socat removes the link.
    Public Sub PararLinterna(socat As Process)
        Process.Start("kill", CStr(socat.Id)).WaitForExit()
        socat.WaitForExit(3000)
    End Sub

    ' While the timer runs, each message box is noted in mensajes and answered (Yes where it asks),
    ' and a file dialog gets the path fichero (Mono's file dialog: a name box and a Save or Open button).
    Public Function Responder(mensajes As List(Of String), Optional fichero As String = "") As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                   Dim caja = TryCast(f, frmMsgbox)
                                   If caja IsNot Nothing Then
                                       mensajes.Add(caja.mvarCuerpo)
                                       If caja.btnSi.Visible Then caja.btnSi.PerformClick() Else caja.Close()
                                   ElseIf f.GetType().Name = "DialogForm" Then
                                       f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fichero
                                       f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' Runs the steps with the main window on screen and the page of the menu button (if any) shown.
    Public Sub EnPantalla(boton As Control, pasos As Action)
        VentanaPrincipal.Show()
        Try
            If boton IsNot Nothing Then Pulsar(boton)
            pasos()
        Finally
            VentanaPrincipal.Hide()
        End Try
    End Sub

    ' Lets the window run (the work handed to it) until the condition holds, for up to 20 seconds.
    Public Sub Esperar(condicion As Func(Of Boolean))
        Dim limite = Now.AddSeconds(20)
        Do Until condicion() OrElse Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ' Handles the window's messages until a message box shows the text (it is then closed) or 15 s
    ' pass; returns whether the box was shown on the window's thread.
    Public Function EsperarMensaje(texto As String) As Boolean
        Dim visto As Boolean? = Nothing
        Dim cierre As New Timer With {.Interval = 200}
        AddHandler cierre.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of frmMsgbox)().ToList()
                                        If f.mvarCuerpo = texto Then visto = Not f.InvokeRequired
                                        If Not f.InvokeRequired Then f.Close()
                                    Next
                                End Sub
        cierre.Start()
        Esperar(Function() visto IsNot Nothing)
        cierre.Stop()
        Return visto.GetValueOrDefault()
    End Function

End Module
