Partial Class frm05Configuracion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.gboxConfiguracion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.btnMF09_LeerLog = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnMF09_InicializarLog = New Syncfusion.WinForms.Controls.SfButton()
        Me.chkRotarDisplay = New System.Windows.Forms.CheckBox()
        Me.lblIoMinPorcentaje = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.nudConfProFpwm = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudProOffsetLuxes = New System.Windows.Forms.NumericUpDown()
        Me.lblSubiendoArchivos = New System.Windows.Forms.Label()
        Me.picVboost = New System.Windows.Forms.PictureBox()
        Me.nudProFactorC = New System.Windows.Forms.NumericUpDown()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.nudProFactorB = New System.Windows.Forms.NumericUpDown()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.nudProFactorA = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.nudProTiempoAbsorcionBateria = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.nudProVrecarga = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.nudProVflotacion = New System.Windows.Forms.NumericUpDown()
        Me.btnConfNotaInfo = New Syncfusion.WinForms.Controls.SfButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.nudProVboost = New System.Windows.Forms.NumericUpDown()
        Me.cmbConfProTipoDestellador = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbConfProHwLed = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.picRitmo23Info = New System.Windows.Forms.PictureBox()
        Me.lblIoMaxima = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbConfProPanelesSolares = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbConfProColor = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.cmbConfProDivergencia = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.picExisteNota = New System.Windows.Forms.PictureBox()
        Me.btnEscribirFicheroPro = New Syncfusion.WinForms.Controls.SfButton()
        Me.txtProPartNumber = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.btnLeerFicheroPro = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnShowConsola = New Syncfusion.WinForms.Controls.SfButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblProRitmo23Activo = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblProRitmo23Iefectiva = New System.Windows.Forms.Label()
        Me.lblProRitmo23Alcance = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.pnlCalculos = New System.Windows.Forms.Panel()
        Me.nudProFenvejecimiento = New System.Windows.Forms.Label()
        Me.lblProVmpp = New System.Windows.Forms.Label()
        Me.lblProOrientacion = New System.Windows.Forms.Label()
        Me.lblProPotenciaSolar = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblProPotenciaLed = New System.Windows.Forms.Label()
        Me.lblProTensionBaliza = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnConfigProEscribirBaliza = New Syncfusion.WinForms.Controls.SfButton()
        Me.txtProNsBaliza = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gboxGPS = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.nudProTimeoutEfemerides = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nudProMinutosWakeUpGps = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudProCalidadMinGps = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nudProMinSatelitesSincroGps = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudProMinutosSleepGps = New System.Windows.Forms.NumericUpDown()
        Me.nudProAlarmaBateriaOFF = New System.Windows.Forms.NumericUpDown()
        Me.nudProAlarmaBateriaON = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.nudProTiempoAutoSleep = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.gboxInfrarojo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nudProIrdaWakeUpMando = New System.Windows.Forms.NumericUpDown()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.chkProBluetoothActivo = New System.Windows.Forms.CheckBox()
        CType(Me.gboxConfiguracion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxConfiguracion.SuspendLayout()
        CType(Me.nudConfProFpwm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProOffsetLuxes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVboost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProFactorC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProFactorB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProFactorA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProTiempoAbsorcionBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProVrecarga, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProVflotacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProVboost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConfProTipoDestellador, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConfProHwLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRitmo23Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConfProPanelesSolares, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConfProColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbConfProDivergencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExisteNota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProPartNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlCalculos.SuspendLayout()
        CType(Me.txtProNsBaliza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGPS.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nudProTimeoutEfemerides, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProMinutosWakeUpGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProCalidadMinGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProMinSatelitesSincroGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProMinutosSleepGps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProAlarmaBateriaOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProAlarmaBateriaON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudProTiempoAutoSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxInfrarojo.SuspendLayout()
        CType(Me.nudProIrdaWakeUpMando, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblTitulo.Size = New System.Drawing.Size(955, 35)
        Me.lblTitulo.TabIndex = 52
        Me.lblTitulo.Text = "CONFIGURACIÓN"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxConfiguracion
        '
        Me.gboxConfiguracion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.gboxConfiguracion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxConfiguracion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxConfiguracion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxConfiguracion.Controls.Add(Me.chkProBluetoothActivo)
        Me.gboxConfiguracion.Controls.Add(Me.btnMF09_LeerLog)
        Me.gboxConfiguracion.Controls.Add(Me.btnMF09_InicializarLog)
        Me.gboxConfiguracion.Controls.Add(Me.chkRotarDisplay)
        Me.gboxConfiguracion.Controls.Add(Me.lblIoMinPorcentaje)
        Me.gboxConfiguracion.Controls.Add(Me.Label37)
        Me.gboxConfiguracion.Controls.Add(Me.nudConfProFpwm)
        Me.gboxConfiguracion.Controls.Add(Me.Label14)
        Me.gboxConfiguracion.Controls.Add(Me.nudProOffsetLuxes)
        Me.gboxConfiguracion.Controls.Add(Me.lblSubiendoArchivos)
        Me.gboxConfiguracion.Controls.Add(Me.picVboost)
        Me.gboxConfiguracion.Controls.Add(Me.nudProFactorC)
        Me.gboxConfiguracion.Controls.Add(Me.Label36)
        Me.gboxConfiguracion.Controls.Add(Me.nudProFactorB)
        Me.gboxConfiguracion.Controls.Add(Me.Label35)
        Me.gboxConfiguracion.Controls.Add(Me.nudProFactorA)
        Me.gboxConfiguracion.Controls.Add(Me.Label34)
        Me.gboxConfiguracion.Controls.Add(Me.nudProTiempoAbsorcionBateria)
        Me.gboxConfiguracion.Controls.Add(Me.Label33)
        Me.gboxConfiguracion.Controls.Add(Me.Label31)
        Me.gboxConfiguracion.Controls.Add(Me.nudProVrecarga)
        Me.gboxConfiguracion.Controls.Add(Me.Label30)
        Me.gboxConfiguracion.Controls.Add(Me.nudProVflotacion)
        Me.gboxConfiguracion.Controls.Add(Me.btnConfNotaInfo)
        Me.gboxConfiguracion.Controls.Add(Me.Label27)
        Me.gboxConfiguracion.Controls.Add(Me.nudProVboost)
        Me.gboxConfiguracion.Controls.Add(Me.cmbConfProTipoDestellador)
        Me.gboxConfiguracion.Controls.Add(Me.Label28)
        Me.gboxConfiguracion.Controls.Add(Me.cmbConfProHwLed)
        Me.gboxConfiguracion.Controls.Add(Me.Label32)
        Me.gboxConfiguracion.Controls.Add(Me.picRitmo23Info)
        Me.gboxConfiguracion.Controls.Add(Me.lblIoMaxima)
        Me.gboxConfiguracion.Controls.Add(Me.Label5)
        Me.gboxConfiguracion.Controls.Add(Me.cmbConfProPanelesSolares)
        Me.gboxConfiguracion.Controls.Add(Me.cmbConfProColor)
        Me.gboxConfiguracion.Controls.Add(Me.cmbConfProDivergencia)
        Me.gboxConfiguracion.Controls.Add(Me.Label1)
        Me.gboxConfiguracion.Controls.Add(Me.Label17)
        Me.gboxConfiguracion.Controls.Add(Me.Label7)
        Me.gboxConfiguracion.Controls.Add(Me.picExisteNota)
        Me.gboxConfiguracion.Controls.Add(Me.btnEscribirFicheroPro)
        Me.gboxConfiguracion.Controls.Add(Me.txtProPartNumber)
        Me.gboxConfiguracion.Controls.Add(Me.btnLeerFicheroPro)
        Me.gboxConfiguracion.Controls.Add(Me.btnShowConsola)
        Me.gboxConfiguracion.Controls.Add(Me.Panel1)
        Me.gboxConfiguracion.Controls.Add(Me.pnlCalculos)
        Me.gboxConfiguracion.Controls.Add(Me.btnConfigProEscribirBaliza)
        Me.gboxConfiguracion.Controls.Add(Me.txtProNsBaliza)
        Me.gboxConfiguracion.Controls.Add(Me.Label3)
        Me.gboxConfiguracion.Controls.Add(Me.gboxGPS)
        Me.gboxConfiguracion.Controls.Add(Me.nudProAlarmaBateriaOFF)
        Me.gboxConfiguracion.Controls.Add(Me.nudProAlarmaBateriaON)
        Me.gboxConfiguracion.Controls.Add(Me.Label23)
        Me.gboxConfiguracion.Controls.Add(Me.Label24)
        Me.gboxConfiguracion.Controls.Add(Me.nudProTiempoAutoSleep)
        Me.gboxConfiguracion.Controls.Add(Me.Label21)
        Me.gboxConfiguracion.Controls.Add(Me.Label22)
        Me.gboxConfiguracion.Controls.Add(Me.gboxInfrarojo)
        Me.gboxConfiguracion.Controls.Add(Me.Label39)
        Me.gboxConfiguracion.CornerRadius = 15
        Me.gboxConfiguracion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxConfiguracion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxConfiguracion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxConfiguracion.Location = New System.Drawing.Point(6, 21)
        Me.gboxConfiguracion.Name = "gboxConfiguracion"
        Me.gboxConfiguracion.Size = New System.Drawing.Size(936, 538)
        Me.gboxConfiguracion.TabIndex = 89
        Me.gboxConfiguracion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxConfiguracion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxConfiguracion.ThemeStyle.BorderThickness = 3
        Me.gboxConfiguracion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'btnMF09_LeerLog
        '
        Me.btnMF09_LeerLog.AccessibleName = "Button"
        Me.btnMF09_LeerLog.BackColor = System.Drawing.Color.White
        Me.btnMF09_LeerLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMF09_LeerLog.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnMF09_LeerLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMF09_LeerLog.Location = New System.Drawing.Point(338, 463)
        Me.btnMF09_LeerLog.Name = "btnMF09_LeerLog"
        Me.btnMF09_LeerLog.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnMF09_LeerLog.Size = New System.Drawing.Size(124, 23)
        Me.btnMF09_LeerLog.Style.BackColor = System.Drawing.Color.White
        Me.btnMF09_LeerLog.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnMF09_LeerLog.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMF09_LeerLog.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMF09_LeerLog.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMF09_LeerLog.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnMF09_LeerLog.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnMF09_LeerLog.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnMF09_LeerLog.TabIndex = 273
        Me.btnMF09_LeerLog.Text = "Leer Log"
        Me.btnMF09_LeerLog.UseVisualStyleBackColor = False
        Me.btnMF09_LeerLog.Visible = False
        '
        'btnMF09_InicializarLog
        '
        Me.btnMF09_InicializarLog.AccessibleName = "Button"
        Me.btnMF09_InicializarLog.BackColor = System.Drawing.Color.White
        Me.btnMF09_InicializarLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMF09_InicializarLog.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnMF09_InicializarLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMF09_InicializarLog.Location = New System.Drawing.Point(338, 421)
        Me.btnMF09_InicializarLog.Name = "btnMF09_InicializarLog"
        Me.btnMF09_InicializarLog.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnMF09_InicializarLog.Size = New System.Drawing.Size(124, 23)
        Me.btnMF09_InicializarLog.Style.BackColor = System.Drawing.Color.White
        Me.btnMF09_InicializarLog.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnMF09_InicializarLog.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMF09_InicializarLog.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMF09_InicializarLog.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnMF09_InicializarLog.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnMF09_InicializarLog.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnMF09_InicializarLog.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnMF09_InicializarLog.TabIndex = 274
        Me.btnMF09_InicializarLog.Text = "Inicializar Log"
        Me.btnMF09_InicializarLog.UseVisualStyleBackColor = False
        Me.btnMF09_InicializarLog.Visible = False
        '
        'chkRotarDisplay
        '
        Me.chkRotarDisplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRotarDisplay.CheckAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkRotarDisplay.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRotarDisplay.Location = New System.Drawing.Point(674, 134)
        Me.chkRotarDisplay.Name = "chkRotarDisplay"
        Me.chkRotarDisplay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkRotarDisplay.Size = New System.Drawing.Size(136, 33)
        Me.chkRotarDisplay.TabIndex = 272
        Me.chkRotarDisplay.Text = "Rotar display"
        Me.chkRotarDisplay.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkRotarDisplay.UseVisualStyleBackColor = True
        Me.chkRotarDisplay.Visible = False
        '
        'lblIoMinPorcentaje
        '
        Me.lblIoMinPorcentaje.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblIoMinPorcentaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIoMinPorcentaje.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIoMinPorcentaje.Location = New System.Drawing.Point(329, 172)
        Me.lblIoMinPorcentaje.Name = "lblIoMinPorcentaje"
        Me.lblIoMinPorcentaje.Size = New System.Drawing.Size(45, 22)
        Me.lblIoMinPorcentaje.TabIndex = 269
        Me.lblIoMinPorcentaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(61, 199)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(93, 19)
        Me.Label37.TabIndex = 268
        Me.Label37.Text = "FPWM"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudConfProFpwm
        '
        Me.nudConfProFpwm.DecimalPlaces = 2
        Me.nudConfProFpwm.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudConfProFpwm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudConfProFpwm.Location = New System.Drawing.Point(160, 198)
        Me.nudConfProFpwm.Maximum = New Decimal(New Integer() {650, 0, 0, 0})
        Me.nudConfProFpwm.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudConfProFpwm.Name = "nudConfProFpwm"
        Me.nudConfProFpwm.Size = New System.Drawing.Size(76, 22)
        Me.nudConfProFpwm.TabIndex = 267
        Me.nudConfProFpwm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudConfProFpwm.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(464, 233)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 19)
        Me.Label14.TabIndex = 266
        Me.Label14.Text = "Offset luxes"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProOffsetLuxes
        '
        Me.nudProOffsetLuxes.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProOffsetLuxes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProOffsetLuxes.Location = New System.Drawing.Point(568, 231)
        Me.nudProOffsetLuxes.Maximum = New Decimal(New Integer() {125, 0, 0, 0})
        Me.nudProOffsetLuxes.Minimum = New Decimal(New Integer() {125, 0, 0, -2147483648})
        Me.nudProOffsetLuxes.Name = "nudProOffsetLuxes"
        Me.nudProOffsetLuxes.Size = New System.Drawing.Size(76, 22)
        Me.nudProOffsetLuxes.TabIndex = 265
        Me.nudProOffsetLuxes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSubiendoArchivos
        '
        Me.lblSubiendoArchivos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSubiendoArchivos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubiendoArchivos.Location = New System.Drawing.Point(316, 0)
        Me.lblSubiendoArchivos.Name = "lblSubiendoArchivos"
        Me.lblSubiendoArchivos.Size = New System.Drawing.Size(555, 25)
        Me.lblSubiendoArchivos.TabIndex = 264
        Me.lblSubiendoArchivos.Text = "Subiendo..."
        Me.lblSubiendoArchivos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSubiendoArchivos.Visible = False
        '
        'picVboost
        '
        Me.picVboost.Image = My.Resources.Resources.icoAweInfo
        Me.picVboost.Location = New System.Drawing.Point(878, 180)
        Me.picVboost.Name = "picVboost"
        Me.picVboost.Size = New System.Drawing.Size(30, 29)
        Me.picVboost.TabIndex = 263
        Me.picVboost.TabStop = False
        '
        'nudProFactorC
        '
        Me.nudProFactorC.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProFactorC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProFactorC.Location = New System.Drawing.Point(796, 368)
        Me.nudProFactorC.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudProFactorC.Name = "nudProFactorC"
        Me.nudProFactorC.Size = New System.Drawing.Size(76, 22)
        Me.nudProFactorC.TabIndex = 261
        Me.nudProFactorC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(731, 370)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 19)
        Me.Label36.TabIndex = 262
        Me.Label36.Text = "Factor C"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProFactorB
        '
        Me.nudProFactorB.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProFactorB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProFactorB.Location = New System.Drawing.Point(796, 340)
        Me.nudProFactorB.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudProFactorB.Name = "nudProFactorB"
        Me.nudProFactorB.Size = New System.Drawing.Size(76, 22)
        Me.nudProFactorB.TabIndex = 259
        Me.nudProFactorB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(731, 342)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 19)
        Me.Label35.TabIndex = 260
        Me.Label35.Text = "Factor B"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProFactorA
        '
        Me.nudProFactorA.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProFactorA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProFactorA.Location = New System.Drawing.Point(796, 313)
        Me.nudProFactorA.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudProFactorA.Name = "nudProFactorA"
        Me.nudProFactorA.Size = New System.Drawing.Size(76, 22)
        Me.nudProFactorA.TabIndex = 257
        Me.nudProFactorA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(731, 315)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 19)
        Me.Label34.TabIndex = 258
        Me.Label34.Text = "Factor A"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProTiempoAbsorcionBateria
        '
        Me.nudProTiempoAbsorcionBateria.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProTiempoAbsorcionBateria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProTiempoAbsorcionBateria.Location = New System.Drawing.Point(796, 285)
        Me.nudProTiempoAbsorcionBateria.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudProTiempoAbsorcionBateria.Name = "nudProTiempoAbsorcionBateria"
        Me.nudProTiempoAbsorcionBateria.Size = New System.Drawing.Size(76, 22)
        Me.nudProTiempoAbsorcionBateria.TabIndex = 255
        Me.nudProTiempoAbsorcionBateria.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(671, 276)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 36)
        Me.Label33.TabIndex = 256
        Me.Label33.Text = "Tiempo Absorción de batería (min)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(694, 242)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(99, 19)
        Me.Label31.TabIndex = 254
        Me.Label31.Text = "V recarga"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProVrecarga
        '
        Me.nudProVrecarga.DecimalPlaces = 1
        Me.nudProVrecarga.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProVrecarga.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProVrecarga.Location = New System.Drawing.Point(796, 240)
        Me.nudProVrecarga.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudProVrecarga.Name = "nudProVrecarga"
        Me.nudProVrecarga.Size = New System.Drawing.Size(76, 22)
        Me.nudProVrecarga.TabIndex = 253
        Me.nudProVrecarga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(697, 214)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(96, 19)
        Me.Label30.TabIndex = 252
        Me.Label30.Text = "V flotación"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProVflotacion
        '
        Me.nudProVflotacion.DecimalPlaces = 1
        Me.nudProVflotacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProVflotacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProVflotacion.Location = New System.Drawing.Point(796, 212)
        Me.nudProVflotacion.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nudProVflotacion.Name = "nudProVflotacion"
        Me.nudProVflotacion.Size = New System.Drawing.Size(76, 22)
        Me.nudProVflotacion.TabIndex = 251
        Me.nudProVflotacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnConfNotaInfo
        '
        Me.btnConfNotaInfo.AccessibleName = "Button"
        Me.btnConfNotaInfo.AllowWrapText = True
        Me.btnConfNotaInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfNotaInfo.BackColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfNotaInfo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfNotaInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Location = New System.Drawing.Point(76, 22)
        Me.btnConfNotaInfo.Name = "btnConfNotaInfo"
        Me.btnConfNotaInfo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnConfNotaInfo.Size = New System.Drawing.Size(42, 46)
        Me.btnConfNotaInfo.Style.BackColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnConfNotaInfo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfNotaInfo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnConfNotaInfo.TabIndex = 16
        Me.btnConfNotaInfo.Text = "Nota interna"
        Me.btnConfNotaInfo.UseVisualStyleBackColor = False
        Me.btnConfNotaInfo.Visible = False
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(700, 186)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 19)
        Me.Label27.TabIndex = 250
        Me.Label27.Text = "V boost"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProVboost
        '
        Me.nudProVboost.DecimalPlaces = 1
        Me.nudProVboost.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProVboost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProVboost.Location = New System.Drawing.Point(796, 184)
        Me.nudProVboost.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nudProVboost.Name = "nudProVboost"
        Me.nudProVboost.Size = New System.Drawing.Size(76, 22)
        Me.nudProVboost.TabIndex = 249
        Me.nudProVboost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbConfProTipoDestellador
        '
        Me.cmbConfProTipoDestellador.AllowDropDownResize = False
        Me.cmbConfProTipoDestellador.BackColor = System.Drawing.Color.White
        Me.cmbConfProTipoDestellador.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbConfProTipoDestellador.Enabled = False
        Me.cmbConfProTipoDestellador.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProTipoDestellador.Location = New System.Drawing.Point(160, 41)
        Me.cmbConfProTipoDestellador.Name = "cmbConfProTipoDestellador"
        Me.cmbConfProTipoDestellador.Padding = New System.Windows.Forms.Padding(7, 7, 0, 0)
        Me.cmbConfProTipoDestellador.Size = New System.Drawing.Size(127, 22)
        Me.cmbConfProTipoDestellador.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbConfProTipoDestellador.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbConfProTipoDestellador.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbConfProTipoDestellador.Style.EditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbConfProTipoDestellador.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProTipoDestellador.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProTipoDestellador.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbConfProTipoDestellador.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProTipoDestellador.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProTipoDestellador.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbConfProTipoDestellador.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProTipoDestellador.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbConfProTipoDestellador.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProTipoDestellador.TabIndex = 247
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(41, 43)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(114, 19)
        Me.Label28.TabIndex = 248
        Me.Label28.Text = "Destellador"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbConfProHwLed
        '
        Me.cmbConfProHwLed.AllowDropDownResize = False
        Me.cmbConfProHwLed.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbConfProHwLed.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProHwLed.Location = New System.Drawing.Point(160, 67)
        Me.cmbConfProHwLed.Name = "cmbConfProHwLed"
        Me.cmbConfProHwLed.Padding = New System.Windows.Forms.Padding(7, 7, 0, 0)
        Me.cmbConfProHwLed.Size = New System.Drawing.Size(127, 22)
        Me.cmbConfProHwLed.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbConfProHwLed.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbConfProHwLed.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbConfProHwLed.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProHwLed.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProHwLed.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbConfProHwLed.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProHwLed.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProHwLed.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbConfProHwLed.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProHwLed.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbConfProHwLed.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProHwLed.TabIndex = 245
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(41, 69)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(114, 19)
        Me.Label32.TabIndex = 246
        Me.Label32.Text = "Versión HW LED"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRitmo23Info
        '
        Me.picRitmo23Info.Image = My.Resources.Resources.icoAweInfo
        Me.picRitmo23Info.Location = New System.Drawing.Point(293, 169)
        Me.picRitmo23Info.Name = "picRitmo23Info"
        Me.picRitmo23Info.Size = New System.Drawing.Size(30, 29)
        Me.picRitmo23Info.TabIndex = 226
        Me.picRitmo23Info.TabStop = False
        '
        'lblIoMaxima
        '
        Me.lblIoMaxima.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblIoMaxima.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIoMaxima.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIoMaxima.Location = New System.Drawing.Point(160, 172)
        Me.lblIoMaxima.Name = "lblIoMaxima"
        Me.lblIoMaxima.Size = New System.Drawing.Size(127, 22)
        Me.lblIoMaxima.TabIndex = 220
        Me.lblIoMaxima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 19)
        Me.Label5.TabIndex = 219
        Me.Label5.Text = "Io máxima (Cd)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbConfProPanelesSolares
        '
        Me.cmbConfProPanelesSolares.AllowDropDownResize = False
        Me.cmbConfProPanelesSolares.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbConfProPanelesSolares.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProPanelesSolares.Location = New System.Drawing.Point(160, 93)
        Me.cmbConfProPanelesSolares.Name = "cmbConfProPanelesSolares"
        Me.cmbConfProPanelesSolares.Padding = New System.Windows.Forms.Padding(7, 7, 0, 0)
        Me.cmbConfProPanelesSolares.Size = New System.Drawing.Size(127, 22)
        Me.cmbConfProPanelesSolares.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbConfProPanelesSolares.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbConfProPanelesSolares.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbConfProPanelesSolares.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProPanelesSolares.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProPanelesSolares.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbConfProPanelesSolares.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProPanelesSolares.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProPanelesSolares.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbConfProPanelesSolares.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProPanelesSolares.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbConfProPanelesSolares.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProPanelesSolares.TabIndex = 0
        '
        'cmbConfProColor
        '
        Me.cmbConfProColor.AllowDropDownResize = False
        Me.cmbConfProColor.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbConfProColor.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProColor.Location = New System.Drawing.Point(160, 119)
        Me.cmbConfProColor.Name = "cmbConfProColor"
        Me.cmbConfProColor.Size = New System.Drawing.Size(127, 22)
        Me.cmbConfProColor.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbConfProColor.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbConfProColor.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbConfProColor.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProColor.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProColor.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbConfProColor.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProColor.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProColor.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbConfProColor.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProColor.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbConfProColor.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProColor.TabIndex = 1
        '
        'cmbConfProDivergencia
        '
        Me.cmbConfProDivergencia.AllowDropDownResize = False
        Me.cmbConfProDivergencia.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbConfProDivergencia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProDivergencia.Location = New System.Drawing.Point(160, 146)
        Me.cmbConfProDivergencia.Name = "cmbConfProDivergencia"
        Me.cmbConfProDivergencia.Size = New System.Drawing.Size(127, 22)
        Me.cmbConfProDivergencia.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbConfProDivergencia.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbConfProDivergencia.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbConfProDivergencia.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProDivergencia.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProDivergencia.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbConfProDivergencia.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProDivergencia.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbConfProDivergencia.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbConfProDivergencia.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProDivergencia.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbConfProDivergencia.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbConfProDivergencia.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(109, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 19)
        Me.Label1.TabIndex = 197
        Me.Label1.Text = "Color"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(63, 148)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(92, 19)
        Me.Label17.TabIndex = 195
        Me.Label17.Text = "Divergencia"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(41, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 19)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "Modelo baliza"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picExisteNota
        '
        Me.picExisteNota.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picExisteNota.Image = My.Resources.Resources.picExclamation
        Me.picExisteNota.Location = New System.Drawing.Point(328, 242)
        Me.picExisteNota.Name = "picExisteNota"
        Me.picExisteNota.Size = New System.Drawing.Size(22, 29)
        Me.picExisteNota.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picExisteNota.TabIndex = 244
        Me.picExisteNota.TabStop = False
        Me.picExisteNota.Visible = False
        '
        'btnEscribirFicheroPro
        '
        Me.btnEscribirFicheroPro.AccessibleName = "Button"
        Me.btnEscribirFicheroPro.BackColor = System.Drawing.Color.White
        Me.btnEscribirFicheroPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscribirFicheroPro.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnEscribirFicheroPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFicheroPro.Location = New System.Drawing.Point(614, 463)
        Me.btnEscribirFicheroPro.Name = "btnEscribirFicheroPro"
        Me.btnEscribirFicheroPro.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnEscribirFicheroPro.Size = New System.Drawing.Size(124, 23)
        Me.btnEscribirFicheroPro.Style.BackColor = System.Drawing.Color.White
        Me.btnEscribirFicheroPro.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnEscribirFicheroPro.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFicheroPro.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFicheroPro.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEscribirFicheroPro.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnEscribirFicheroPro.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnEscribirFicheroPro.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnEscribirFicheroPro.TabIndex = 20
        Me.btnEscribirFicheroPro.Text = "Escribir Fichero"
        Me.btnEscribirFicheroPro.UseVisualStyleBackColor = False
        '
        'txtProPartNumber
        '
        Me.txtProPartNumber.BackColor = System.Drawing.Color.White
        Me.txtProPartNumber.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtProPartNumber.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtProPartNumber.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProPartNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProPartNumber.CanApplyTheme = False
        Me.txtProPartNumber.CanOverrideStyle = True
        Me.txtProPartNumber.CornerRadius = 3
        Me.txtProPartNumber.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtProPartNumber.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProPartNumber.Location = New System.Drawing.Point(433, 370)
        Me.txtProPartNumber.Margin = New System.Windows.Forms.Padding(5)
        Me.txtProPartNumber.MaxLength = 20
        Me.txtProPartNumber.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProPartNumber.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtProPartNumber.Name = "txtProPartNumber"
        Me.txtProPartNumber.Size = New System.Drawing.Size(211, 22)
        Me.txtProPartNumber.Style = CType(3, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.txtProPartNumber.TabIndex = 15
        Me.txtProPartNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProPartNumber.ThemeName = "Metro"
        Me.txtProPartNumber.ThemesEnabled = False
        Me.txtProPartNumber.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtProPartNumber.ThemeStyle.CornerRadius = 3
        Me.txtProPartNumber.UseBorderColorOnFocus = True
        '
        'btnLeerFicheroPro
        '
        Me.btnLeerFicheroPro.AccessibleName = "Button"
        Me.btnLeerFicheroPro.BackColor = System.Drawing.Color.White
        Me.btnLeerFicheroPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerFicheroPro.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnLeerFicheroPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFicheroPro.Location = New System.Drawing.Point(477, 463)
        Me.btnLeerFicheroPro.Name = "btnLeerFicheroPro"
        Me.btnLeerFicheroPro.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnLeerFicheroPro.Size = New System.Drawing.Size(124, 23)
        Me.btnLeerFicheroPro.Style.BackColor = System.Drawing.Color.White
        Me.btnLeerFicheroPro.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnLeerFicheroPro.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFicheroPro.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFicheroPro.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLeerFicheroPro.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnLeerFicheroPro.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnLeerFicheroPro.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnLeerFicheroPro.TabIndex = 19
        Me.btnLeerFicheroPro.Text = "Leer Fichero"
        Me.btnLeerFicheroPro.UseVisualStyleBackColor = False
        '
        'btnShowConsola
        '
        Me.btnShowConsola.AccessibleName = "Button"
        Me.btnShowConsola.BackColor = System.Drawing.Color.White
        Me.btnShowConsola.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowConsola.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnShowConsola.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnShowConsola.Location = New System.Drawing.Point(477, 421)
        Me.btnShowConsola.Name = "btnShowConsola"
        Me.btnShowConsola.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnShowConsola.Size = New System.Drawing.Size(124, 23)
        Me.btnShowConsola.Style.BackColor = System.Drawing.Color.White
        Me.btnShowConsola.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnShowConsola.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnShowConsola.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnShowConsola.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShowConsola.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnShowConsola.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnShowConsola.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnShowConsola.TabIndex = 21
        Me.btnShowConsola.Text = "Consola"
        Me.btnShowConsola.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblProRitmo23Activo)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.lblProRitmo23Iefectiva)
        Me.Panel1.Controls.Add(Me.lblProRitmo23Alcance)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Location = New System.Drawing.Point(665, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(206, 81)
        Me.Panel1.TabIndex = 229
        '
        'lblProRitmo23Activo
        '
        Me.lblProRitmo23Activo.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProRitmo23Activo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProRitmo23Activo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProRitmo23Activo.Location = New System.Drawing.Point(12, 49)
        Me.lblProRitmo23Activo.Name = "lblProRitmo23Activo"
        Me.lblProRitmo23Activo.Size = New System.Drawing.Size(56, 22)
        Me.lblProRitmo23Activo.TabIndex = 231
        Me.lblProRitmo23Activo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 14)
        Me.Label19.TabIndex = 230
        Me.Label19.Text = "Activo"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProRitmo23Iefectiva
        '
        Me.lblProRitmo23Iefectiva.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProRitmo23Iefectiva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProRitmo23Iefectiva.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProRitmo23Iefectiva.Location = New System.Drawing.Point(138, 49)
        Me.lblProRitmo23Iefectiva.Name = "lblProRitmo23Iefectiva"
        Me.lblProRitmo23Iefectiva.Size = New System.Drawing.Size(56, 22)
        Me.lblProRitmo23Iefectiva.TabIndex = 229
        Me.lblProRitmo23Iefectiva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProRitmo23Alcance
        '
        Me.lblProRitmo23Alcance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProRitmo23Alcance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProRitmo23Alcance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProRitmo23Alcance.Location = New System.Drawing.Point(75, 49)
        Me.lblProRitmo23Alcance.Name = "lblProRitmo23Alcance"
        Me.lblProRitmo23Alcance.Size = New System.Drawing.Size(56, 22)
        Me.lblProRitmo23Alcance.TabIndex = 228
        Me.lblProRitmo23Alcance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(138, 34)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 14)
        Me.Label25.TabIndex = 224
        Me.Label25.Text = "I efectiva"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(74, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 14)
        Me.Label26.TabIndex = 223
        Me.Label26.Text = "Alcance"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(10, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(191, 33)
        Me.Label29.TabIndex = 220
        Me.Label29.Text = "En caso de error en la baliza, se cargará el ritmo 23 (0 si ok)"
        '
        'pnlCalculos
        '
        Me.pnlCalculos.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.pnlCalculos.Controls.Add(Me.nudProFenvejecimiento)
        Me.pnlCalculos.Controls.Add(Me.lblProVmpp)
        Me.pnlCalculos.Controls.Add(Me.lblProOrientacion)
        Me.pnlCalculos.Controls.Add(Me.lblProPotenciaSolar)
        Me.pnlCalculos.Controls.Add(Me.Label12)
        Me.pnlCalculos.Controls.Add(Me.lblProPotenciaLed)
        Me.pnlCalculos.Controls.Add(Me.lblProTensionBaliza)
        Me.pnlCalculos.Controls.Add(Me.Label20)
        Me.pnlCalculos.Controls.Add(Me.Label11)
        Me.pnlCalculos.Controls.Add(Me.Label10)
        Me.pnlCalculos.Controls.Add(Me.Label9)
        Me.pnlCalculos.Controls.Add(Me.Label8)
        Me.pnlCalculos.Controls.Add(Me.Label6)
        Me.pnlCalculos.Location = New System.Drawing.Point(394, 29)
        Me.pnlCalculos.Name = "pnlCalculos"
        Me.pnlCalculos.Size = New System.Drawing.Size(188, 163)
        Me.pnlCalculos.TabIndex = 228
        '
        'nudProFenvejecimiento
        '
        Me.nudProFenvejecimiento.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.nudProFenvejecimiento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudProFenvejecimiento.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProFenvejecimiento.Location = New System.Drawing.Point(122, 136)
        Me.nudProFenvejecimiento.Name = "nudProFenvejecimiento"
        Me.nudProFenvejecimiento.Size = New System.Drawing.Size(56, 22)
        Me.nudProFenvejecimiento.TabIndex = 231
        Me.nudProFenvejecimiento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProVmpp
        '
        Me.lblProVmpp.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProVmpp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProVmpp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProVmpp.Location = New System.Drawing.Point(122, 65)
        Me.lblProVmpp.Name = "lblProVmpp"
        Me.lblProVmpp.Size = New System.Drawing.Size(56, 22)
        Me.lblProVmpp.TabIndex = 227
        Me.lblProVmpp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProOrientacion
        '
        Me.lblProOrientacion.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProOrientacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProOrientacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProOrientacion.Location = New System.Drawing.Point(122, 41)
        Me.lblProOrientacion.Name = "lblProOrientacion"
        Me.lblProOrientacion.Size = New System.Drawing.Size(56, 22)
        Me.lblProOrientacion.TabIndex = 226
        Me.lblProOrientacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProPotenciaSolar
        '
        Me.lblProPotenciaSolar.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProPotenciaSolar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProPotenciaSolar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPotenciaSolar.Location = New System.Drawing.Point(122, 18)
        Me.lblProPotenciaSolar.Name = "lblProPotenciaSolar"
        Me.lblProPotenciaSolar.Size = New System.Drawing.Size(56, 22)
        Me.lblProPotenciaSolar.TabIndex = 225
        Me.lblProPotenciaSolar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(104, 14)
        Me.Label12.TabIndex = 230
        Me.Label12.Text = "Valores de tablas:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProPotenciaLed
        '
        Me.lblProPotenciaLed.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProPotenciaLed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProPotenciaLed.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProPotenciaLed.Location = New System.Drawing.Point(122, 112)
        Me.lblProPotenciaLed.Name = "lblProPotenciaLed"
        Me.lblProPotenciaLed.Size = New System.Drawing.Size(56, 22)
        Me.lblProPotenciaLed.TabIndex = 229
        Me.lblProPotenciaLed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProTensionBaliza
        '
        Me.lblProTensionBaliza.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblProTensionBaliza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblProTensionBaliza.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProTensionBaliza.Location = New System.Drawing.Point(122, 88)
        Me.lblProTensionBaliza.Name = "lblProTensionBaliza"
        Me.lblProTensionBaliza.Size = New System.Drawing.Size(56, 22)
        Me.lblProTensionBaliza.TabIndex = 228
        Me.lblProTensionBaliza.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 14)
        Me.Label20.TabIndex = 224
        Me.Label20.Text = "F. envejecimiento"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 14)
        Me.Label11.TabIndex = 224
        Me.Label11.Text = "Potencia led"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 14)
        Me.Label10.TabIndex = 223
        Me.Label10.Text = "Tension baliza"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 14)
        Me.Label9.TabIndex = 222
        Me.Label9.Text = "Vmpp (V)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 14)
        Me.Label8.TabIndex = 221
        Me.Label8.Text = "Orientacion"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 14)
        Me.Label6.TabIndex = 220
        Me.Label6.Text = "Potencia solar (W)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnConfigProEscribirBaliza
        '
        Me.btnConfigProEscribirBaliza.AccessibleName = "Button"
        Me.btnConfigProEscribirBaliza.AllowWrapText = True
        Me.btnConfigProEscribirBaliza.BackColor = System.Drawing.Color.White
        Me.btnConfigProEscribirBaliza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfigProEscribirBaliza.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigProEscribirBaliza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfigProEscribirBaliza.Location = New System.Drawing.Point(751, 440)
        Me.btnConfigProEscribirBaliza.Name = "btnConfigProEscribirBaliza"
        Me.btnConfigProEscribirBaliza.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnConfigProEscribirBaliza.Size = New System.Drawing.Size(120, 46)
        Me.btnConfigProEscribirBaliza.Style.BackColor = System.Drawing.Color.White
        Me.btnConfigProEscribirBaliza.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfigProEscribirBaliza.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfigProEscribirBaliza.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfigProEscribirBaliza.Style.HoverBackColor = System.Drawing.Color.Red
        Me.btnConfigProEscribirBaliza.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnConfigProEscribirBaliza.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfigProEscribirBaliza.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnConfigProEscribirBaliza.TabIndex = 18
        Me.btnConfigProEscribirBaliza.Text = "Grabar configuración Pro"
        Me.btnConfigProEscribirBaliza.UseVisualStyleBackColor = False
        '
        'txtProNsBaliza
        '
        Me.txtProNsBaliza.BackColor = System.Drawing.Color.White
        Me.txtProNsBaliza.BeforeTouchSize = New System.Drawing.Size(156, 22)
        Me.txtProNsBaliza.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtProNsBaliza.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProNsBaliza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProNsBaliza.CanApplyTheme = False
        Me.txtProNsBaliza.CanOverrideStyle = True
        Me.txtProNsBaliza.CornerRadius = 3
        Me.txtProNsBaliza.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtProNsBaliza.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProNsBaliza.Location = New System.Drawing.Point(488, 343)
        Me.txtProNsBaliza.Margin = New System.Windows.Forms.Padding(5)
        Me.txtProNsBaliza.MaxLength = 8
        Me.txtProNsBaliza.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtProNsBaliza.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtProNsBaliza.Name = "txtProNsBaliza"
        Me.txtProNsBaliza.Size = New System.Drawing.Size(156, 22)
        Me.txtProNsBaliza.Style = CType(3, Syncfusion.Windows.Forms.Tools.TextBoxExt.theme)
        Me.txtProNsBaliza.TabIndex = 14
        Me.txtProNsBaliza.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtProNsBaliza.ThemeName = "Metro"
        Me.txtProNsBaliza.ThemesEnabled = False
        Me.txtProNsBaliza.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtProNsBaliza.ThemeStyle.CornerRadius = 3
        Me.txtProNsBaliza.UseBorderColorOnFocus = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(363, 344)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 19)
        Me.Label3.TabIndex = 217
        Me.Label3.Text = "ns Baliza "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxGPS
        '
        Me.gboxGPS.BackColor = System.Drawing.Color.Transparent
        Me.gboxGPS.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGPS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGPS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGPS.Controls.Add(Me.Panel3)
        Me.gboxGPS.CornerRadius = 15
        Me.gboxGPS.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGPS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGPS.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGPS.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGPS.Location = New System.Drawing.Point(22, 228)
        Me.gboxGPS.Name = "gboxGPS"
        Me.gboxGPS.Size = New System.Drawing.Size(300, 203)
        Me.gboxGPS.TabIndex = 213
        Me.gboxGPS.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGPS.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGPS.ThemeStyle.BorderThickness = 3
        Me.gboxGPS.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.nudProTimeoutEfemerides)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.nudProMinutosWakeUpGps)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.nudProCalidadMinGps)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.nudProMinSatelitesSincroGps)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.nudProMinutosSleepGps)
        Me.Panel3.Location = New System.Drawing.Point(20, 25)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(251, 151)
        Me.Panel3.TabIndex = 211
        '
        'nudProTimeoutEfemerides
        '
        Me.nudProTimeoutEfemerides.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProTimeoutEfemerides.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProTimeoutEfemerides.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProTimeoutEfemerides.Location = New System.Drawing.Point(181, 115)
        Me.nudProTimeoutEfemerides.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudProTimeoutEfemerides.Name = "nudProTimeoutEfemerides"
        Me.nudProTimeoutEfemerides.Size = New System.Drawing.Size(67, 22)
        Me.nudProTimeoutEfemerides.TabIndex = 5
        Me.nudProTimeoutEfemerides.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProTimeoutEfemerides.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 108)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(169, 36)
        Me.Label18.TabIndex = 96
        Me.Label18.Text = "Timeout efemerides (min.)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProMinutosWakeUpGps
        '
        Me.nudProMinutosWakeUpGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProMinutosWakeUpGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProMinutosWakeUpGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProMinutosWakeUpGps.Location = New System.Drawing.Point(181, 3)
        Me.nudProMinutosWakeUpGps.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nudProMinutosWakeUpGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProMinutosWakeUpGps.Name = "nudProMinutosWakeUpGps"
        Me.nudProMinutosWakeUpGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProMinutosWakeUpGps.TabIndex = 0
        Me.nudProMinutosWakeUpGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProMinutosWakeUpGps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(2, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 20)
        Me.Label13.TabIndex = 91
        Me.Label13.Text = "Máx. GPS OFF (min.)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProCalidadMinGps
        '
        Me.nudProCalidadMinGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProCalidadMinGps.DecimalPlaces = 1
        Me.nudProCalidadMinGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProCalidadMinGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProCalidadMinGps.Location = New System.Drawing.Point(181, 87)
        Me.nudProCalidadMinGps.Maximum = New Decimal(New Integer() {99, 0, 0, 65536})
        Me.nudProCalidadMinGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProCalidadMinGps.Name = "nudProCalidadMinGps"
        Me.nudProCalidadMinGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProCalidadMinGps.TabIndex = 3
        Me.nudProCalidadMinGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProCalidadMinGps.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 86)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(173, 20)
        Me.Label15.TabIndex = 92
        Me.Label15.Text = "Mín. calidad GPS sincronismo"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProMinSatelitesSincroGps
        '
        Me.nudProMinSatelitesSincroGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProMinSatelitesSincroGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProMinSatelitesSincroGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProMinSatelitesSincroGps.Location = New System.Drawing.Point(182, 59)
        Me.nudProMinSatelitesSincroGps.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudProMinSatelitesSincroGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProMinSatelitesSincroGps.Name = "nudProMinSatelitesSincroGps"
        Me.nudProMinSatelitesSincroGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProMinSatelitesSincroGps.TabIndex = 2
        Me.nudProMinSatelitesSincroGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProMinSatelitesSincroGps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(173, 20)
        Me.Label16.TabIndex = 91
        Me.Label16.Text = "Mín. satélites sincronismo"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 20)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Máx. GPS ON (min.)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProMinutosSleepGps
        '
        Me.nudProMinutosSleepGps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudProMinutosSleepGps.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProMinutosSleepGps.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProMinutosSleepGps.Location = New System.Drawing.Point(181, 31)
        Me.nudProMinutosSleepGps.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nudProMinutosSleepGps.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudProMinutosSleepGps.Name = "nudProMinutosSleepGps"
        Me.nudProMinutosSleepGps.Size = New System.Drawing.Size(67, 22)
        Me.nudProMinutosSleepGps.TabIndex = 1
        Me.nudProMinutosSleepGps.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudProMinutosSleepGps.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudProAlarmaBateriaOFF
        '
        Me.nudProAlarmaBateriaOFF.DecimalPlaces = 1
        Me.nudProAlarmaBateriaOFF.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProAlarmaBateriaOFF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProAlarmaBateriaOFF.Location = New System.Drawing.Point(568, 312)
        Me.nudProAlarmaBateriaOFF.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudProAlarmaBateriaOFF.Name = "nudProAlarmaBateriaOFF"
        Me.nudProAlarmaBateriaOFF.Size = New System.Drawing.Size(76, 22)
        Me.nudProAlarmaBateriaOFF.TabIndex = 13
        Me.nudProAlarmaBateriaOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudProAlarmaBateriaON
        '
        Me.nudProAlarmaBateriaON.DecimalPlaces = 1
        Me.nudProAlarmaBateriaON.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProAlarmaBateriaON.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProAlarmaBateriaON.Location = New System.Drawing.Point(568, 285)
        Me.nudProAlarmaBateriaON.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudProAlarmaBateriaON.Name = "nudProAlarmaBateriaON"
        Me.nudProAlarmaBateriaON.Size = New System.Drawing.Size(76, 22)
        Me.nudProAlarmaBateriaON.TabIndex = 12
        Me.nudProAlarmaBateriaON.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(411, 314)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(152, 19)
        Me.Label23.TabIndex = 205
        Me.Label23.Text = "Alarma Batería OFF (V)"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(410, 287)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(153, 19)
        Me.Label24.TabIndex = 203
        Me.Label24.Text = "Alarma Batería ON (V)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProTiempoAutoSleep
        '
        Me.nudProTiempoAutoSleep.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProTiempoAutoSleep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProTiempoAutoSleep.Location = New System.Drawing.Point(568, 258)
        Me.nudProTiempoAutoSleep.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.nudProTiempoAutoSleep.Name = "nudProTiempoAutoSleep"
        Me.nudProTiempoAutoSleep.Size = New System.Drawing.Size(76, 22)
        Me.nudProTiempoAutoSleep.TabIndex = 11
        Me.nudProTiempoAutoSleep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(413, 260)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 19)
        Me.Label21.TabIndex = 201
        Me.Label21.Text = "Tiempo Auto Sleep (Min)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(360, 374)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 14)
        Me.Label22.TabIndex = 234
        Me.Label22.Text = "Part number"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxInfrarojo
        '
        Me.gboxInfrarojo.BackColor = System.Drawing.Color.Transparent
        Me.gboxInfrarojo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxInfrarojo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxInfrarojo.Controls.Add(Me.Label4)
        Me.gboxInfrarojo.Controls.Add(Me.nudProIrdaWakeUpMando)
        Me.gboxInfrarojo.CornerRadius = 15
        Me.gboxInfrarojo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxInfrarojo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxInfrarojo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.Location = New System.Drawing.Point(22, 428)
        Me.gboxInfrarojo.Name = "gboxInfrarojo"
        Me.gboxInfrarojo.Size = New System.Drawing.Size(300, 74)
        Me.gboxInfrarojo.TabIndex = 212
        Me.gboxInfrarojo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderThickness = 3
        Me.gboxInfrarojo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(63, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 31)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Wake up infrarojos"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudProIrdaWakeUpMando
        '
        Me.nudProIrdaWakeUpMando.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudProIrdaWakeUpMando.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudProIrdaWakeUpMando.Location = New System.Drawing.Point(196, 28)
        Me.nudProIrdaWakeUpMando.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudProIrdaWakeUpMando.Name = "nudProIrdaWakeUpMando"
        Me.nudProIrdaWakeUpMando.Size = New System.Drawing.Size(67, 22)
        Me.nudProIrdaWakeUpMando.TabIndex = 6
        Me.nudProIrdaWakeUpMando.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(322, 153)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(66, 19)
        Me.Label39.TabIndex = 270
        Me.Label39.Text = "Io min (%)"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.icoEditedForm.Location = New System.Drawing.Point(924, 0)
        Me.icoEditedForm.Name = "icoEditedForm"
        Me.icoEditedForm.Rotation = 0R
        Me.icoEditedForm.Size = New System.Drawing.Size(31, 34)
        Me.icoEditedForm.TabIndex = 116
        Me.icoEditedForm.UseVisualStyleBackColor = False
        Me.icoEditedForm.Visible = False
        '
        'chkProBluetoothActivo
        '
        Me.chkProBluetoothActivo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkProBluetoothActivo.Location = New System.Drawing.Point(400, 204)
        Me.chkProBluetoothActivo.Name = "chkProBluetoothActivo"
        Me.chkProBluetoothActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkProBluetoothActivo.Size = New System.Drawing.Size(182, 21)
        Me.chkProBluetoothActivo.TabIndex = 275
        Me.chkProBluetoothActivo.Text = "Bluetooth activo"
        Me.chkProBluetoothActivo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkProBluetoothActivo.UseVisualStyleBackColor = True
        '
        'frm05Configuracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(955, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.gboxConfiguracion)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm05Configuracion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxConfiguracion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxConfiguracion.ResumeLayout(False)
        Me.gboxConfiguracion.PerformLayout()
        CType(Me.nudConfProFpwm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProOffsetLuxes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picVboost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProFactorC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProFactorB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProFactorA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProTiempoAbsorcionBateria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProVrecarga, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProVflotacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProVboost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConfProTipoDestellador, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConfProHwLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRitmo23Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConfProPanelesSolares, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConfProColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbConfProDivergencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExisteNota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProPartNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlCalculos.ResumeLayout(False)
        Me.pnlCalculos.PerformLayout()
        CType(Me.txtProNsBaliza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGPS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGPS.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.nudProTimeoutEfemerides, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProMinutosWakeUpGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProCalidadMinGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProMinSatelitesSincroGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProMinutosSleepGps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProAlarmaBateriaOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProAlarmaBateriaON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudProTiempoAutoSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxInfrarojo.ResumeLayout(False)
        CType(Me.nudProIrdaWakeUpMando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
