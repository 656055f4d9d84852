<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm05Informacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxDestellador = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.txtInformacionAlarmas = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtInfoTipoMF05 = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.picInfoIrda = New System.Windows.Forms.PictureBox()
        Me.picInfoConsola = New System.Windows.Forms.PictureBox()
        Me.picInfoBluetooth = New System.Windows.Forms.PictureBox()
        Me.picInfoGps = New System.Windows.Forms.PictureBox()
        Me.lblInfoVersionHwLeds = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblInfoModeloInd = New System.Windows.Forms.Label()
        Me.lblInfoModelo = New System.Windows.Forms.Label()
        Me.lblDebug = New System.Windows.Forms.Label()
        Me.picGuia = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblInfoVersionTablaRitmos = New System.Windows.Forms.Label()
        Me.lblInfoSincronizacion = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblInfoVersion = New System.Windows.Forms.Label()
        Me.picInfoRadio = New System.Windows.Forms.PictureBox()
        Me.picInfoIridium = New System.Windows.Forms.PictureBox()
        Me.picInfoGSM = New System.Windows.Forms.PictureBox()
        Me.picInfoAis = New System.Windows.Forms.PictureBox()
        Me.lblInfoNsDestellador = New System.Windows.Forms.Label()
        Me.lblInfoVersionHardware = New System.Windows.Forms.Label()
        Me.lblInfoVersionFirmware = New System.Windows.Forms.Label()
        Me.txtInfoRitmo = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.picInfoColor = New System.Windows.Forms.PictureBox()
        Me.btnTestOn = New System.Windows.Forms.Button()
        Me.txtInfoNsBaliza = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtInfoBateriaAh = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtInfoPartNumber = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtInfoDivergencia = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtInfoAlcanceMN = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtInfoVbat = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtInfoNombre = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInfoRefModSolar = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtInfoAlcanceCd = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtInfoColor = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.picImagenBaliza = New System.Windows.Forms.PictureBox()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        CType(Me.gboxDestellador, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxDestellador.SuspendLayout()
        CType(Me.txtInformacionAlarmas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoTipoMF05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoIrda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoConsola, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGuia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoRadio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoIridium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoGSM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoAis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoRitmo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picInfoColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoNsBaliza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBateriaAh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDivergencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoAlcanceMN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoVbat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoRefModSolar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoAlcanceCd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImagenBaliza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(900, 35)
        Me.lblTitulo.TabIndex = 53
        Me.lblTitulo.Text = "INFORMACIÓN"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxDestellador
        '
        Me.gboxDestellador.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxDestellador.BackColor = System.Drawing.Color.Transparent
        Me.gboxDestellador.Border = New System.Windows.Forms.Padding(12)
        Me.gboxDestellador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDestellador.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxDestellador.Controls.Add(Me.txtInformacionAlarmas)
        Me.gboxDestellador.Controls.Add(Me.txtInfoTipoMF05)
        Me.gboxDestellador.Controls.Add(Me.Label4)
        Me.gboxDestellador.Controls.Add(Me.picInfoIrda)
        Me.gboxDestellador.Controls.Add(Me.picInfoConsola)
        Me.gboxDestellador.Controls.Add(Me.picInfoBluetooth)
        Me.gboxDestellador.Controls.Add(Me.picInfoGps)
        Me.gboxDestellador.Controls.Add(Me.lblInfoVersionHwLeds)
        Me.gboxDestellador.Controls.Add(Me.Label31)
        Me.gboxDestellador.Controls.Add(Me.Label32)
        Me.gboxDestellador.Controls.Add(Me.Label33)
        Me.gboxDestellador.Controls.Add(Me.lblInfoModeloInd)
        Me.gboxDestellador.Controls.Add(Me.lblInfoModelo)
        Me.gboxDestellador.Controls.Add(Me.lblDebug)
        Me.gboxDestellador.Controls.Add(Me.picGuia)
        Me.gboxDestellador.Controls.Add(Me.Label22)
        Me.gboxDestellador.Controls.Add(Me.Label23)
        Me.gboxDestellador.Controls.Add(Me.Label9)
        Me.gboxDestellador.Controls.Add(Me.Label19)
        Me.gboxDestellador.Controls.Add(Me.Label20)
        Me.gboxDestellador.Controls.Add(Me.Label21)
        Me.gboxDestellador.Controls.Add(Me.lblInfoVersionTablaRitmos)
        Me.gboxDestellador.Controls.Add(Me.lblInfoSincronizacion)
        Me.gboxDestellador.Controls.Add(Me.Label5)
        Me.gboxDestellador.Controls.Add(Me.lblInfoVersion)
        Me.gboxDestellador.Controls.Add(Me.picInfoRadio)
        Me.gboxDestellador.Controls.Add(Me.picInfoIridium)
        Me.gboxDestellador.Controls.Add(Me.picInfoGSM)
        Me.gboxDestellador.Controls.Add(Me.picInfoAis)
        Me.gboxDestellador.Controls.Add(Me.lblInfoNsDestellador)
        Me.gboxDestellador.Controls.Add(Me.lblInfoVersionHardware)
        Me.gboxDestellador.Controls.Add(Me.lblInfoVersionFirmware)
        Me.gboxDestellador.Controls.Add(Me.txtInfoRitmo)
        Me.gboxDestellador.Controls.Add(Me.Label18)
        Me.gboxDestellador.Controls.Add(Me.picInfoColor)
        Me.gboxDestellador.Controls.Add(Me.btnTestOn)
        Me.gboxDestellador.Controls.Add(Me.txtInfoNsBaliza)
        Me.gboxDestellador.Controls.Add(Me.txtInfoBateriaAh)
        Me.gboxDestellador.Controls.Add(Me.Label17)
        Me.gboxDestellador.Controls.Add(Me.txtInfoPartNumber)
        Me.gboxDestellador.Controls.Add(Me.Label10)
        Me.gboxDestellador.Controls.Add(Me.txtInfoDivergencia)
        Me.gboxDestellador.Controls.Add(Me.Label16)
        Me.gboxDestellador.Controls.Add(Me.Label15)
        Me.gboxDestellador.Controls.Add(Me.txtInfoAlcanceMN)
        Me.gboxDestellador.Controls.Add(Me.Label14)
        Me.gboxDestellador.Controls.Add(Me.Label13)
        Me.gboxDestellador.Controls.Add(Me.txtInfoVbat)
        Me.gboxDestellador.Controls.Add(Me.Label12)
        Me.gboxDestellador.Controls.Add(Me.txtInfoNombre)
        Me.gboxDestellador.Controls.Add(Me.Label1)
        Me.gboxDestellador.Controls.Add(Me.txtInfoRefModSolar)
        Me.gboxDestellador.Controls.Add(Me.txtInfoAlcanceCd)
        Me.gboxDestellador.Controls.Add(Me.txtInfoColor)
        Me.gboxDestellador.Controls.Add(Me.Label7)
        Me.gboxDestellador.Controls.Add(Me.Label3)
        Me.gboxDestellador.Controls.Add(Me.Label2)
        Me.gboxDestellador.Controls.Add(Me.picImagenBaliza)
        Me.gboxDestellador.CornerRadius = 15
        Me.gboxDestellador.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxDestellador.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDestellador.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxDestellador.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDestellador.Location = New System.Drawing.Point(7, 20)
        Me.gboxDestellador.MinimumSize = New System.Drawing.Size(881, 408)
        Me.gboxDestellador.Name = "gboxDestellador"
        Me.gboxDestellador.Size = New System.Drawing.Size(881, 508)
        Me.gboxDestellador.TabIndex = 54
        Me.gboxDestellador.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDestellador.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxDestellador.ThemeStyle.BorderThickness = 3
        Me.gboxDestellador.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'txtInformacionAlarmas
        '
        Me.txtInformacionAlarmas.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInformacionAlarmas.BackColor = System.Drawing.Color.White
        Me.txtInformacionAlarmas.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInformacionAlarmas.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInformacionAlarmas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInformacionAlarmas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInformacionAlarmas.CanApplyTheme = False
        Me.txtInformacionAlarmas.CanOverrideStyle = True
        Me.txtInformacionAlarmas.CornerRadius = 3
        Me.txtInformacionAlarmas.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInformacionAlarmas.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInformacionAlarmas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInformacionAlarmas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInformacionAlarmas.Location = New System.Drawing.Point(402, 253)
        Me.txtInformacionAlarmas.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInformacionAlarmas.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInformacionAlarmas.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInformacionAlarmas.Multiline = True
        Me.txtInformacionAlarmas.Name = "txtInformacionAlarmas"
        Me.txtInformacionAlarmas.ReadOnly = True
        Me.txtInformacionAlarmas.Size = New System.Drawing.Size(201, 86)
        Me.txtInformacionAlarmas.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInformacionAlarmas.TabIndex = 285
        Me.txtInformacionAlarmas.TabStop = False
        Me.txtInformacionAlarmas.ThemeName = "Metro"
        Me.txtInformacionAlarmas.ThemesEnabled = False
        Me.txtInformacionAlarmas.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInformacionAlarmas.ThemeStyle.CornerRadius = 3
        Me.txtInformacionAlarmas.UseBorderColorOnFocus = True
        '
        'txtInfoTipoMF05
        '
        Me.txtInfoTipoMF05.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoTipoMF05.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoTipoMF05.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoTipoMF05.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoTipoMF05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoTipoMF05.CanApplyTheme = False
        Me.txtInfoTipoMF05.CanOverrideStyle = True
        Me.txtInfoTipoMF05.CornerRadius = 3
        Me.txtInfoTipoMF05.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoTipoMF05.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoTipoMF05.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoTipoMF05.Location = New System.Drawing.Point(161, 349)
        Me.txtInfoTipoMF05.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoTipoMF05.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoTipoMF05.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoTipoMF05.Name = "txtInfoTipoMF05"
        Me.txtInfoTipoMF05.ReadOnly = True
        Me.txtInfoTipoMF05.Size = New System.Drawing.Size(144, 22)
        Me.txtInfoTipoMF05.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoTipoMF05.TabIndex = 275
        Me.txtInfoTipoMF05.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoTipoMF05.ThemeName = "Metro"
        Me.txtInfoTipoMF05.ThemesEnabled = False
        Me.txtInfoTipoMF05.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoTipoMF05.ThemeStyle.CornerRadius = 3
        Me.txtInfoTipoMF05.UseBorderColorOnFocus = True
        Me.txtInfoTipoMF05.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(36, 353)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 15)
        Me.Label4.TabIndex = 274
        Me.Label4.Text = "MF05"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'picInfoIrda
        '
        Me.picInfoIrda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoIrda.Location = New System.Drawing.Point(788, 66)
        Me.picInfoIrda.Name = "picInfoIrda"
        Me.picInfoIrda.Size = New System.Drawing.Size(46, 64)
        Me.picInfoIrda.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoIrda.TabIndex = 211
        Me.picInfoIrda.TabStop = False
        '
        'picInfoConsola
        '
        Me.picInfoConsola.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoConsola.Location = New System.Drawing.Point(626, 66)
        Me.picInfoConsola.Name = "picInfoConsola"
        Me.picInfoConsola.Size = New System.Drawing.Size(46, 64)
        Me.picInfoConsola.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoConsola.TabIndex = 207
        Me.picInfoConsola.TabStop = False
        '
        'picInfoBluetooth
        '
        Me.picInfoBluetooth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoBluetooth.Location = New System.Drawing.Point(734, 66)
        Me.picInfoBluetooth.Name = "picInfoBluetooth"
        Me.picInfoBluetooth.Size = New System.Drawing.Size(46, 64)
        Me.picInfoBluetooth.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoBluetooth.TabIndex = 202
        Me.picInfoBluetooth.TabStop = False
        '
        'picInfoGps
        '
        Me.picInfoGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoGps.BackColor = System.Drawing.Color.White
        Me.picInfoGps.Location = New System.Drawing.Point(680, 66)
        Me.picInfoGps.Name = "picInfoGps"
        Me.picInfoGps.Size = New System.Drawing.Size(46, 64)
        Me.picInfoGps.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoGps.TabIndex = 201
        Me.picInfoGps.TabStop = False
        '
        'lblInfoVersionHwLeds
        '
        Me.lblInfoVersionHwLeds.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoVersionHwLeds.AutoSize = True
        Me.lblInfoVersionHwLeds.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersionHwLeds.Location = New System.Drawing.Point(313, 469)
        Me.lblInfoVersionHwLeds.Name = "lblInfoVersionHwLeds"
        Me.lblInfoVersionHwLeds.Size = New System.Drawing.Size(10, 14)
        Me.lblInfoVersionHwLeds.TabIndex = 273
        Me.lblInfoVersionHwLeds.Text = "-"
        Me.lblInfoVersionHwLeds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font("Roboto", 6.75!)
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(279, 224)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 15)
        Me.Label31.TabIndex = 249
        Me.Label31.Text = "bat"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(293, 223)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(10, 14)
        Me.Label32.TabIndex = 251
        Me.Label32.Text = ":"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.White
        Me.Label33.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(268, 223)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 14)
        Me.Label33.TabIndex = 250
        Me.Label33.Text = "V"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInfoModeloInd
        '
        Me.lblInfoModeloInd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfoModeloInd.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoModeloInd.Location = New System.Drawing.Point(840, 408)
        Me.lblInfoModeloInd.Name = "lblInfoModeloInd"
        Me.lblInfoModeloInd.Size = New System.Drawing.Size(22, 19)
        Me.lblInfoModeloInd.TabIndex = 248
        Me.lblInfoModeloInd.Text = "-"
        Me.lblInfoModeloInd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInfoModeloInd.Visible = False
        '
        'lblInfoModelo
        '
        Me.lblInfoModelo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfoModelo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoModelo.Location = New System.Drawing.Point(611, 370)
        Me.lblInfoModelo.Name = "lblInfoModelo"
        Me.lblInfoModelo.Size = New System.Drawing.Size(231, 22)
        Me.lblInfoModelo.TabIndex = 247
        Me.lblInfoModelo.Text = "Modelo baliza"
        Me.lblInfoModelo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDebug
        '
        Me.lblDebug.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebug.Location = New System.Drawing.Point(24, 26)
        Me.lblDebug.Name = "lblDebug"
        Me.lblDebug.Size = New System.Drawing.Size(47, 22)
        Me.lblDebug.TabIndex = 232
        Me.lblDebug.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDebug.Visible = False
        '
        'picGuia
        '
        Me.picGuia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picGuia.Location = New System.Drawing.Point(840, 60)
        Me.picGuia.Name = "picGuia"
        Me.picGuia.Size = New System.Drawing.Size(16, 64)
        Me.picGuia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picGuia.TabIndex = 231
        Me.picGuia.TabStop = False
        Me.picGuia.Visible = False
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(220, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 22)
        Me.Label22.TabIndex = 230
        Me.Label22.Text = "SI"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label22.Visible = False
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(498, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(169, 15)
        Me.Label23.TabIndex = 229
        Me.Label23.Text = "Test final superado"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(446, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 22)
        Me.Label9.TabIndex = 228
        Me.Label9.Text = "SI"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Visible = False
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(677, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 22)
        Me.Label19.TabIndex = 227
        Me.Label19.Text = "SI"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label19.Visible = False
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(267, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(169, 15)
        Me.Label20.TabIndex = 226
        Me.Label20.Text = "Test Tellelio superado"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Visible = False
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(41, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(169, 15)
        Me.Label21.TabIndex = 225
        Me.Label21.Text = "Test TelsaRex superado"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Visible = False
        '
        'lblInfoVersionTablaRitmos
        '
        Me.lblInfoVersionTablaRitmos.AutoSize = True
        Me.lblInfoVersionTablaRitmos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersionTablaRitmos.Location = New System.Drawing.Point(350, 161)
        Me.lblInfoVersionTablaRitmos.Name = "lblInfoVersionTablaRitmos"
        Me.lblInfoVersionTablaRitmos.Size = New System.Drawing.Size(47, 14)
        Me.lblInfoVersionTablaRitmos.TabIndex = 224
        Me.lblInfoVersionTablaRitmos.Text = "Ver. tbl."
        Me.lblInfoVersionTablaRitmos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoVersionTablaRitmos.Visible = False
        '
        'lblInfoSincronizacion
        '
        Me.lblInfoSincronizacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfoSincronizacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoSincronizacion.Location = New System.Drawing.Point(551, 157)
        Me.lblInfoSincronizacion.Name = "lblInfoSincronizacion"
        Me.lblInfoSincronizacion.Size = New System.Drawing.Size(84, 22)
        Me.lblInfoSincronizacion.TabIndex = 222
        Me.lblInfoSincronizacion.Text = "-"
        Me.lblInfoSincronizacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(441, 157)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 22)
        Me.Label5.TabIndex = 221
        Me.Label5.Text = "Sincronización"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfoVersion
        '
        Me.lblInfoVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoVersion.AutoSize = True
        Me.lblInfoVersion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersion.Location = New System.Drawing.Point(51, 469)
        Me.lblInfoVersion.Name = "lblInfoVersion"
        Me.lblInfoVersion.Size = New System.Drawing.Size(125, 14)
        Me.lblInfoVersion.TabIndex = 210
        Me.lblInfoVersion.Text = "V. fw:  -  V.hw: -    s/n: -"
        Me.lblInfoVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picInfoRadio
        '
        Me.picInfoRadio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoRadio.Location = New System.Drawing.Point(788, 60)
        Me.picInfoRadio.Name = "picInfoRadio"
        Me.picInfoRadio.Size = New System.Drawing.Size(46, 64)
        Me.picInfoRadio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoRadio.TabIndex = 206
        Me.picInfoRadio.TabStop = False
        Me.picInfoRadio.Visible = False
        '
        'picInfoIridium
        '
        Me.picInfoIridium.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoIridium.Location = New System.Drawing.Point(734, 60)
        Me.picInfoIridium.Name = "picInfoIridium"
        Me.picInfoIridium.Size = New System.Drawing.Size(46, 64)
        Me.picInfoIridium.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoIridium.TabIndex = 205
        Me.picInfoIridium.TabStop = False
        Me.picInfoIridium.Visible = False
        '
        'picInfoGSM
        '
        Me.picInfoGSM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoGSM.Location = New System.Drawing.Point(680, 60)
        Me.picInfoGSM.Name = "picInfoGSM"
        Me.picInfoGSM.Size = New System.Drawing.Size(46, 64)
        Me.picInfoGSM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoGSM.TabIndex = 204
        Me.picInfoGSM.TabStop = False
        Me.picInfoGSM.Visible = False
        '
        'picInfoAis
        '
        Me.picInfoAis.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picInfoAis.Location = New System.Drawing.Point(626, 60)
        Me.picInfoAis.Name = "picInfoAis"
        Me.picInfoAis.Size = New System.Drawing.Size(46, 64)
        Me.picInfoAis.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picInfoAis.TabIndex = 203
        Me.picInfoAis.TabStop = False
        Me.picInfoAis.Visible = False
        '
        'lblInfoNsDestellador
        '
        Me.lblInfoNsDestellador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoNsDestellador.AutoSize = True
        Me.lblInfoNsDestellador.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoNsDestellador.Location = New System.Drawing.Point(258, 469)
        Me.lblInfoNsDestellador.Name = "lblInfoNsDestellador"
        Me.lblInfoNsDestellador.Size = New System.Drawing.Size(32, 14)
        Me.lblInfoNsDestellador.TabIndex = 200
        Me.lblInfoNsDestellador.Text = "- 0/0"
        Me.lblInfoNsDestellador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInfoVersionHardware
        '
        Me.lblInfoVersionHardware.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoVersionHardware.AutoSize = True
        Me.lblInfoVersionHardware.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersionHardware.Location = New System.Drawing.Point(239, 469)
        Me.lblInfoVersionHardware.Name = "lblInfoVersionHardware"
        Me.lblInfoVersionHardware.Size = New System.Drawing.Size(10, 14)
        Me.lblInfoVersionHardware.TabIndex = 199
        Me.lblInfoVersionHardware.Text = "-"
        Me.lblInfoVersionHardware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInfoVersionFirmware
        '
        Me.lblInfoVersionFirmware.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoVersionFirmware.AutoSize = True
        Me.lblInfoVersionFirmware.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoVersionFirmware.Location = New System.Drawing.Point(220, 469)
        Me.lblInfoVersionFirmware.Name = "lblInfoVersionFirmware"
        Me.lblInfoVersionFirmware.Size = New System.Drawing.Size(10, 14)
        Me.lblInfoVersionFirmware.TabIndex = 198
        Me.lblInfoVersionFirmware.Text = "-"
        Me.lblInfoVersionFirmware.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInfoRitmo
        '
        Me.txtInfoRitmo.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoRitmo.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoRitmo.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoRitmo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoRitmo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoRitmo.CanApplyTheme = False
        Me.txtInfoRitmo.CanOverrideStyle = True
        Me.txtInfoRitmo.CornerRadius = 3
        Me.txtInfoRitmo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoRitmo.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoRitmo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoRitmo.Location = New System.Drawing.Point(161, 156)
        Me.txtInfoRitmo.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoRitmo.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoRitmo.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoRitmo.Name = "txtInfoRitmo"
        Me.txtInfoRitmo.ReadOnly = True
        Me.txtInfoRitmo.Size = New System.Drawing.Size(181, 22)
        Me.txtInfoRitmo.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoRitmo.TabIndex = 197
        Me.txtInfoRitmo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoRitmo.ThemeName = "Metro"
        Me.txtInfoRitmo.ThemesEnabled = False
        Me.txtInfoRitmo.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoRitmo.ThemeStyle.CornerRadius = 3
        Me.txtInfoRitmo.UseBorderColorOnFocus = True
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(36, 160)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 15)
        Me.Label18.TabIndex = 196
        Me.Label18.Text = "Ritmo"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picInfoColor
        '
        Me.picInfoColor.Location = New System.Drawing.Point(352, 83)
        Me.picInfoColor.Name = "picInfoColor"
        Me.picInfoColor.Size = New System.Drawing.Size(40, 40)
        Me.picInfoColor.TabIndex = 195
        Me.picInfoColor.TabStop = False
        '
        'btnTestOn
        '
        Me.btnTestOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTestOn.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTestOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestOn.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestOn.ForeColor = System.Drawing.Color.White
        Me.btnTestOn.Location = New System.Drawing.Point(692, 443)
        Me.btnTestOn.Name = "btnTestOn"
        Me.btnTestOn.Size = New System.Drawing.Size(153, 38)
        Me.btnTestOn.TabIndex = 121
        Me.btnTestOn.Text = "GENERAR PDF"
        Me.btnTestOn.UseVisualStyleBackColor = False
        Me.btnTestOn.Visible = False
        '
        'txtInfoNsBaliza
        '
        Me.txtInfoNsBaliza.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoNsBaliza.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoNsBaliza.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoNsBaliza.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoNsBaliza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoNsBaliza.CanApplyTheme = False
        Me.txtInfoNsBaliza.CanOverrideStyle = True
        Me.txtInfoNsBaliza.CornerRadius = 3
        Me.txtInfoNsBaliza.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoNsBaliza.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoNsBaliza.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoNsBaliza.Location = New System.Drawing.Point(161, 285)
        Me.txtInfoNsBaliza.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoNsBaliza.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoNsBaliza.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoNsBaliza.Name = "txtInfoNsBaliza"
        Me.txtInfoNsBaliza.ReadOnly = True
        Me.txtInfoNsBaliza.Size = New System.Drawing.Size(144, 22)
        Me.txtInfoNsBaliza.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoNsBaliza.TabIndex = 117
        Me.txtInfoNsBaliza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoNsBaliza.ThemeName = "Metro"
        Me.txtInfoNsBaliza.ThemesEnabled = False
        Me.txtInfoNsBaliza.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoNsBaliza.ThemeStyle.CornerRadius = 3
        Me.txtInfoNsBaliza.UseBorderColorOnFocus = True
        '
        'txtInfoBateriaAh
        '
        Me.txtInfoBateriaAh.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoBateriaAh.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoBateriaAh.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoBateriaAh.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoBateriaAh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoBateriaAh.CanApplyTheme = False
        Me.txtInfoBateriaAh.CanOverrideStyle = True
        Me.txtInfoBateriaAh.CornerRadius = 3
        Me.txtInfoBateriaAh.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoBateriaAh.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoBateriaAh.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoBateriaAh.Location = New System.Drawing.Point(161, 220)
        Me.txtInfoBateriaAh.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoBateriaAh.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoBateriaAh.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoBateriaAh.Name = "txtInfoBateriaAh"
        Me.txtInfoBateriaAh.ReadOnly = True
        Me.txtInfoBateriaAh.Size = New System.Drawing.Size(77, 22)
        Me.txtInfoBateriaAh.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoBateriaAh.TabIndex = 116
        Me.txtInfoBateriaAh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoBateriaAh.ThemeName = "Metro"
        Me.txtInfoBateriaAh.ThemesEnabled = False
        Me.txtInfoBateriaAh.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoBateriaAh.ThemeStyle.CornerRadius = 3
        Me.txtInfoBateriaAh.UseBorderColorOnFocus = True
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(36, 224)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 15)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "Batería"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfoPartNumber
        '
        Me.txtInfoPartNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoPartNumber.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoPartNumber.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoPartNumber.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoPartNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoPartNumber.CanApplyTheme = False
        Me.txtInfoPartNumber.CanOverrideStyle = True
        Me.txtInfoPartNumber.CornerRadius = 3
        Me.txtInfoPartNumber.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoPartNumber.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoPartNumber.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoPartNumber.Location = New System.Drawing.Point(161, 317)
        Me.txtInfoPartNumber.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoPartNumber.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoPartNumber.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoPartNumber.Name = "txtInfoPartNumber"
        Me.txtInfoPartNumber.ReadOnly = True
        Me.txtInfoPartNumber.Size = New System.Drawing.Size(231, 22)
        Me.txtInfoPartNumber.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoPartNumber.TabIndex = 114
        Me.txtInfoPartNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoPartNumber.ThemeName = "Metro"
        Me.txtInfoPartNumber.ThemesEnabled = False
        Me.txtInfoPartNumber.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoPartNumber.ThemeStyle.CornerRadius = 3
        Me.txtInfoPartNumber.UseBorderColorOnFocus = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(36, 321)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 15)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "Part number"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfoDivergencia
        '
        Me.txtInfoDivergencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoDivergencia.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoDivergencia.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoDivergencia.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoDivergencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoDivergencia.CanApplyTheme = False
        Me.txtInfoDivergencia.CanOverrideStyle = True
        Me.txtInfoDivergencia.CornerRadius = 3
        Me.txtInfoDivergencia.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoDivergencia.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoDivergencia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoDivergencia.Location = New System.Drawing.Point(161, 188)
        Me.txtInfoDivergencia.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoDivergencia.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoDivergencia.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoDivergencia.Name = "txtInfoDivergencia"
        Me.txtInfoDivergencia.ReadOnly = True
        Me.txtInfoDivergencia.Size = New System.Drawing.Size(181, 22)
        Me.txtInfoDivergencia.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoDivergencia.TabIndex = 112
        Me.txtInfoDivergencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoDivergencia.ThemeName = "Metro"
        Me.txtInfoDivergencia.ThemesEnabled = False
        Me.txtInfoDivergencia.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoDivergencia.ThemeStyle.CornerRadius = 3
        Me.txtInfoDivergencia.UseBorderColorOnFocus = True
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(36, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 15)
        Me.Label16.TabIndex = 111
        Me.Label16.Text = "Divergencia"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(245, 129)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 14)
        Me.Label15.TabIndex = 110
        Me.Label15.Text = "/"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfoAlcanceMN
        '
        Me.txtInfoAlcanceMN.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoAlcanceMN.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoAlcanceMN.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoAlcanceMN.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoAlcanceMN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoAlcanceMN.CanApplyTheme = False
        Me.txtInfoAlcanceMN.CanOverrideStyle = True
        Me.txtInfoAlcanceMN.CornerRadius = 3
        Me.txtInfoAlcanceMN.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoAlcanceMN.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoAlcanceMN.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoAlcanceMN.Location = New System.Drawing.Point(161, 124)
        Me.txtInfoAlcanceMN.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoAlcanceMN.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoAlcanceMN.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoAlcanceMN.Name = "txtInfoAlcanceMN"
        Me.txtInfoAlcanceMN.ReadOnly = True
        Me.txtInfoAlcanceMN.Size = New System.Drawing.Size(77, 22)
        Me.txtInfoAlcanceMN.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoAlcanceMN.TabIndex = 109
        Me.txtInfoAlcanceMN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoAlcanceMN.ThemeName = "Metro"
        Me.txtInfoAlcanceMN.ThemesEnabled = False
        Me.txtInfoAlcanceMN.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoAlcanceMN.ThemeStyle.CornerRadius = 3
        Me.txtInfoAlcanceMN.UseBorderColorOnFocus = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(36, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 15)
        Me.Label14.TabIndex = 108
        Me.Label14.Text = "Alcance / Candelas"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(652, 457)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 19)
        Me.Label13.TabIndex = 107
        Me.Label13.Text = "Alarmas y log"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label13.Visible = False
        '
        'txtInfoVbat
        '
        Me.txtInfoVbat.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoVbat.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoVbat.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoVbat.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoVbat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoVbat.CanApplyTheme = False
        Me.txtInfoVbat.CanOverrideStyle = True
        Me.txtInfoVbat.CornerRadius = 3
        Me.txtInfoVbat.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoVbat.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoVbat.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoVbat.Location = New System.Drawing.Point(305, 220)
        Me.txtInfoVbat.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoVbat.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoVbat.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoVbat.Name = "txtInfoVbat"
        Me.txtInfoVbat.ReadOnly = True
        Me.txtInfoVbat.Size = New System.Drawing.Size(87, 22)
        Me.txtInfoVbat.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoVbat.TabIndex = 106
        Me.txtInfoVbat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoVbat.ThemeName = "Metro"
        Me.txtInfoVbat.ThemesEnabled = False
        Me.txtInfoVbat.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoVbat.ThemeStyle.CornerRadius = 3
        Me.txtInfoVbat.UseBorderColorOnFocus = True
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(358, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 17)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "Vbat"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Visible = False
        '
        'txtInfoNombre
        '
        Me.txtInfoNombre.BackColor = System.Drawing.Color.White
        Me.txtInfoNombre.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoNombre.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoNombre.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoNombre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoNombre.CanApplyTheme = False
        Me.txtInfoNombre.CanOverrideStyle = True
        Me.txtInfoNombre.CornerRadius = 3
        Me.txtInfoNombre.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoNombre.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoNombre.Location = New System.Drawing.Point(161, 60)
        Me.txtInfoNombre.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoNombre.MaxLength = 15
        Me.txtInfoNombre.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoNombre.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoNombre.Name = "txtInfoNombre"
        Me.txtInfoNombre.Size = New System.Drawing.Size(181, 22)
        Me.txtInfoNombre.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoNombre.TabIndex = 102
        Me.txtInfoNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoNombre.ThemeName = "Metro"
        Me.txtInfoNombre.ThemesEnabled = False
        Me.txtInfoNombre.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoNombre.ThemeStyle.CornerRadius = 3
        Me.txtInfoNombre.UseBorderColorOnFocus = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 15)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Nombre"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInfoRefModSolar
        '
        Me.txtInfoRefModSolar.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoRefModSolar.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoRefModSolar.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoRefModSolar.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoRefModSolar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoRefModSolar.CanApplyTheme = False
        Me.txtInfoRefModSolar.CanOverrideStyle = True
        Me.txtInfoRefModSolar.CornerRadius = 3
        Me.txtInfoRefModSolar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoRefModSolar.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoRefModSolar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoRefModSolar.Location = New System.Drawing.Point(161, 253)
        Me.txtInfoRefModSolar.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoRefModSolar.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoRefModSolar.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoRefModSolar.Name = "txtInfoRefModSolar"
        Me.txtInfoRefModSolar.ReadOnly = True
        Me.txtInfoRefModSolar.Size = New System.Drawing.Size(144, 22)
        Me.txtInfoRefModSolar.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoRefModSolar.TabIndex = 78
        Me.txtInfoRefModSolar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoRefModSolar.ThemeName = "Metro"
        Me.txtInfoRefModSolar.ThemesEnabled = False
        Me.txtInfoRefModSolar.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoRefModSolar.ThemeStyle.CornerRadius = 3
        Me.txtInfoRefModSolar.UseBorderColorOnFocus = True
        '
        'txtInfoAlcanceCd
        '
        Me.txtInfoAlcanceCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoAlcanceCd.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoAlcanceCd.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoAlcanceCd.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoAlcanceCd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoAlcanceCd.CanApplyTheme = False
        Me.txtInfoAlcanceCd.CanOverrideStyle = True
        Me.txtInfoAlcanceCd.CornerRadius = 3
        Me.txtInfoAlcanceCd.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoAlcanceCd.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoAlcanceCd.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoAlcanceCd.Location = New System.Drawing.Point(263, 124)
        Me.txtInfoAlcanceCd.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoAlcanceCd.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoAlcanceCd.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoAlcanceCd.Name = "txtInfoAlcanceCd"
        Me.txtInfoAlcanceCd.ReadOnly = True
        Me.txtInfoAlcanceCd.Size = New System.Drawing.Size(79, 22)
        Me.txtInfoAlcanceCd.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoAlcanceCd.TabIndex = 74
        Me.txtInfoAlcanceCd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoAlcanceCd.ThemeName = "Metro"
        Me.txtInfoAlcanceCd.ThemesEnabled = False
        Me.txtInfoAlcanceCd.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoAlcanceCd.ThemeStyle.CornerRadius = 3
        Me.txtInfoAlcanceCd.UseBorderColorOnFocus = True
        '
        'txtInfoColor
        '
        Me.txtInfoColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtInfoColor.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtInfoColor.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtInfoColor.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInfoColor.CanApplyTheme = False
        Me.txtInfoColor.CanOverrideStyle = True
        Me.txtInfoColor.CornerRadius = 3
        Me.txtInfoColor.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtInfoColor.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoColor.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoColor.Location = New System.Drawing.Point(161, 92)
        Me.txtInfoColor.Margin = New System.Windows.Forms.Padding(5)
        Me.txtInfoColor.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtInfoColor.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtInfoColor.Name = "txtInfoColor"
        Me.txtInfoColor.ReadOnly = True
        Me.txtInfoColor.Size = New System.Drawing.Size(181, 22)
        Me.txtInfoColor.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtInfoColor.TabIndex = 73
        Me.txtInfoColor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInfoColor.ThemeName = "Metro"
        Me.txtInfoColor.ThemesEnabled = False
        Me.txtInfoColor.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtInfoColor.ThemeStyle.CornerRadius = 3
        Me.txtInfoColor.UseBorderColorOnFocus = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(36, 257)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 15)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Ref módulos solar"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(36, 289)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 15)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Ns Baliza "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 15)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Color"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picImagenBaliza
        '
        Me.picImagenBaliza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picImagenBaliza.Location = New System.Drawing.Point(611, 199)
        Me.picImagenBaliza.Name = "picImagenBaliza"
        Me.picImagenBaliza.Size = New System.Drawing.Size(231, 154)
        Me.picImagenBaliza.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImagenBaliza.TabIndex = 0
        Me.picImagenBaliza.TabStop = False
        '
        'icoEditedForm
        '
        Me.icoEditedForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icoEditedForm.AutoEllipsis = True
        Me.icoEditedForm.BackColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatAppearance.BorderSize = 0
        Me.icoEditedForm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.icoEditedForm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icoEditedForm.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.icoEditedForm.ForeColor = System.Drawing.Color.White
        Me.icoEditedForm.IconChar = FontAwesome.Sharp.IconChar.Edit
        Me.icoEditedForm.IconColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.icoEditedForm.IconSize = 35
        Me.icoEditedForm.Location = New System.Drawing.Point(868, 0)
        Me.icoEditedForm.Name = "icoEditedForm"
        Me.icoEditedForm.Rotation = 0R
        Me.icoEditedForm.Size = New System.Drawing.Size(31, 34)
        Me.icoEditedForm.TabIndex = 116
        Me.icoEditedForm.UseVisualStyleBackColor = False
        Me.icoEditedForm.Visible = False
        '
        'frm05Informacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 540)
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.gboxDestellador)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm05Informacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxDestellador, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxDestellador.ResumeLayout(False)
        Me.gboxDestellador.PerformLayout()
        CType(Me.txtInformacionAlarmas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoTipoMF05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoIrda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoConsola, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGuia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoRadio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoIridium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoGSM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoAis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoRitmo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picInfoColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoNsBaliza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoBateriaAh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDivergencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoAlcanceMN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoVbat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoRefModSolar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoAlcanceCd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImagenBaliza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitulo As Label
    Friend WithEvents gboxDestellador As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label7 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtInfoRefModSolar As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtInfoAlcanceCd As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtInfoColor As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents picImagenBaliza As PictureBox
    Friend WithEvents txtInfoNombre As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label1 As Label
    Friend WithEvents txtInfoDivergencia As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtInfoAlcanceMN As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txtInfoVbat As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label12 As Label
    Friend WithEvents txtInfoNsBaliza As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtInfoBateriaAh As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label17 As Label
    Friend WithEvents txtInfoPartNumber As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label10 As Label
    Friend WithEvents btnTestOn As Button
    Friend WithEvents icoEditedForm As FontAwesome.Sharp.IconButton
    Friend WithEvents picInfoColor As PictureBox
    Friend WithEvents txtInfoRitmo As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label18 As Label
    Friend WithEvents lblInfoNsDestellador As Label
    Friend WithEvents lblInfoVersionHardware As Label
    Friend WithEvents lblInfoVersionFirmware As Label
    Friend WithEvents picInfoConsola As PictureBox
    Friend WithEvents picInfoRadio As PictureBox
    Friend WithEvents picInfoIridium As PictureBox
    Friend WithEvents picInfoGSM As PictureBox
    Friend WithEvents picInfoAis As PictureBox
    Friend WithEvents picInfoBluetooth As PictureBox
    Friend WithEvents picInfoGps As PictureBox
    Friend WithEvents lblInfoVersion As Label
    Friend WithEvents picInfoIrda As PictureBox
    Friend WithEvents lblInfoSincronizacion As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblInfoVersionTablaRitmos As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents picGuia As PictureBox
    Friend WithEvents lblDebug As Label
    Friend WithEvents lblInfoModelo As Label
    Friend WithEvents lblInfoModeloInd As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents lblInfoVersionHwLeds As Label
    Friend WithEvents txtInfoTipoMF05 As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label4 As Label
    Friend WithEvents txtInformacionAlarmas As Syncfusion.Windows.Forms.Tools.TextBoxExt
End Class
