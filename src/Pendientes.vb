'Miembros que rellenan otras incidencias abiertas (se borran al escribirlos).
Module Pendientes

    Public Function MontarTrama_SolicitudGeneral(ByVal Comando As Integer, ByVal SubComando As Integer, ByVal PosIni As Integer, ByVal NumBytes As Integer) As Byte()
        Throw New NotImplementedException("MontarTrama_SolicitudGeneral: issue 5")
    End Function

    Public Function MontarGrupoTramas_LecturaDispositivo(ByVal SubComando As Integer) As List(Of Byte())
        Throw New NotImplementedException("MontarGrupoTramas_LecturaDispositivo: issue 5")
    End Function

    Public Function Rellenar_Controles_CONFIGURACION(ByVal TramaIn As Byte()) As Boolean
        Throw New NotImplementedException("Rellenar_Controles_CONFIGURACION: issue 5")
    End Function

    Public Function GetListaControles(ByVal TipoIn As String) As SortedList(Of String, String())
        Throw New NotImplementedException("GetListaControles: issue 5")
    End Function

End Module
