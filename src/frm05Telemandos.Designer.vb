<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm05Telemandos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxTelemandos = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxParametros = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.lblTemperatura = New System.Windows.Forms.Label()
        Me.txtTestTemperatura = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.picTeleInfo = New System.Windows.Forms.PictureBox()
        Me.lblTipoLuxes = New System.Windows.Forms.Label()
        Me.lblTelemandoActualizando = New System.Windows.Forms.Label()
        Me.txtTelemandosAlarmas = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.btnTestLecturaParametros = New Syncfusion.WinForms.Controls.SfButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtTestEstadoCarga = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtTestFotocelulaLux = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtTestPwmEstadoBateria = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtPWMAplicadoLeds = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtTestTensionBateria = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.pnlTelemandosBotones = New System.Windows.Forms.Panel()
        Me.btnTelemandoForzarApagado = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnPruebaRitmos = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoForzarEncendido = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoFotocelula = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoTempoVerboso = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTeleTestOpticoConfig = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoRecuperarRespaldo = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoReset = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoCrearRespaldo = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTeleTestOpticoPorcentaje = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandoBorrarMemoriaDispositivo = New Syncfusion.WinForms.Controls.SfButton()
        Me.nudTelePWMtest = New System.Windows.Forms.NumericUpDown()
        Me.lblTelePWMtest = New System.Windows.Forms.Label()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.lblFechaUltimaConfig = New System.Windows.Forms.Label()
        CType(Me.gboxTelemandos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxTelemandos.SuspendLayout()
        CType(Me.gboxParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxParametros.SuspendLayout()
        CType(Me.txtTestTemperatura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeleInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelemandosAlarmas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestEstadoCarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestFotocelulaLux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestPwmEstadoBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPWMAplicadoLeds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTestTensionBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTelemandosBotones.SuspendLayout()
        CType(Me.nudTelePWMtest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitulo
        '
        Me.lblTitulo.BackColor = System.Drawing.Color.White
        Me.lblTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(884, 35)
        Me.lblTitulo.TabIndex = 52
        Me.lblTitulo.Text = "TELEMANDOS"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxTelemandos
        '
        Me.gboxTelemandos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxTelemandos.BackColor = System.Drawing.Color.Transparent
        Me.gboxTelemandos.Border = New System.Windows.Forms.Padding(12)
        Me.gboxTelemandos.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTelemandos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxTelemandos.Controls.Add(Me.gboxParametros)
        Me.gboxTelemandos.Controls.Add(Me.pnlTelemandosBotones)
        Me.gboxTelemandos.CornerRadius = 15
        Me.gboxTelemandos.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTelemandos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTelemandos.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxTelemandos.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTelemandos.Location = New System.Drawing.Point(6, 20)
        Me.gboxTelemandos.Name = "gboxTelemandos"
        Me.gboxTelemandos.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.gboxTelemandos.Size = New System.Drawing.Size(865, 548)
        Me.gboxTelemandos.TabIndex = 87
        Me.gboxTelemandos.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTelemandos.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxTelemandos.ThemeStyle.BorderThickness = 3
        Me.gboxTelemandos.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'gboxParametros
        '
        Me.gboxParametros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxParametros.BackColor = System.Drawing.Color.Transparent
        Me.gboxParametros.Border = New System.Windows.Forms.Padding(12)
        Me.gboxParametros.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxParametros.Controls.Add(Me.lblFechaUltimaConfig)
        Me.gboxParametros.Controls.Add(Me.lblTemperatura)
        Me.gboxParametros.Controls.Add(Me.txtTestTemperatura)
        Me.gboxParametros.Controls.Add(Me.picTeleInfo)
        Me.gboxParametros.Controls.Add(Me.lblTipoLuxes)
        Me.gboxParametros.Controls.Add(Me.lblTelemandoActualizando)
        Me.gboxParametros.Controls.Add(Me.txtTelemandosAlarmas)
        Me.gboxParametros.Controls.Add(Me.btnTestLecturaParametros)
        Me.gboxParametros.Controls.Add(Me.Label2)
        Me.gboxParametros.Controls.Add(Me.Label20)
        Me.gboxParametros.Controls.Add(Me.Label1)
        Me.gboxParametros.Controls.Add(Me.Label21)
        Me.gboxParametros.Controls.Add(Me.Label26)
        Me.gboxParametros.Controls.Add(Me.txtTestEstadoCarga)
        Me.gboxParametros.Controls.Add(Me.txtTestFotocelulaLux)
        Me.gboxParametros.Controls.Add(Me.txtTestPwmEstadoBateria)
        Me.gboxParametros.Controls.Add(Me.txtPWMAplicadoLeds)
        Me.gboxParametros.Controls.Add(Me.txtTestTensionBateria)
        Me.gboxParametros.CornerRadius = 15
        Me.gboxParametros.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxParametros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxParametros.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.Location = New System.Drawing.Point(33, 275)
        Me.gboxParametros.Name = "gboxParametros"
        Me.gboxParametros.Size = New System.Drawing.Size(799, 241)
        Me.gboxParametros.TabIndex = 234
        Me.gboxParametros.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxParametros.ThemeStyle.BorderThickness = 3
        Me.gboxParametros.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'lblTemperatura
        '
        Me.lblTemperatura.AutoSize = True
        Me.lblTemperatura.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperatura.Location = New System.Drawing.Point(39, 136)
        Me.lblTemperatura.Name = "lblTemperatura"
        Me.lblTemperatura.Size = New System.Drawing.Size(76, 14)
        Me.lblTemperatura.TabIndex = 289
        Me.lblTemperatura.Text = "Temperatura"
        '
        'txtTestTemperatura
        '
        Me.txtTestTemperatura.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestTemperatura.BeforeTouchSize = New System.Drawing.Size(96, 22)
        Me.txtTestTemperatura.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestTemperatura.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestTemperatura.CanApplyTheme = False
        Me.txtTestTemperatura.CanOverrideStyle = True
        Me.txtTestTemperatura.CornerRadius = 3
        Me.txtTestTemperatura.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestTemperatura.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestTemperatura.Location = New System.Drawing.Point(204, 130)
        Me.txtTestTemperatura.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestTemperatura.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTemperatura.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestTemperatura.Name = "txtTestTemperatura"
        Me.txtTestTemperatura.ReadOnly = True
        Me.txtTestTemperatura.Size = New System.Drawing.Size(96, 22)
        Me.txtTestTemperatura.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestTemperatura.TabIndex = 288
        Me.txtTestTemperatura.TabStop = False
        Me.txtTestTemperatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestTemperatura.ThemeName = "Metro"
        Me.txtTestTemperatura.ThemesEnabled = False
        Me.txtTestTemperatura.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtTestTemperatura.ThemeStyle.CornerRadius = 3
        Me.txtTestTemperatura.UseBorderColorOnFocus = True
        '
        'picTeleInfo
        '
        Me.picTeleInfo.Image = Global.elnevo.My.Resources.Resources.icoAweInfo
        Me.picTeleInfo.Location = New System.Drawing.Point(646, 29)
        Me.picTeleInfo.Name = "picTeleInfo"
        Me.picTeleInfo.Size = New System.Drawing.Size(30, 29)
        Me.picTeleInfo.TabIndex = 287
        Me.picTeleInfo.TabStop = False
        '
        'lblTipoLuxes
        '
        Me.lblTipoLuxes.AutoSize = True
        Me.lblTipoLuxes.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoLuxes.Location = New System.Drawing.Point(303, 58)
        Me.lblTipoLuxes.Name = "lblTipoLuxes"
        Me.lblTipoLuxes.Size = New System.Drawing.Size(15, 14)
        Me.lblTipoLuxes.TabIndex = 266
        Me.lblTipoLuxes.Text = "P"
        Me.lblTipoLuxes.Visible = False
        '
        'lblTelemandoActualizando
        '
        Me.lblTelemandoActualizando.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTelemandoActualizando.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelemandoActualizando.Location = New System.Drawing.Point(639, 204)
        Me.lblTelemandoActualizando.Name = "lblTelemandoActualizando"
        Me.lblTelemandoActualizando.Size = New System.Drawing.Size(131, 14)
        Me.lblTelemandoActualizando.TabIndex = 263
        Me.lblTelemandoActualizando.Text = "Actualizando"
        Me.lblTelemandoActualizando.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTelemandoActualizando.Visible = False
        '
        'txtTelemandosAlarmas
        '
        Me.txtTelemandosAlarmas.BackColor = System.Drawing.Color.White
        Me.txtTelemandosAlarmas.BeforeTouchSize = New System.Drawing.Size(96, 22)
        Me.txtTelemandosAlarmas.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTelemandosAlarmas.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTelemandosAlarmas.CanApplyTheme = False
        Me.txtTelemandosAlarmas.CanOverrideStyle = True
        Me.txtTelemandosAlarmas.CornerRadius = 3
        Me.txtTelemandosAlarmas.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTelemandosAlarmas.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelemandosAlarmas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.Location = New System.Drawing.Point(419, 29)
        Me.txtTelemandosAlarmas.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTelemandosAlarmas.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTelemandosAlarmas.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTelemandosAlarmas.Multiline = True
        Me.txtTelemandosAlarmas.Name = "txtTelemandosAlarmas"
        Me.txtTelemandosAlarmas.ReadOnly = True
        Me.txtTelemandosAlarmas.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTelemandosAlarmas.Size = New System.Drawing.Size(221, 123)
        Me.txtTelemandosAlarmas.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTelemandosAlarmas.TabIndex = 286
        Me.txtTelemandosAlarmas.TabStop = False
        Me.txtTelemandosAlarmas.ThemeName = "Metro"
        Me.txtTelemandosAlarmas.ThemesEnabled = False
        Me.txtTelemandosAlarmas.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtTelemandosAlarmas.ThemeStyle.CornerRadius = 3
        Me.txtTelemandosAlarmas.UseBorderColorOnFocus = True
        '
        'btnTestLecturaParametros
        '
        Me.btnTestLecturaParametros.AccessibleName = "Button"
        Me.btnTestLecturaParametros.AllowWrapText = True
        Me.btnTestLecturaParametros.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTestLecturaParametros.BackColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTestLecturaParametros.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestLecturaParametros.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestLecturaParametros.Location = New System.Drawing.Point(669, 164)
        Me.btnTestLecturaParametros.Name = "btnTestLecturaParametros"
        Me.btnTestLecturaParametros.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTestLecturaParametros.Size = New System.Drawing.Size(100, 30)
        Me.btnTestLecturaParametros.Style.BackColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestLecturaParametros.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestLecturaParametros.Style.HoverBackColor = System.Drawing.Color.Orange
        Me.btnTestLecturaParametros.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTestLecturaParametros.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTestLecturaParametros.TabIndex = 262
        Me.btnTestLecturaParametros.Text = "Lectura Parámetros"
        Me.btnTestLecturaParametros.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 14)
        Me.Label2.TabIndex = 255
        Me.Label2.Text = "PWM carga batería"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(39, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(138, 14)
        Me.Label20.TabIndex = 255
        Me.Label20.Text = "PWM Aplicado LEDS (%)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(39, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 14)
        Me.Label1.TabIndex = 256
        Me.Label1.Text = "Estado carga batería"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(39, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 14)
        Me.Label21.TabIndex = 256
        Me.Label21.Text = "Fotocélula (lx)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(39, 33)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 14)
        Me.Label26.TabIndex = 261
        Me.Label26.Text = "Tensión de batería (V)"
        '
        'txtTestEstadoCarga
        '
        Me.txtTestEstadoCarga.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestEstadoCarga.BeforeTouchSize = New System.Drawing.Size(96, 22)
        Me.txtTestEstadoCarga.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestEstadoCarga.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestEstadoCarga.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestEstadoCarga.CanApplyTheme = False
        Me.txtTestEstadoCarga.CanOverrideStyle = True
        Me.txtTestEstadoCarga.CornerRadius = 3
        Me.txtTestEstadoCarga.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestEstadoCarga.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestEstadoCarga.Location = New System.Drawing.Point(204, 156)
        Me.txtTestEstadoCarga.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestEstadoCarga.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestEstadoCarga.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestEstadoCarga.Name = "txtTestEstadoCarga"
        Me.txtTestEstadoCarga.ReadOnly = True
        Me.txtTestEstadoCarga.Size = New System.Drawing.Size(179, 22)
        Me.txtTestEstadoCarga.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestEstadoCarga.TabIndex = 254
        Me.txtTestEstadoCarga.TabStop = False
        Me.txtTestEstadoCarga.ThemeName = "Metro"
        Me.txtTestEstadoCarga.ThemesEnabled = False
        Me.txtTestEstadoCarga.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtTestEstadoCarga.ThemeStyle.CornerRadius = 3
        Me.txtTestEstadoCarga.UseBorderColorOnFocus = True
        '
        'txtTestFotocelulaLux
        '
        Me.txtTestFotocelulaLux.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestFotocelulaLux.BeforeTouchSize = New System.Drawing.Size(96, 22)
        Me.txtTestFotocelulaLux.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestFotocelulaLux.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestFotocelulaLux.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestFotocelulaLux.CanApplyTheme = False
        Me.txtTestFotocelulaLux.CanOverrideStyle = True
        Me.txtTestFotocelulaLux.CornerRadius = 3
        Me.txtTestFotocelulaLux.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestFotocelulaLux.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestFotocelulaLux.Location = New System.Drawing.Point(204, 54)
        Me.txtTestFotocelulaLux.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestFotocelulaLux.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestFotocelulaLux.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestFotocelulaLux.Name = "txtTestFotocelulaLux"
        Me.txtTestFotocelulaLux.ReadOnly = True
        Me.txtTestFotocelulaLux.Size = New System.Drawing.Size(96, 22)
        Me.txtTestFotocelulaLux.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestFotocelulaLux.TabIndex = 254
        Me.txtTestFotocelulaLux.TabStop = False
        Me.txtTestFotocelulaLux.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestFotocelulaLux.ThemeName = "Metro"
        Me.txtTestFotocelulaLux.ThemesEnabled = False
        Me.txtTestFotocelulaLux.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtTestFotocelulaLux.ThemeStyle.CornerRadius = 3
        Me.txtTestFotocelulaLux.UseBorderColorOnFocus = True
        '
        'txtTestPwmEstadoBateria
        '
        Me.txtTestPwmEstadoBateria.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestPwmEstadoBateria.BeforeTouchSize = New System.Drawing.Size(96, 22)
        Me.txtTestPwmEstadoBateria.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestPwmEstadoBateria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestPwmEstadoBateria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestPwmEstadoBateria.CanApplyTheme = False
        Me.txtTestPwmEstadoBateria.CanOverrideStyle = True
        Me.txtTestPwmEstadoBateria.CornerRadius = 3
        Me.txtTestPwmEstadoBateria.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestPwmEstadoBateria.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestPwmEstadoBateria.Location = New System.Drawing.Point(204, 104)
        Me.txtTestPwmEstadoBateria.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestPwmEstadoBateria.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestPwmEstadoBateria.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestPwmEstadoBateria.Name = "txtTestPwmEstadoBateria"
        Me.txtTestPwmEstadoBateria.ReadOnly = True
        Me.txtTestPwmEstadoBateria.Size = New System.Drawing.Size(96, 22)
        Me.txtTestPwmEstadoBateria.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestPwmEstadoBateria.TabIndex = 253
        Me.txtTestPwmEstadoBateria.TabStop = False
        Me.txtTestPwmEstadoBateria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestPwmEstadoBateria.ThemeName = "Metro"
        Me.txtTestPwmEstadoBateria.ThemesEnabled = False
        Me.txtTestPwmEstadoBateria.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtTestPwmEstadoBateria.ThemeStyle.CornerRadius = 3
        Me.txtTestPwmEstadoBateria.UseBorderColorOnFocus = True
        '
        'txtPWMAplicadoLeds
        '
        Me.txtPWMAplicadoLeds.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPWMAplicadoLeds.BeforeTouchSize = New System.Drawing.Size(96, 22)
        Me.txtPWMAplicadoLeds.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPWMAplicadoLeds.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPWMAplicadoLeds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPWMAplicadoLeds.CanApplyTheme = False
        Me.txtPWMAplicadoLeds.CanOverrideStyle = True
        Me.txtPWMAplicadoLeds.CornerRadius = 3
        Me.txtPWMAplicadoLeds.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPWMAplicadoLeds.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPWMAplicadoLeds.Location = New System.Drawing.Point(204, 79)
        Me.txtPWMAplicadoLeds.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPWMAplicadoLeds.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPWMAplicadoLeds.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPWMAplicadoLeds.Name = "txtPWMAplicadoLeds"
        Me.txtPWMAplicadoLeds.ReadOnly = True
        Me.txtPWMAplicadoLeds.Size = New System.Drawing.Size(96, 22)
        Me.txtPWMAplicadoLeds.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPWMAplicadoLeds.TabIndex = 253
        Me.txtPWMAplicadoLeds.TabStop = False
        Me.txtPWMAplicadoLeds.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPWMAplicadoLeds.ThemeName = "Metro"
        Me.txtPWMAplicadoLeds.ThemesEnabled = False
        Me.txtPWMAplicadoLeds.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPWMAplicadoLeds.ThemeStyle.CornerRadius = 3
        Me.txtPWMAplicadoLeds.UseBorderColorOnFocus = True
        '
        'txtTestTensionBateria
        '
        Me.txtTestTensionBateria.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtTestTensionBateria.BeforeTouchSize = New System.Drawing.Size(96, 22)
        Me.txtTestTensionBateria.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtTestTensionBateria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTensionBateria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTestTensionBateria.CanApplyTheme = False
        Me.txtTestTensionBateria.CanOverrideStyle = True
        Me.txtTestTensionBateria.CornerRadius = 3
        Me.txtTestTensionBateria.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtTestTensionBateria.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestTensionBateria.Location = New System.Drawing.Point(204, 29)
        Me.txtTestTensionBateria.Margin = New System.Windows.Forms.Padding(5)
        Me.txtTestTensionBateria.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtTestTensionBateria.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtTestTensionBateria.Name = "txtTestTensionBateria"
        Me.txtTestTensionBateria.ReadOnly = True
        Me.txtTestTensionBateria.Size = New System.Drawing.Size(96, 22)
        Me.txtTestTensionBateria.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtTestTensionBateria.TabIndex = 248
        Me.txtTestTensionBateria.TabStop = False
        Me.txtTestTensionBateria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtTestTensionBateria.ThemeName = "Metro"
        Me.txtTestTensionBateria.ThemesEnabled = False
        Me.txtTestTensionBateria.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtTestTensionBateria.ThemeStyle.CornerRadius = 3
        Me.txtTestTensionBateria.UseBorderColorOnFocus = True
        '
        'pnlTelemandosBotones
        '
        Me.pnlTelemandosBotones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoForzarApagado)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnPruebaRitmos)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoForzarEncendido)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoFotocelula)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoTempoVerboso)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTeleTestOpticoConfig)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoRecuperarRespaldo)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoReset)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoCrearRespaldo)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTeleTestOpticoPorcentaje)
        Me.pnlTelemandosBotones.Controls.Add(Me.btnTelemandoBorrarMemoriaDispositivo)
        Me.pnlTelemandosBotones.Controls.Add(Me.nudTelePWMtest)
        Me.pnlTelemandosBotones.Controls.Add(Me.lblTelePWMtest)
        Me.pnlTelemandosBotones.Location = New System.Drawing.Point(35, 29)
        Me.pnlTelemandosBotones.Name = "pnlTelemandosBotones"
        Me.pnlTelemandosBotones.Size = New System.Drawing.Size(794, 240)
        Me.pnlTelemandosBotones.TabIndex = 241
        '
        'btnTelemandoForzarApagado
        '
        Me.btnTelemandoForzarApagado.AccessibleName = "Button"
        Me.btnTelemandoForzarApagado.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoForzarApagado.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoForzarApagado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarApagado.Location = New System.Drawing.Point(9, 8)
        Me.btnTelemandoForzarApagado.MinimumSize = New System.Drawing.Size(125, 30)
        Me.btnTelemandoForzarApagado.Name = "btnTelemandoForzarApagado"
        Me.btnTelemandoForzarApagado.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoForzarApagado.Size = New System.Drawing.Size(125, 32)
        Me.btnTelemandoForzarApagado.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoForzarApagado.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarApagado.TabIndex = 91
        Me.btnTelemandoForzarApagado.Text = "Forzar Apagado"
        Me.btnTelemandoForzarApagado.UseVisualStyleBackColor = False
        '
        'btnPruebaRitmos
        '
        Me.btnPruebaRitmos.AccessibleName = "Button"
        Me.btnPruebaRitmos.AllowWrapText = True
        Me.btnPruebaRitmos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPruebaRitmos.BackColor = System.Drawing.Color.White
        Me.btnPruebaRitmos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPruebaRitmos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnPruebaRitmos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnPruebaRitmos.Location = New System.Drawing.Point(664, 8)
        Me.btnPruebaRitmos.Name = "btnPruebaRitmos"
        Me.btnPruebaRitmos.Size = New System.Drawing.Size(127, 42)
        Me.btnPruebaRitmos.Style.BackColor = System.Drawing.Color.White
        Me.btnPruebaRitmos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnPruebaRitmos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnPruebaRitmos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnPruebaRitmos.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPruebaRitmos.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnPruebaRitmos.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPruebaRitmos.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnPruebaRitmos.TabIndex = 114
        Me.btnPruebaRitmos.Text = "Prueba sustitucion ritmos"
        Me.btnPruebaRitmos.UseVisualStyleBackColor = False
        Me.btnPruebaRitmos.Visible = False
        '
        'btnTelemandoForzarEncendido
        '
        Me.btnTelemandoForzarEncendido.AccessibleName = "Button"
        Me.btnTelemandoForzarEncendido.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoForzarEncendido.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoForzarEncendido.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Location = New System.Drawing.Point(9, 50)
        Me.btnTelemandoForzarEncendido.MinimumSize = New System.Drawing.Size(125, 30)
        Me.btnTelemandoForzarEncendido.Name = "btnTelemandoForzarEncendido"
        Me.btnTelemandoForzarEncendido.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoForzarEncendido.Size = New System.Drawing.Size(125, 32)
        Me.btnTelemandoForzarEncendido.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoForzarEncendido.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoForzarEncendido.TabIndex = 92
        Me.btnTelemandoForzarEncendido.Text = "Forzar Encendido"
        Me.btnTelemandoForzarEncendido.UseVisualStyleBackColor = False
        '
        'btnTelemandoFotocelula
        '
        Me.btnTelemandoFotocelula.AccessibleName = "Button"
        Me.btnTelemandoFotocelula.BackColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoFotocelula.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFotocelula.Location = New System.Drawing.Point(9, 92)
        Me.btnTelemandoFotocelula.MinimumSize = New System.Drawing.Size(125, 30)
        Me.btnTelemandoFotocelula.Name = "btnTelemandoFotocelula"
        Me.btnTelemandoFotocelula.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoFotocelula.Size = New System.Drawing.Size(125, 32)
        Me.btnTelemandoFotocelula.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoFotocelula.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoFotocelula.TabIndex = 93
        Me.btnTelemandoFotocelula.Text = "Fotocélula"
        Me.btnTelemandoFotocelula.UseVisualStyleBackColor = False
        '
        'btnTelemandoTempoVerboso
        '
        Me.btnTelemandoTempoVerboso.AccessibleName = "Button"
        Me.btnTelemandoTempoVerboso.AllowWrapText = True
        Me.btnTelemandoTempoVerboso.BackColor = System.Drawing.Color.White
        Me.btnTelemandoTempoVerboso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoTempoVerboso.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoTempoVerboso.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoTempoVerboso.Location = New System.Drawing.Point(185, 134)
        Me.btnTelemandoTempoVerboso.Name = "btnTelemandoTempoVerboso"
        Me.btnTelemandoTempoVerboso.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoTempoVerboso.Size = New System.Drawing.Size(125, 32)
        Me.btnTelemandoTempoVerboso.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoTempoVerboso.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoTempoVerboso.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoTempoVerboso.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoTempoVerboso.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoTempoVerboso.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoTempoVerboso.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoTempoVerboso.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoTempoVerboso.TabIndex = 238
        Me.btnTelemandoTempoVerboso.Text = "Modo verboso"
        Me.btnTelemandoTempoVerboso.UseVisualStyleBackColor = False
        Me.btnTelemandoTempoVerboso.Visible = False
        '
        'btnTeleTestOpticoConfig
        '
        Me.btnTeleTestOpticoConfig.AccessibleName = "Button"
        Me.btnTeleTestOpticoConfig.AllowWrapText = True
        Me.btnTeleTestOpticoConfig.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTeleTestOpticoConfig.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTeleTestOpticoConfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Location = New System.Drawing.Point(186, 50)
        Me.btnTeleTestOpticoConfig.Name = "btnTeleTestOpticoConfig"
        Me.btnTeleTestOpticoConfig.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTeleTestOpticoConfig.Size = New System.Drawing.Size(125, 42)
        Me.btnTeleTestOpticoConfig.Style.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTeleTestOpticoConfig.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoConfig.TabIndex = 95
        Me.btnTeleTestOpticoConfig.Text = "Test óptico    config ON"
        Me.btnTeleTestOpticoConfig.UseVisualStyleBackColor = False
        Me.btnTeleTestOpticoConfig.Visible = False
        '
        'btnTelemandoRecuperarRespaldo
        '
        Me.btnTelemandoRecuperarRespaldo.AccessibleName = "Button"
        Me.btnTelemandoRecuperarRespaldo.AllowWrapText = True
        Me.btnTelemandoRecuperarRespaldo.BackColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoRecuperarRespaldo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoRecuperarRespaldo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Location = New System.Drawing.Point(9, 175)
        Me.btnTelemandoRecuperarRespaldo.Name = "btnTelemandoRecuperarRespaldo"
        Me.btnTelemandoRecuperarRespaldo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoRecuperarRespaldo.Size = New System.Drawing.Size(125, 42)
        Me.btnTelemandoRecuperarRespaldo.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoRecuperarRespaldo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoRecuperarRespaldo.TabIndex = 237
        Me.btnTelemandoRecuperarRespaldo.Text = "Recuperar config. de fábrica"
        Me.btnTelemandoRecuperarRespaldo.UseVisualStyleBackColor = False
        '
        'btnTelemandoReset
        '
        Me.btnTelemandoReset.AccessibleName = "Button"
        Me.btnTelemandoReset.BackColor = System.Drawing.Color.White
        Me.btnTelemandoReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoReset.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoReset.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoReset.Location = New System.Drawing.Point(9, 134)
        Me.btnTelemandoReset.MinimumSize = New System.Drawing.Size(125, 30)
        Me.btnTelemandoReset.Name = "btnTelemandoReset"
        Me.btnTelemandoReset.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoReset.Size = New System.Drawing.Size(125, 32)
        Me.btnTelemandoReset.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoReset.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoReset.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoReset.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoReset.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoReset.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoReset.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoReset.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoReset.TabIndex = 223
        Me.btnTelemandoReset.Text = "Reset"
        Me.btnTelemandoReset.UseVisualStyleBackColor = False
        '
        'btnTelemandoCrearRespaldo
        '
        Me.btnTelemandoCrearRespaldo.AccessibleName = "Button"
        Me.btnTelemandoCrearRespaldo.AllowWrapText = True
        Me.btnTelemandoCrearRespaldo.BackColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoCrearRespaldo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoCrearRespaldo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Location = New System.Drawing.Point(185, 175)
        Me.btnTelemandoCrearRespaldo.Name = "btnTelemandoCrearRespaldo"
        Me.btnTelemandoCrearRespaldo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoCrearRespaldo.Size = New System.Drawing.Size(125, 42)
        Me.btnTelemandoCrearRespaldo.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoCrearRespaldo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoCrearRespaldo.TabIndex = 236
        Me.btnTelemandoCrearRespaldo.Text = "Establecer como config. de fábrica"
        Me.btnTelemandoCrearRespaldo.UseVisualStyleBackColor = False
        Me.btnTelemandoCrearRespaldo.Visible = False
        '
        'btnTeleTestOpticoPorcentaje
        '
        Me.btnTeleTestOpticoPorcentaje.AccessibleName = "Button"
        Me.btnTeleTestOpticoPorcentaje.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTeleTestOpticoPorcentaje.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTeleTestOpticoPorcentaje.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Location = New System.Drawing.Point(186, 9)
        Me.btnTeleTestOpticoPorcentaje.Name = "btnTeleTestOpticoPorcentaje"
        Me.btnTeleTestOpticoPorcentaje.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTeleTestOpticoPorcentaje.Size = New System.Drawing.Size(125, 30)
        Me.btnTeleTestOpticoPorcentaje.Style.BackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTeleTestOpticoPorcentaje.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTeleTestOpticoPorcentaje.TabIndex = 230
        Me.btnTeleTestOpticoPorcentaje.Text = "Test óptico ON"
        Me.btnTeleTestOpticoPorcentaje.UseVisualStyleBackColor = False
        Me.btnTeleTestOpticoPorcentaje.Visible = False
        '
        'btnTelemandoBorrarMemoriaDispositivo
        '
        Me.btnTelemandoBorrarMemoriaDispositivo.AccessibleName = "Button"
        Me.btnTelemandoBorrarMemoriaDispositivo.AllowWrapText = True
        Me.btnTelemandoBorrarMemoriaDispositivo.BackColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTelemandoBorrarMemoriaDispositivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnTelemandoBorrarMemoriaDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Location = New System.Drawing.Point(361, 175)
        Me.btnTelemandoBorrarMemoriaDispositivo.Name = "btnTelemandoBorrarMemoriaDispositivo"
        Me.btnTelemandoBorrarMemoriaDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnTelemandoBorrarMemoriaDispositivo.Size = New System.Drawing.Size(125, 42)
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnTelemandoBorrarMemoriaDispositivo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnTelemandoBorrarMemoriaDispositivo.TabIndex = 235
        Me.btnTelemandoBorrarMemoriaDispositivo.Text = "Inicializar EEPROM baliza"
        Me.btnTelemandoBorrarMemoriaDispositivo.UseVisualStyleBackColor = False
        Me.btnTelemandoBorrarMemoriaDispositivo.Visible = False
        '
        'nudTelePWMtest
        '
        Me.nudTelePWMtest.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudTelePWMtest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudTelePWMtest.Location = New System.Drawing.Point(387, 13)
        Me.nudTelePWMtest.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nudTelePWMtest.Name = "nudTelePWMtest"
        Me.nudTelePWMtest.Size = New System.Drawing.Size(61, 22)
        Me.nudTelePWMtest.TabIndex = 231
        Me.nudTelePWMtest.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudTelePWMtest.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudTelePWMtest.Visible = False
        '
        'lblTelePWMtest
        '
        Me.lblTelePWMtest.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelePWMtest.Location = New System.Drawing.Point(317, 14)
        Me.lblTelePWMtest.Name = "lblTelePWMtest"
        Me.lblTelePWMtest.Size = New System.Drawing.Size(64, 21)
        Me.lblTelePWMtest.TabIndex = 232
        Me.lblTelePWMtest.Text = "PWM (%)"
        Me.lblTelePWMtest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTelePWMtest.Visible = False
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
        Me.icoEditedForm.IconChar = FontAwesome.Sharp.IconChar.Save
        Me.icoEditedForm.IconColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.icoEditedForm.IconSize = 35
        Me.icoEditedForm.Location = New System.Drawing.Point(1100, 0)
        Me.icoEditedForm.Name = "icoEditedForm"
        Me.icoEditedForm.Rotation = 0R
        Me.icoEditedForm.Size = New System.Drawing.Size(31, 34)
        Me.icoEditedForm.TabIndex = 116
        Me.icoEditedForm.UseVisualStyleBackColor = False
        Me.icoEditedForm.Visible = False
        '
        'lblFechaUltimaConfig
        '
        Me.lblFechaUltimaConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFechaUltimaConfig.AutoSize = True
        Me.lblFechaUltimaConfig.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaUltimaConfig.Location = New System.Drawing.Point(39, 204)
        Me.lblFechaUltimaConfig.Name = "lblFechaUltimaConfig"
        Me.lblFechaUltimaConfig.Size = New System.Drawing.Size(220, 14)
        Me.lblFechaUltimaConfig.TabIndex = 290
        Me.lblFechaUltimaConfig.Text = "Fecha grabación última configuración: "
        '
        'frm05Telemandos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(884, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.gboxTelemandos)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(884, 560)
        Me.Name = "frm05Telemandos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxTelemandos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxTelemandos.ResumeLayout(False)
        CType(Me.gboxParametros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxParametros.ResumeLayout(False)
        Me.gboxParametros.PerformLayout()
        CType(Me.txtTestTemperatura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeleInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelemandosAlarmas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTestEstadoCarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTestFotocelulaLux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTestPwmEstadoBateria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPWMAplicadoLeds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTestTensionBateria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTelemandosBotones.ResumeLayout(False)
        CType(Me.nudTelePWMtest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitulo As System.Windows.Forms.Label
    Friend WithEvents gboxTelemandos As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents icoEditedForm As FontAwesome.Sharp.IconButton
    Friend WithEvents btnTeleTestOpticoConfig As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoFotocelula As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoForzarEncendido As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoForzarApagado As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoReset As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTeleTestOpticoPorcentaje As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents lblTelePWMtest As System.Windows.Forms.Label
    Friend WithEvents nudTelePWMtest As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnPruebaRitmos As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents gboxParametros As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtTestFotocelulaLux As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtPWMAplicadoLeds As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtTestTensionBateria As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents btnTestLecturaParametros As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoBorrarMemoriaDispositivo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents lblTelemandoActualizando As Label
    Friend WithEvents btnTelemandoRecuperarRespaldo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents btnTelemandoCrearRespaldo As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTestEstadoCarga As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtTestPwmEstadoBateria As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents btnTelemandoTempoVerboso As Syncfusion.WinForms.Controls.SfButton
    Friend WithEvents pnlTelemandosBotones As Panel
    Friend WithEvents lblTipoLuxes As Label
    Friend WithEvents picTeleInfo As PictureBox
    Friend WithEvents txtTelemandosAlarmas As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lblTemperatura As Label
    Friend WithEvents txtTestTemperatura As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents lblFechaUltimaConfig As Label
End Class
