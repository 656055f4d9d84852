' Keeps the application's settings in one module-wide structure and mirrors them to a separate
' config file that sits beside the executable's own config. Establecer_Fichero_Configuracion must
' run first. It loads defaults into MySettings, opens the mapped file into sConfig, then walks the
' structure's fields by reflection, taking each value from the file when present and writing the
' default when absent. ReadSettings and WriteSettings turn a field name into a field access, and
' strSettings.Save later pushes the current MySettings values back into sConfig and to disk.
' Errors never propagate: they are swallowed or reported through a message box.
Imports System.Configuration
Imports System.IO

Module ModSettings
    ''' <summary>
    ''' Opened by Establecer_Fichero_Configuracion and used by Montar_Fichero_Configuracion and
    ''' strSettings.Save. It stays Nothing until that first call, so a Save before then ends in its
    ''' error box.
    ''' </summary>
    Public sConfig As Configuration

    ''' <summary>
    ''' Only a file name; it is joined to the directory of the executable's default config file, so
    ''' the file lives next to the program.
    ''' </summary>
    Private ConfigFileName As String = "smartcom.config.exe"

    ''' <summary>
    ''' Single shared copy of all settings. It is a value type, so code that copies it into a local
    ''' and edits the copy leaves this one unchanged.
    ''' </summary>
    Public MySettings As strSettings

    ''' <summary>
    ''' Sets every field to its starting value. These are the values written into the file for any
    ''' key it lacks, so they must be in place before the merge. Declared as a Function with no
    ''' Return, it yields Nothing.
    ''' </summary>
    Private Function DefaultSettingsValues()
        Try
            MySettings.Idioma = "ENG"
            MySettings.TipoUsuario = MODO_USUARIO.BASICO
            MySettings.PuertoCOM = ""
            MySettings.ConexionIP_IP = ""
            MySettings.ConexionIP_Puerto = ""
            MySettings.ConexionGPRS_IP = ""
            MySettings.ConexionGPRS_Puerto = ""
            MySettings.ActualizacionAuto = True
            MySettings.frmSeleccion_Modelo = ""
            MySettings.TipoComunicacion = CTE_TIPO_COM_COM
            MySettings.NombreBalizaBT = ""
            MySettings.MacBalizaBT = ""
            MySettings.ConexionMQTT_IP = ""
            MySettings.ConexionMQTT_Puerto = ""
            MySettings.ConexionMQTT_Publish = ""
            MySettings.ConexionMQTT_Subscribe = ""
            MySettings.paInt = ""
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns the field whose name equals vbleIn, as an Object; for "ActualizacionAuto" after
    ''' defaults this gives True. A name with no matching branch falls through and returns Nothing.
    ''' A field added to strSettings needs a branch here, in WriteSettings, in DefaultSettingsValues
    ''' and in Save.
    ''' </summary>
    Private Function ReadSettings(ByVal vbleIn As String)
        Try
            If vbleIn = "Idioma" Then
                Return MySettings.Idioma
            End If
            If vbleIn = "TipoUsuario" Then
                Return MySettings.TipoUsuario
            End If
            If vbleIn = "PuertoCOM" Then
                Return MySettings.PuertoCOM
            End If
            If vbleIn = "ConexionIP_IP" Then
                Return MySettings.ConexionIP_IP
            End If
            If vbleIn = "ConexionIP_Puerto" Then
                Return MySettings.ConexionIP_Puerto
            End If
            If vbleIn = "ConexionGPRS_IP" Then
                Return MySettings.ConexionGPRS_IP
            End If
            If vbleIn = "ConexionGPRS_Puerto" Then
                Return MySettings.ConexionGPRS_Puerto
            End If
            If vbleIn = "ActualizacionAuto" Then
                Return MySettings.ActualizacionAuto
            End If
            If vbleIn = "frmSeleccion_Modelo" Then
                Return MySettings.frmSeleccion_Modelo
            End If
            If vbleIn = "TipoComunicacion" Then
                Return MySettings.TipoComunicacion
            End If
            If vbleIn = "NombreBalizaBT" Then
                Return MySettings.NombreBalizaBT
            End If
            If vbleIn = "MacBalizaBT" Then
                Return MySettings.MacBalizaBT
            End If
            If vbleIn = "ConexionMQTT_IP" Then
                Return MySettings.ConexionMQTT_IP
            End If
            If vbleIn = "ConexionMQTT_Puerto" Then
                Return MySettings.ConexionMQTT_Puerto
            End If
            If vbleIn = "ConexionMQTT_Publish" Then
                Return MySettings.ConexionMQTT_Publish
            End If
            If vbleIn = "ConexionMQTT_Subscribe" Then
                Return MySettings.ConexionMQTT_Subscribe
            End If
            If vbleIn = "paInt" Then
                Return MySettings.paInt
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Stores valueIn into the field named vbleIn, converting it with CType. Values from the file
    ''' arrive as strings, so "True" becomes True and "2" becomes 2 for the Integer fields. If a
    ''' conversion throws, for example "abc" for TipoUsuario, the empty catch swallows it and the
    ''' field keeps its previous value, normally the default.
    ''' </summary>
    Private Sub WriteSettings(ByVal vbleIn As String, ByVal valueIn As Object)
        Try
            If vbleIn = "Idioma" Then
                MySettings.Idioma = CType(valueIn, String)
            End If
            If vbleIn = "TipoUsuario" Then
                MySettings.TipoUsuario = CType(valueIn, Integer)
            End If
            If vbleIn = "PuertoCOM" Then
                MySettings.PuertoCOM = CType(valueIn, String)
            End If
            If vbleIn = "ConexionIP_IP" Then
                MySettings.ConexionIP_IP = CType(valueIn, String)
            End If
            If vbleIn = "ConexionIP_Puerto" Then
                MySettings.ConexionIP_Puerto = CType(valueIn, String)
            End If
            If vbleIn = "ConexionGPRS_IP" Then
                MySettings.ConexionGPRS_IP = CType(valueIn, String)
            End If
            If vbleIn = "ConexionGPRS_Puerto" Then
                MySettings.ConexionGPRS_Puerto = CType(valueIn, String)
            End If
            If vbleIn = "ActualizacionAuto" Then
                MySettings.ActualizacionAuto = CType(valueIn, Boolean)
            End If
            If vbleIn = "frmSeleccion_Modelo" Then
                MySettings.frmSeleccion_Modelo = CType(valueIn, String)
            End If
            If vbleIn = "TipoComunicacion" Then
                MySettings.TipoComunicacion = CType(valueIn, Integer)
            End If

            If vbleIn = "NombreBalizaBT" Then
                MySettings.NombreBalizaBT = CType(valueIn, String)
            End If
            If vbleIn = "MacBalizaBT" Then
                MySettings.MacBalizaBT = CType(valueIn, String)
            End If
            If vbleIn = "ConexionMQTT_IP" Then
                MySettings.ConexionMQTT_IP = CType(valueIn, String)
            End If
            If vbleIn = "ConexionMQTT_Puerto" Then
                MySettings.ConexionMQTT_Puerto = CType(valueIn, String)
            End If
            If vbleIn = "ConexionMQTT_Publish" Then
                MySettings.ConexionMQTT_Publish = CType(valueIn, String)
            End If
            If vbleIn = "ConexionMQTT_Subscribe" Then
                MySettings.ConexionMQTT_Subscribe = CType(valueIn, String)
            End If
            If vbleIn = "paInt" Then
                MySettings.paInt = CType(valueIn, String)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Entry point that must run before any setting is read or saved.
    ''' </summary>
    Public Sub Establecer_Fichero_Configuracion()
        Try
            ' Defaults go in first so that Montar_Fichero_Configuracion can write them for keys
            ' missing from the file.
            Call DefaultSettingsValues()

            ' OpenExeConfiguration supplies the path of the executable's own config file; only its
            ' directory is kept, and ConfigFileName is appended to it.
            Dim sPath As String = Path.GetDirectoryName(ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).FilePath) & "\" & ConfigFileName
            Dim configFile As New ExeConfigurationFileMap With {.ExeConfigFilename = sPath}
            ' A mapped configuration lets this separate file be read and saved through the same
            ' AppSettings API as the standard config.
            sConfig = ConfigurationManager.OpenMappedExeConfiguration(configFile, ConfigurationUserLevel.None)
            Call Montar_Fichero_Configuracion()
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("File Config Error [1]: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Merges file and defaults field by field. After it returns, MySettings holds file values
    ''' where they exist, and the file holds a key for every field.
    ''' </summary>
    Private Sub Montar_Fichero_Configuracion()
        Try
            ' Snapshot of the keys as loaded; keys added inside the loop do not change it.
            Dim allKeys As String() = sConfig.AppSettings.Settings.AllKeys
            Dim stringkey As String = ""
            ' GetFields returns the structure's public fields, so each field of strSettings is
            ' visited, and its name is used as the key.
            Dim info As System.Reflection.FieldInfo() = GetType(strSettings).GetFields()

            For Each fi As System.Reflection.FieldInfo In info
                stringkey = fi.Name
                If Not allKeys.Contains(stringkey) Then
                    ' Missing key: the current default from ReadSettings is stored under the field
                    ' name, so a new file gets Idioma = "ENG".
                    sConfig.AppSettings.Settings.Add(stringkey, ReadSettings(stringkey))
                Else
                    ' Existing key: the file's string replaces the default in MySettings.
                    WriteSettings(stringkey, sConfig.AppSettings.Settings(stringkey).Value)
                End If
            Next
            ' Full mode writes every setting, so the file is complete even on first run.
            sConfig.Save(ConfigurationSaveMode.Full)
        Catch ex As Exception
            ModMsgBox.MsgBoxOni("File Config Error [2]: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
        End Try
    End Sub

#Region "Estructura Settings"

    ''' <summary>
    ''' The field names here define the key set of the config file, because keys are taken from them
    ''' by reflection.
    ''' </summary>
    Public Structure strSettings
        Public Idioma As String
        Public TipoUsuario As Integer
        Public PuertoCOM As String
        Public ConexionIP_IP As String
        Public ConexionIP_Puerto As String
        Public ConexionGPRS_IP As String
        Public ConexionGPRS_Puerto As String
        Public ActualizacionAuto As Boolean
        Public frmSeleccion_Modelo As String
        Public TipoComunicacion As Integer
        Public NombreBalizaBT As String
        Public MacBalizaBT As String
        Public ConexionMQTT_IP As String
        Public ConexionMQTT_Puerto As String
        Public ConexionMQTT_Publish As String
        Public ConexionMQTT_Subscribe As String
        Public paInt As String


        ''' <summary>
        ''' Copies the module-wide MySettings, not this instance's own fields, into sConfig and
        ''' saves it, so calling Save on any strSettings value stores the global values. Each key
        ''' must already exist, which Montar_Fichero_Configuracion ensures. Otherwise Item returns
        ''' Nothing, and the assignment fails into the error box.
        ''' </summary>
        Public Sub Save()
            Try
                sConfig.AppSettings.Settings.Item("Idioma").Value = MySettings.Idioma
                ' Integer and Boolean fields are turned into strings on assignment, which is the
                ' form WriteSettings converts back on the next load.
                sConfig.AppSettings.Settings.Item("TipoUsuario").Value = MySettings.TipoUsuario
                sConfig.AppSettings.Settings.Item("PuertoCOM").Value = MySettings.PuertoCOM
                sConfig.AppSettings.Settings.Item("ConexionIP_IP").Value = MySettings.ConexionIP_IP
                sConfig.AppSettings.Settings.Item("ConexionIP_Puerto").Value = MySettings.ConexionIP_Puerto
                sConfig.AppSettings.Settings.Item("ConexionGPRS_IP").Value = MySettings.ConexionGPRS_IP
                sConfig.AppSettings.Settings.Item("ConexionGPRS_Puerto").Value = MySettings.ConexionGPRS_Puerto
                sConfig.AppSettings.Settings.Item("ActualizacionAuto").Value = MySettings.ActualizacionAuto
                sConfig.AppSettings.Settings.Item("frmSeleccion_Modelo").Value = MySettings.frmSeleccion_Modelo
                sConfig.AppSettings.Settings.Item("TipoComunicacion").Value = MySettings.TipoComunicacion
                sConfig.AppSettings.Settings.Item("NombreBalizaBT").Value = MySettings.NombreBalizaBT
                sConfig.AppSettings.Settings.Item("MacBalizaBT").Value = MySettings.MacBalizaBT

                sConfig.AppSettings.Settings.Item("ConexionMQTT_IP").Value = MySettings.ConexionMQTT_IP
                sConfig.AppSettings.Settings.Item("ConexionMQTT_Puerto").Value = MySettings.ConexionMQTT_Puerto
                sConfig.AppSettings.Settings.Item("ConexionMQTT_Publish").Value = MySettings.ConexionMQTT_Publish
                sConfig.AppSettings.Settings.Item("ConexionMQTT_Subscribe").Value = MySettings.ConexionMQTT_Subscribe


                sConfig.AppSettings.Settings.Item("paInt").Value = MySettings.paInt


                sConfig.Save(ConfigurationSaveMode.Full)
            Catch ex As Exception
                ModMsgBox.MsgBoxOni("Config Error [6]: " & ex.Message, MsgBoxStyle.Exclamation, MsgBoxStyle.OkCancel, "", Nothing)
            End Try
        End Sub

    End Structure
#End Region

End Module
