Module ModEnum

    'Tipos de baliza, con los números de CTE_TIPO_BALIZA_*
    Public Enum TiposBaliza
        MF07C = CTE_TIPO_BALIZA_MF07
        MF08 = CTE_TIPO_BALIZA_MF08
        MF09 = CTE_TIPO_BALIZA_MF09
    End Enum

    'Registros de la tabla HW: el tipo de destellador (alimentación A/B/C) está en la dirección 5 del bloque PRO
    Public Enum REGISTROS_HW
        TipoTablas = DIRECCION_MF05_MEMORIA_PRO_TIPO
    End Enum

    'Modos de ConexionBluetooth: 1 buscar dispositivos, 2 conectar con el seleccionado, 3 desconectar
    Public Enum CONEXION
        BUSCAR = 1
        CONECTAR = 2
        DESCONECTAR = 3
    End Enum

    'Conexión automática al arrancar con la baliza indicada en BTnombre= / BTmac=
    Public Enum TipoConexionBluetooth
        BTConectarMain = 4
    End Enum

End Module
