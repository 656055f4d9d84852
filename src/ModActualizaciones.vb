Option Strict Off
Option Explicit On
Imports System.Net

''' <summary>
''' Comprobación de actualizaciones. El registro de cambios es un texto UTF-8 con una línea por
''' versión, "versión&lt;TAB&gt;texto" (p. ej. "0.9.182	Corrige la lectura GPS"); las líneas que no
''' empiezan por una versión son texto (README).
''' </summary>
Module ModActualizaciones

    ''' <summary>
    ''' La versión más nueva encontrada y el texto del registro, para frmDownload.
    ''' </summary>
    Public mvarVersionDisponible As String = ""
    Public mvarTextoChangelog As String = ""

    ''' <summary>
    ''' Descarga el registro de cambios de Url y lo compara con VersionActual.
    ''' </summary>
    ''' <param name="Automatica">True en la comprobación de arranque (el único uso); la comprobación es siempre silenciosa.</param>
    ''' <returns>"VERSION_ACTUALIZADA_OK" si no hay versión más nueva, "ERROR_CHANGELOG" si no se puede leer el registro, o la versión nueva.</returns>
    Public Function BuscarActualizaciones(Url As String, VersionActual As String, Automatica As Boolean) As String
        Try
            ' The download runs aside and is abandoned after 4 s, since a name lookup without
            ' network is not bound by the request timeouts.
            Dim descarga = Task.Run(Function()
                                        Using wc As New WebClient()
                                            wc.Encoding = System.Text.Encoding.UTF8
                                            Return wc.DownloadString(Url)
                                        End Using
                                    End Function)
            If Not descarga.Wait(4000) Then Return "ERROR_CHANGELOG"
            Dim texto As String = descarga.Result

            Dim actual As Version = Nothing
            If Not Version.TryParse(VersionActual, actual) Then Return "ERROR_CHANGELOG"

            Dim nueva As Version = Nothing
            For Each linea As String In texto.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                Dim v As Version = Nothing
                If Version.TryParse(linea.Split(vbTab)(0).Trim(), v) AndAlso (nueva Is Nothing OrElse v > nueva) Then nueva = v
            Next
            If nueva Is Nothing Then Return "ERROR_CHANGELOG"
            If nueva <= actual Then Return "VERSION_ACTUALIZADA_OK"

            mvarVersionDisponible = nueva.ToString()
            mvarTextoChangelog = texto.Replace(vbTab, "   ")
            Return mvarVersionDisponible
        Catch ex As Exception
            Console.WriteLine("BuscarActualizaciones: " & ex.Message)
            Return "ERROR_CHANGELOG"
        End Try
    End Function
End Module
