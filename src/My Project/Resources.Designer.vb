'Recursos de imagen del programa. Las imágenes originales no están en el proyecto: cada recurso es
'una imagen en blanco (Resources\blank.png) que ocupa su lugar.
Namespace My.Resources

  Friend Module Resources

    Private resourceMan As Global.System.Resources.ResourceManager

    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
      Get
        If resourceMan Is Nothing Then
          resourceMan = New Global.System.Resources.ResourceManager("elnevo.Resources", GetType(Resources).Assembly)
        End If
        Return resourceMan
      End Get
    End Property

    Friend Property Culture As Global.System.Globalization.CultureInfo

    Private Function Imagen(ByVal Nombre As String) As Global.System.Drawing.Bitmap
      Return CType(ResourceManager.GetObject(Nombre, Culture), Global.System.Drawing.Bitmap)
    End Function

    Friend ReadOnly Property Escribir_Baliza_Azul_300() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("Escribir_Baliza_Azul_300")
      End Get
    End Property

    Friend ReadOnly Property Escribir_Baliza_Blanco_300() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("Escribir_Baliza_Blanco_300")
      End Get
    End Property

    Friend ReadOnly Property IcoBTOff() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("IcoBTOff")
      End Get
    End Property

    Friend ReadOnly Property IcoBTOn() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("IcoBTOn")
      End Get
    End Property

    Friend ReadOnly Property Leer_Baliza_Azul_300() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("Leer_Baliza_Azul_300")
      End Get
    End Property

    Friend ReadOnly Property Leer_Baliza_Blanco_300() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("Leer_Baliza_Blanco_300")
      End Get
    End Property

    Friend ReadOnly Property MBL120_12() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MBL120_12")
      End Get
    End Property

    Friend ReadOnly Property MBL120_5() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MBL120_5")
      End Get
    End Property

    Friend ReadOnly Property MCL100_15() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MCL100_15")
      End Get
    End Property

    Friend ReadOnly Property MCL120_12() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MCL120_12")
      End Get
    End Property

    Friend ReadOnly Property MCL180_12() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MCL180_12")
      End Get
    End Property

    Friend ReadOnly Property MCL180_5() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MCL180_5")
      End Get
    End Property

    Friend ReadOnly Property MF08_XS_AMARILLO() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MF08_XS_AMARILLO")
      End Get
    End Property

    Friend ReadOnly Property MF08_XS_BLANCO() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MF08_XS_BLANCO")
      End Get
    End Property

    Friend ReadOnly Property MF08_XS_ROJO() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MF08_XS_ROJO")
      End Get
    End Property

    Friend ReadOnly Property MF08_XS_VERDE() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("MF08_XS_VERDE")
      End Get
    End Property

    Friend ReadOnly Property Rojo() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("Rojo")
      End Get
    End Property

    Friend ReadOnly Property TELSAREX_logo() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("TELSAREX_logo")
      End Get
    End Property

    Friend ReadOnly Property iAIS_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iAIS_Gris")
      End Get
    End Property

    Friend ReadOnly Property iBT_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iBT_Gris")
      End Get
    End Property

    Friend ReadOnly Property iBT_Rojo() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iBT_Rojo")
      End Get
    End Property

    Friend ReadOnly Property iBT_Verde() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iBT_Verde")
      End Get
    End Property

    Friend ReadOnly Property iGPS_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iGPS_Gris")
      End Get
    End Property

    Friend ReadOnly Property iGPS_Rojo() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iGPS_Rojo")
      End Get
    End Property

    Friend ReadOnly Property iGPS_Verde() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iGPS_Verde")
      End Get
    End Property

    Friend ReadOnly Property iGSM_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iGSM_Gris")
      End Get
    End Property

    Friend ReadOnly Property iIR_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iIR_Gris")
      End Get
    End Property

    Friend ReadOnly Property iIR_Verde() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iIR_Verde")
      End Get
    End Property

    Friend ReadOnly Property iPWR_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iPWR_Gris")
      End Get
    End Property

    Friend ReadOnly Property iSAT_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iSAT_Gris")
      End Get
    End Property

    Friend ReadOnly Property iUHF_Gris() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("iUHF_Gris")
      End Get
    End Property

    Friend ReadOnly Property icoAweInfo() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("icoAweInfo")
      End Get
    End Property

    Friend ReadOnly Property icoLuzAmbar() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("icoLuzAmbar")
      End Get
    End Property

    Friend ReadOnly Property icoLuzAzul() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("icoLuzAzul")
      End Get
    End Property

    Friend ReadOnly Property icoLuzBlanca() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("icoLuzBlanca")
      End Get
    End Property

    Friend ReadOnly Property icoLuzRoja() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("icoLuzRoja")
      End Get
    End Property

    Friend ReadOnly Property icoLuzVerde() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("icoLuzVerde")
      End Get
    End Property

    Friend ReadOnly Property loading02() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("loading02")
      End Get
    End Property

    Friend ReadOnly Property logo_TELSAREX_invertido_300_dpi() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("logo_TELSAREX_invertido_300_dpi")
      End Get
    End Property

    Friend ReadOnly Property picExclamation() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("picExclamation")
      End Get
    End Property

    Friend ReadOnly Property pngCerrar() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngCerrar")
      End Get
    End Property

    Friend ReadOnly Property pngCerrar25() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngCerrar25")
      End Get
    End Property

    Friend ReadOnly Property pngEscribirFichero25() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngEscribirFichero25")
      End Get
    End Property

    Friend ReadOnly Property pngHelp25() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngHelp25")
      End Get
    End Property

    Friend ReadOnly Property pngLeerFichero25() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngLeerFichero25")
      End Get
    End Property

    Friend ReadOnly Property pngMaxi() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngMaxi")
      End Get
    End Property

    Friend ReadOnly Property pngMaxi25() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngMaxi25")
      End Get
    End Property

    Friend ReadOnly Property pngMini() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngMini")
      End Get
    End Property

    Friend ReadOnly Property pngMini25() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("pngMini25")
      End Get
    End Property

    Friend ReadOnly Property smartcom360_marca__FONDO_AZUL_() As Global.System.Drawing.Bitmap
      Get
        Return Imagen("smartcom360_marca__FONDO_AZUL_")
      End Get
    End Property

  End Module

End Namespace
