' Bluetooth layer of the lantern stand-in: it plays a JDY-25M serial module between the program and the lantern, as
' the module's AT command set describes it. NOT the module's firmware. Switched on by "bt" after the model
' (mono Lantern.exe 9 bt). Until a link is up it answers the AT commands on its own: AT, AT+ROLE1, AT+RESET
' (+JDY-25M-START), AT+PIN<pin>, AT+INQ (one "+DEV:n=MAC,RSSI,NAME" line per lantern in range, then +STOP:SCAN),
' AT+STOP, AT+CONA<MAC> (+CONNECTED>>0x<MAC>). Once connected, bytes go to the lantern (Recibir) and its replies come
' back, except AT+DISC, which ends the link with +DISCONNECT. Every lantern in range is played by the same lantern.
Module ModuloBT

    Public mvarBluetooth As Boolean = False
    Public mvarSalida As IO.Stream

    Private Const CTE_PIN_BALIZAS As String = "123456"
    ' MAC, RSSI, name of the lanterns in range
    Private mvarEnAlcance()() As String
    Private mvarRol As String = "0"
    Private mvarPin As String = CTE_PIN_BALIZAS
    Private mvarConectada As String = ""
    Private mvarBusqueda As Integer = 0
    Private mvarLinea As New Text.StringBuilder

    Public Sub IniciarBT(modelo As String)
        mvarEnAlcance = {New String() {"3C4A92E10A01", "-58", "MF0" & modelo & "-PUERTO-NORTE"},
                         New String() {"3C4A92E10A02", "-71", "MF0" & modelo & "-DIQUE-SUR"}}
    End Sub

    Public Function RecibirBT(bytes() As Byte) As Byte()
        If mvarConectada <> "" Then
            If Text.Encoding.ASCII.GetString(bytes).Contains("AT+DISC") Then
                Console.Error.WriteLine("BT desconectado de " & mvarConectada)
                mvarConectada = ""
                Return Texto("+DISCONNECT")
            End If
            Return Recibir(bytes)
        End If
        Dim salida As New List(Of Byte)
        For Each b As Byte In bytes
            If b <> 13 AndAlso b <> 10 Then
                mvarLinea.Append(Chr(b))
            ElseIf mvarLinea.Length > 0 Then
                salida.AddRange(OrdenAT(mvarLinea.ToString()))
                mvarLinea.Clear()
            End If
        Next
        Return salida.ToArray()
    End Function

    Private Function OrdenAT(orden As String) As Byte()
        Console.Error.WriteLine("BT " & orden)
        If orden = "AT" Then Return Texto("OK")
        If orden.StartsWith("AT+ROLE") AndAlso orden.Length > 7 Then
            mvarRol = orden.Substring(7)
            Return Texto("OK")
        End If
        If orden = "AT+RESET" Then
            Escribir(Texto("OK"))
            Threading.Thread.Sleep(500)
            Return Texto("+JDY-25M-START")
        End If
        If orden.StartsWith("AT+PIN") AndAlso orden.Length > 6 Then
            mvarPin = orden.Substring(6)
            Return Texto("OK")
        End If
        If orden = "AT+STOP" Then
            Threading.Interlocked.Increment(mvarBusqueda)
            Return Texto("+STOP:SCAN")
        End If
        If mvarRol <> "1" Then Return Texto("ERROR")
        If orden = "AT+INQ" Then
            Dim busqueda As Integer = Threading.Interlocked.Increment(mvarBusqueda)
            Dim hilo As New Threading.Thread(Sub() Buscar(busqueda)) With {.IsBackground = True}
            hilo.Start()
            Return Texto("OK")
        End If
        If orden.StartsWith("AT+CONA") Then
            Dim mac As String = orden.Substring(7)
            If Not mvarEnAlcance.Any(Function(b) b(0) = mac) Then Return Texto("ERROR")
            ' A lantern whose PIN the master does not give refuses the link: nothing comes back.
            If mvarPin <> CTE_PIN_BALIZAS Then Return {}
            mvarConectada = mac
            Return Texto("+CONNECTED>>0x" & mac)
        End If
        Return Texto("ERROR")
    End Function

    ' The lanterns in range turn up one a second; the search ends after six seconds unless AT+STOP (or a new
    ' AT+INQ) comes first.
    Private Sub Buscar(busqueda As Integer)
        For i = 0 To 5
            Threading.Thread.Sleep(1000)
            If mvarBusqueda <> busqueda Then Exit Sub
            If i < mvarEnAlcance.Length Then
                Dim b() As String = mvarEnAlcance(i)
                Escribir(Texto("+DEV:" & (i + 1) & "=" & b(0) & "," & b(1) & "," & b(2)))
            End If
        Next
        Escribir(Texto("+STOP:SCAN"))
    End Sub

    Public Sub Escribir(bytes() As Byte)
        If bytes.Length = 0 Then Exit Sub
        SyncLock mvarSalida
            mvarSalida.Write(bytes, 0, bytes.Length)
            mvarSalida.Flush()
        End SyncLock
    End Sub

    Private Function Texto(linea As String) As Byte()
        Return Text.Encoding.ASCII.GetBytes(linea & vbCrLf)
    End Function

End Module
