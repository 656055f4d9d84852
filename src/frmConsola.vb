Option Strict Off
Option Explicit On
''' <summary>
''' Consola de trazas, abierta con btnShowConsola. MostrarTextoConsola (ModComun) escribe en
''' rtbConsola las tramas enviadas (TX) y recibidas (RX) mientras está abierta.
''' </summary>
Public Class frmConsola

    ''' <summary>
    ''' Puesto a True al final de cada intercambio (EnviarTrama_EsperarRespuesta).
    ''' </summary>
    Public mvarActivarLog As Boolean = False

End Class
