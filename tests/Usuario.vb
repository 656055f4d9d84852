' What the tests do in the user's place: click a button, answer the message boxes and the file dialogs.
Friend Module Usuario

    ' The program's main window (its default instance), built with the language on first use.
    Public Function VentanaPrincipal() As frmMain
        Return Global.elnevo.My.MyProject.Forms.frmMain
    End Function

    ' Raises the button's Click as a click on screen does (PerformClick needs the page on screen).
    Public Sub Pulsar(boton As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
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
