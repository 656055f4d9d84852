' Stand-in for a solar marine lantern (MF07, MF08 or MF09) on a serial line. It is NOT the lantern's
' firmware: it is a plain replacement that lets the program's read, write and remote-command jobs run
' where no lantern is attached. It keeps a memory that starts as a fresh lantern's, stores what it is
' written, answers memory reads from it, and answers the status requests from its own state with plain
' fixed readings (battery, light, temperature, position).
' Run: mono Lantern.exe 7|8|9 [bt] (the model it plays; bt puts the Bluetooth module of ModuloBT.vb in
' front of it), with standard input and output joined by socat to a pseudo-terminal (see start.sh). Notes on each frame go to standard error.
Module Lantern

    Private Const CTE_HARDWARE As String = "2.0"
    Private Const CTE_FIRMWARE As String = "1100"
    Private Const CTE_VERSION_MINIMA As String = "0.9.0"
    Private Const DIRECCION_RITMOS As Integer = 512
    Private Const DIRECCION_VERSION_TABLA As Integer = 18944

    Private mvarModelo As String = "9"
    Private mvarMemoria(20999) As Byte
    Private mvarEstadoFotocelula As Byte = 2
    Private mvarBuffer As New List(Of Byte)

    Sub Main(args As String())
        If args.Length > 0 Then mvarModelo = args(0).Substring(args(0).Length - 1)
        mvarBluetooth = args.Contains("bt")
        If Not "789".Contains(mvarModelo) Then
            Console.Error.WriteLine("Uso: mono Lantern.exe 7|8|9 [bt]")
            Environment.Exit(2)
        End If
        ' A fresh lantern: every rhythm record carries its own number, the six custom rhythms are
        ' "Fl 5s" (period 5 s, 10 %, one 0.5 s flash), the base table of the program's shipped
        ' TablaRitmos1.rtm for its model (records 7 to 256 and the version, see below), a name, and a
        ' factory setting (range 3 nm / 15 cd, rhythm 1, 3.5 sun hours, latitude 43, IrDA key 123,
        ' time zone UTC+0) as address and value pairs.
        For n = 1 To 256
            Dim r As Integer = DIRECCION_RITMOS + (n - 1) * 72
            mvarMemoria(r) = n \ 256
            mvarMemoria(r + 1) = n Mod 256
            If n <= 6 Then
                Text.Encoding.ASCII.GetBytes("Fl 5s").CopyTo(mvarMemoria, r + 2)
                mvarMemoria(r + 19) = 100
                mvarMemoria(r + 20) = 10
                mvarMemoria(r + 22) = 10
                mvarMemoria(r + 23) = 2
                mvarMemoria(r + 25) = 10
                mvarMemoria(r + 27) = 90
            End If
        Next
        Dim Fabrica() As Integer = {117, 3, 118, 15, 110, 123, 113, 12, 123, 1, 124, 35, 125, 43}
        For i = 0 To Fabrica.Length - 1 Step 2
            mvarMemoria(Fabrica(i)) = Fabrica(i + 1)
        Next
        ' The base table as the program writes it from that file (LineaRitmoToBytes, ModControles.TramasEscritura.vb):
        ' name in 16 bytes, period, duty, shortest flash, the number of flash and eclipse times, then
        ' the times; times in twentieths of a second, two bytes high first.
        Dim tabla() As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TablasRitmos_MF0" & If(mvarModelo = "7", "7", "8"), "TablaRitmos1.rtm"))
        mvarMemoria(DIRECCION_VERSION_TABLA) = Val(tabla(0))
        For Each linea In tabla.Skip(2)
            Dim campos() As String = linea.Split(vbTab)
            Dim r As Integer = DIRECCION_RITMOS + (Val(campos(0)) - 1) * 72
            Text.Encoding.ASCII.GetBytes(campos(1)).CopyTo(mvarMemoria, r + 2)
            Veinteavos(campos(2), r + 18)
            mvarMemoria(r + 20) = Val(campos(3))
            Veinteavos(campos(4), r + 21)
            Dim tiempos() As String = campos.Skip(5).Where(Function(t) t <> "").ToArray()
            mvarMemoria(r + 23) = tiempos.Length
            For i = 0 To tiempos.Length - 1
                Veinteavos(tiempos(i), r + 24 + 2 * i)
            Next
        Next
        Text.Encoding.ASCII.GetBytes("MF0" & mvarModelo).CopyTo(mvarMemoria, 130)
        Console.Error.WriteLine("Baliza MF0" & mvarModelo & " lista")

        Dim entrada = Console.OpenStandardInput()
        mvarSalida = Console.OpenStandardOutput()
        IniciarBT(mvarModelo)
        Dim bloque(1023) As Byte
        Do
            Dim n As Integer = entrada.Read(bloque, 0, bloque.Length)
            If n <= 0 Then Exit Do
            Escribir(If(mvarBluetooth, RecibirBT(bloque.Take(n).ToArray()), Recibir(bloque.Take(n).ToArray())))
        Loop
    End Sub

    ''' <summary>
    ''' Takes the bytes as they arrive from the line and returns the replies to every complete frame
    ''' among them. Bytes that do not start a frame with a valid CRC are dropped.
    ''' </summary>
    Public Function Recibir(bytes() As Byte) As Byte()
        Dim salida As New List(Of Byte)
        mvarBuffer.AddRange(bytes)
        Do
            Dim ini As Integer = mvarBuffer.IndexOf(64)
            If ini < 0 Then
                mvarBuffer.Clear()
                Exit Do
            End If
            mvarBuffer.RemoveRange(0, ini)
            If mvarBuffer.Count < 5 Then Exit Do
            Dim largo As Integer = mvarBuffer(4)
            If largo >= 13 AndAlso mvarBuffer.Count < largo Then Exit Do
            Dim trama() As Byte = mvarBuffer.Take(largo).ToArray()
            If largo < 13 OrElse CRC16(trama, largo - 2) <> trama(largo - 2) * 256 + trama(largo - 1) Then
                mvarBuffer.RemoveAt(0)
                Continue Do
            End If
            mvarBuffer.RemoveRange(0, largo)
            Try
                Dim respuesta() As Byte = Responder(trama)
                If respuesta IsNot Nothing Then salida.AddRange(respuesta)
            Catch ex As Exception
                Console.Error.WriteLine("Error: " & ex.Message)
            End Try
        Loop
        Return salida.ToArray()
    End Function

    ''' <summary>
    ''' The reply to one request frame (CRC already checked), or Nothing for a frame that is not for
    ''' this lantern.
    ''' </summary>
    Public Function Responder(trama() As Byte) As Byte()
        Dim cabecera As String = Text.Encoding.ASCII.GetString(trama, 1, 3)
        If cabecera = "WHO" Then
            Console.Error.WriteLine("WHO")
            Dim who() As Byte = Text.Encoding.ASCII.GetBytes("#WHOX,MF0" & mvarModelo & "," & CTE_HARDWARE & "," & CTE_FIRMWARE & "," & CTE_VERSION_MINIMA & ",00")
            who(4) = who.Length
            Return PonerCRC(who)
        End If
        If cabecera <> "MF" & mvarModelo Then
            Console.Error.WriteLine("Trama para " & cabecera & ": sin respuesta")
            Return Nothing
        End If

        Dim direccion As Integer = trama(7) * 65536 + trama(8) * 256 + trama(9)
        Dim cuenta As Integer = trama(10)
        Console.Error.WriteLine("Comando " & trama(5) & "/" & trama(6) & " direccion " & direccion & " cuenta " & cuenta)
        Select Case trama(5)
            Case 0
                Select Case trama(6)
                    Case 1 : Return Respuesta(trama, Estado())
                    Case 2 : Return Respuesta(trama, EstadoExtras())
                    Case 3 : Return Respuesta(trama, Estado().Skip(53).Take(13).Concat(Estado().Skip(70)).ToArray())
                    Case 4 : Return Respuesta(trama, Estado().Skip(53).Take(4).ToArray())
                    Case 5 : Return Respuesta(trama, Estado().Skip(25).Take(10).ToArray())
                End Select
                If direccion + cuenta > mvarMemoria.Length Then Return Respuesta(trama, {}, 0)
                Return Respuesta(trama, mvarMemoria.Skip(direccion).Take(cuenta).ToArray())
            Case 1
                If direccion + cuenta > mvarMemoria.Length Or 13 + cuenta > trama.Length Then Return Respuesta(trama, {}, 0)
                Array.Copy(trama, 11, mvarMemoria, direccion, cuenta)
                Console.Error.WriteLine("  guardado: " & BitConverter.ToString(trama, 11, cuenta))
                Return Respuesta(trama, {})
            Case 2
                ' FORZAR_NOCHE switches on by command, FORZAR_DIA to the forced (off) state, FOTOCELULA back
                ' to the photocell.
                Select Case trama(6)
                    Case 3 : mvarEstadoFotocelula = 3
                    Case 4 : mvarEstadoFotocelula = 6
                    Case 5 : mvarEstadoFotocelula = 2
                End Select
                Return Respuesta(trama, {})
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Status data as the status parser reads it from byte 11 on (73 bytes on MF07, 84 on MF08/MF09).
    ''' Test values, alarms and position are taken from parts of it.
    ''' </summary>
    Private Function Estado() As Byte()
        Dim e As New List(Of Byte)
        e.AddRange(Fecha(DateTime.UtcNow))
        e.AddRange(Fecha(DateTime.Now))
        e.AddRange(Texto("07:30", 5))           ' sunrise
        e.AddRange(Texto("18:45", 5))           ' sunset
        e.AddRange({0, 7, 12})                  ' summer time, satellites, quality x10
        e.AddRange({43, 21, &H13, &H88, Asc("N")})
        e.AddRange({3, 48, 0, 0, Asc("W")})
        e.Add(0)                                ' rhythm 23 active
        e.Add(mvarMemoria(117))                 ' range
        e.AddRange({0, 0})                      ' effective intensity
        e.AddRange(Texto(CTE_FIRMWARE, 6))
        e.AddRange(Texto(CTE_HARDWARE, 6))
        e.Add(mvarEstadoFotocelula)
        e.Add(If(mvarMemoria(111) = 0, 0, 1))   ' GPS state from GPS enable
        e.AddRange({0, 0, 0, 0})                ' alarms T0 T1 B0 B8
        e.AddRange(BitConverter.GetBytes(12.6F))
        e.AddRange(BitConverter.GetBytes(350.0F))
        e.Add(0)                                ' LED PWM applied
        e.Add(mvarMemoria(DIRECCION_VERSION_TABLA))
        e.AddRange({100, 0, mvarMemoria(106), 5, 100, 2}) ' power PWM, IO min, Bluetooth, charged, %, type
        If mvarModelo <> "7" Then
            e.AddRange({0, 0})                  ' unused, temperature alarm
            e.AddRange(BitConverter.GetBytes(21.5F))
            e.AddRange({100, 0, 0, 0, 1})       ' power, intensities, conversion, IO limiter
        End If
        Return e.ToArray()
    End Function

    Private Function EstadoExtras() As Byte()
        Dim e As New List(Of Byte)
        e.AddRange({mvarMemoria(0), mvarMemoria(1), mvarMemoria(2)}) ' panel, colour, divergence
        e.Add(mvarEstadoFotocelula)
        e.Add(If(mvarMemoria(111) = 0, 0, 1))
        e.AddRange(BitConverter.GetBytes(12.6F))
        e.AddRange({mvarMemoria(106), 0})       ' Bluetooth, IrDA
        Return e.ToArray()
    End Function

    Private Sub Veinteavos(segundos As String, posicion As Integer)
        Dim v As Integer = Math.Round(Val(segundos) * 20)
        mvarMemoria(posicion) = v \ 256
        mvarMemoria(posicion + 1) = v Mod 256
    End Sub

    Private Function Fecha(f As DateTime) As Byte()
        Return {f.Year - 2000, f.Month, f.Day, f.Hour, f.Minute, f.Second}
    End Function

    Private Function Texto(cadena As String, largo As Integer) As Byte()
        Dim r(largo - 1) As Byte
        Text.Encoding.ASCII.GetBytes(cadena).CopyTo(r, 0)
        Return r
    End Function

    ''' <summary>
    ''' "#" and the request's three header characters, total length, bytes 5-9 of the request, the
    ''' result (1 ok, 0 error), the data and the CRC.
    ''' </summary>
    Private Function Respuesta(trama() As Byte, datos() As Byte, Optional resultado As Byte = 1) As Byte()
        Dim r(12 + datos.Length) As Byte
        r(0) = 35
        Array.Copy(trama, 1, r, 1, 3)
        r(4) = r.Length
        Array.Copy(trama, 5, r, 5, 5)
        r(10) = resultado
        datos.CopyTo(r, 11)
        Return PonerCRC(r)
    End Function

    ''' <summary>
    ''' CRC-16/Modbus (start 0xFFFF, polynomial 0xA001) of all bytes but the last two, which it fills,
    ''' high byte first.
    ''' </summary>
    Private Function PonerCRC(trama() As Byte) As Byte()
        Dim crc As Integer = CRC16(trama, trama.Length - 2)
        trama(trama.Length - 2) = crc \ 256
        trama(trama.Length - 1) = crc Mod 256
        Return trama
    End Function

    Private Function CRC16(trama() As Byte, cuenta As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i = 0 To cuenta - 1
            crc = crc Xor trama(i)
            For j = 0 To 7
                crc = If((crc And 1) <> 0, (crc >> 1) Xor &HA001, crc >> 1)
            Next
        Next
        Return crc
    End Function

End Module
