Partial Class frm05Ritmos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.tabControl = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.tabRitmosPrincipal = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.picRitmoAviso = New System.Windows.Forms.PictureBox()
        Me.pnlRitmosEdicion = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvRitmosPersonalesEdicion = New System.Windows.Forms.DataGridView()
        Me.btnRitmosRitmosPersonalesAbrirDeFichero = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblTituloEdicionRitmos = New System.Windows.Forms.Label()
        Me.btnRitmosRitmosPersonalesGuardarEnFichero = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo = New Syncfusion.WinForms.Controls.SfButton()
        Me.picRitmoInfo = New System.Windows.Forms.PictureBox()
        Me.txtRitmoInfoColor = New System.Windows.Forms.Label()
        Me.txtRitmoInfoDivergencia = New System.Windows.Forms.Label()
        Me.btnRitmosVerificar = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlAuxiliarTabla = New System.Windows.Forms.Panel()
        Me.pnlRitmosPRO = New System.Windows.Forms.Panel()
        Me.cmbRitmoVersionTabla = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.btnRitmosLeerRitmosDeDispositivo = New FontAwesome.Sharp.IconButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnRitmosEscribirRitimosEnDispositivo = New FontAwesome.Sharp.IconButton()
        Me.picGif = New System.Windows.Forms.PictureBox()
        Me.pnlAvisoCargandoTabla = New System.Windows.Forms.Panel()
        Me.pnlIn = New System.Windows.Forms.Panel()
        Me.btnCancelarDescargaRitmos = New Syncfusion.WinForms.Controls.SfButton()
        Me.progressBar = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.lblAvisoRecalcular = New System.Windows.Forms.Label()
        Me.lblAvisoMensaje = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.pnlPopUp = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPopUpCancelar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnPopUp_PasoSiguiente = New Syncfusion.WinForms.Controls.SfButton()
        Me.lblMensajeExtra = New System.Windows.Forms.Label()
        Me.pnlPopUpOpciones = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.rbtCalcularAlcance = New System.Windows.Forms.RadioButton()
        Me.rbtCerrar = New System.Windows.Forms.RadioButton()
        Me.lblPopUpResultado = New System.Windows.Forms.Label()
        Me.lblPopUpCadenaConfiguracion = New System.Windows.Forms.Label()
        Me.lblTituloPanel = New System.Windows.Forms.Label()
        Me.cmbLatitud = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.picRitmoColor = New System.Windows.Forms.PictureBox()
        Me.nudRitmosLatitud = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAuxMN = New System.Windows.Forms.Label()
        Me.btnRitmosFiltrarDestellos = New FontAwesome.Sharp.IconButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nudRitmoAlcanceCandelas = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudRitmoHorasPico = New System.Windows.Forms.NumericUpDown()
        Me.nudRitmoSeleccionado = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblColor = New System.Windows.Forms.Label()
        Me.nudRitmoAlcanceMillas = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnRitmoAjusteAlcance = New FontAwesome.Sharp.IconButton()
        Me.btnRitmosMostrarTodosRitmos = New FontAwesome.Sharp.IconButton()
        Me.dgvRitmos = New System.Windows.Forms.DataGridView()
        Me.txtRitmosVersionTabla = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.btnRitmosPersonalesEdicion = New Syncfusion.WinForms.Controls.SfButton()
        Me.tabRitmosPower = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.gboxAlarmaTemperatura = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudPowerAlTemp_Atenuacion = New System.Windows.Forms.NumericUpDown()
        Me.chkPowerAlTemp_Atenuacion = New System.Windows.Forms.CheckBox()
        Me.nudPowerAlarmaTemperatura = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gboxAlarmaBateria = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.chkPowerAlBat_GPS = New System.Windows.Forms.CheckBox()
        Me.chkPowerAlBat_BT = New System.Windows.Forms.CheckBox()
        Me.nudPowerAlBat_Atenuacion = New System.Windows.Forms.NumericUpDown()
        Me.chkPowerAlBat_Atenuacion = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GradientPanelExt1 = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.gboxPowerInformacion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.nudRitmoCeroActivado = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPowerBateriaAh = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPowerPWM = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.tabRitmosLog = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.rtxtLogRitmos = New System.Windows.Forms.RichTextBox()
        Me.btnRitmosBorrarLog = New FontAwesome.Sharp.IconButton()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.pnlFondoAzul = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TabPageAdv3 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.IconButton14 = New FontAwesome.Sharp.IconButton()
        Me.pnlFondoBajo = New System.Windows.Forms.Panel()
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabControl.SuspendLayout()
        Me.tabRitmosPrincipal.SuspendLayout()
        CType(Me.picRitmoAviso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmosEdicion.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvRitmosPersonalesEdicion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRitmoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRitmosPRO.SuspendLayout()
        CType(Me.cmbRitmoVersionTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAvisoCargandoTabla.SuspendLayout()
        Me.pnlIn.SuspendLayout()
        CType(Me.progressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPopUp.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlPopUpOpciones.SuspendLayout()
        CType(Me.cmbLatitud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRitmoColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmosLatitud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceCandelas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoHorasPico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoSeleccionado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRitmoAlcanceMillas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRitmos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRitmosVersionTabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRitmosPower.SuspendLayout()
        CType(Me.gboxAlarmaTemperatura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAlarmaTemperatura.SuspendLayout()
        CType(Me.nudPowerAlTemp_Atenuacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPowerAlarmaTemperatura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxAlarmaBateria.SuspendLayout()
        CType(Me.nudPowerAlBat_Atenuacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxPowerInformacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxPowerInformacion.SuspendLayout()
        CType(Me.nudRitmoCeroActivado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerBateriaAh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPowerPWM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRitmosLog.SuspendLayout()
        Me.pnlFondoAzul.SuspendLayout()
        Me.TabPageAdv3.SuspendLayout()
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
        Me.lblTitulo.TabIndex = 52
        Me.lblTitulo.Text = "RITMOS / POWER"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'tabControl
        '
        Me.tabControl.ActiveTabColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabControl.BackColor = System.Drawing.Color.White
        Me.tabControl.BeforeTouchSize = New System.Drawing.Size(856, 546)
        Me.tabControl.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabControl.BorderWidth = 0
        Me.tabControl.Controls.Add(Me.tabRitmosPrincipal)
        Me.tabControl.Controls.Add(Me.tabRitmosPower)
        Me.tabControl.Controls.Add(Me.tabRitmosLog)
        Me.tabControl.FixedSingleBorderColor = System.Drawing.Color.White
        Me.tabControl.FocusOnTabClick = False
        Me.tabControl.HotTrack = True
        Me.tabControl.ItemSize = New System.Drawing.Size(250, 30)
        Me.tabControl.LevelTextAndImage = True
        Me.tabControl.Location = New System.Drawing.Point(1, 1)
        Me.tabControl.Multiline = True
        Me.tabControl.Name = "tabControl"
        Me.tabControl.Size = New System.Drawing.Size(856, 546)
        Me.tabControl.TabIndex = 95
        Me.tabControl.TextAlignment = System.Drawing.StringAlignment.Near
        Me.tabControl.ThemeName = ""
        Me.tabControl.ThemesEnabled = True
        Me.tabControl.ThemeStyle.BackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.BorderFillColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.DisabledTabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.EditableTabStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.PrimitiveButtonStyle.DisabledNextPageImage = Nothing
        Me.tabControl.ThemeStyle.TabPanelBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.ActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.ActiveFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.ActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledActiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverActiveForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.HoverInactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.InactiveBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveCloseButtonForeColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.InactiveFont = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.ThemeStyle.TabStyle.InactiveForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonBackColor = System.Drawing.Color.White
        Me.tabControl.ThemeStyle.TabStyle.PressedCloseButtonForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabControl.ThemeStyle.TabStyle.SeparatorColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'tabRitmosPrincipal
        '
        Me.tabRitmosPrincipal.Controls.Add(Me.picRitmoAviso)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlRitmosEdicion)
        Me.tabRitmosPrincipal.Controls.Add(Me.picRitmoInfo)
        Me.tabRitmosPrincipal.Controls.Add(Me.txtRitmoInfoColor)
        Me.tabRitmosPrincipal.Controls.Add(Me.txtRitmoInfoDivergencia)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosVerificar)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlAuxiliarTabla)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlRitmosPRO)
        Me.tabRitmosPrincipal.Controls.Add(Me.picGif)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlAvisoCargandoTabla)
        Me.tabRitmosPrincipal.Controls.Add(Me.pnlPopUp)
        Me.tabRitmosPrincipal.Controls.Add(Me.cmbLatitud)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label8)
        Me.tabRitmosPrincipal.Controls.Add(Me.picRitmoColor)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmosLatitud)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label3)
        Me.tabRitmosPrincipal.Controls.Add(Me.lblAuxMN)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosFiltrarDestellos)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label17)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoAlcanceCandelas)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label1)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoHorasPico)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoSeleccionado)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label19)
        Me.tabRitmosPrincipal.Controls.Add(Me.lblColor)
        Me.tabRitmosPrincipal.Controls.Add(Me.nudRitmoAlcanceMillas)
        Me.tabRitmosPrincipal.Controls.Add(Me.Label12)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmoAjusteAlcance)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosMostrarTodosRitmos)
        Me.tabRitmosPrincipal.Controls.Add(Me.dgvRitmos)
        Me.tabRitmosPrincipal.Controls.Add(Me.txtRitmosVersionTabla)
        Me.tabRitmosPrincipal.Controls.Add(Me.btnRitmosPersonalesEdicion)
        Me.tabRitmosPrincipal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabRitmosPrincipal.Image = Nothing
        Me.tabRitmosPrincipal.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabRitmosPrincipal.Location = New System.Drawing.Point(2, 34)
        Me.tabRitmosPrincipal.Name = "tabRitmosPrincipal"
        Me.tabRitmosPrincipal.ShowCloseButton = True
        Me.tabRitmosPrincipal.Size = New System.Drawing.Size(852, 510)
        Me.tabRitmosPrincipal.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabRitmosPrincipal.TabForeColor = System.Drawing.Color.White
        Me.tabRitmosPrincipal.TabIndex = 1
        Me.tabRitmosPrincipal.Text = "RITMOS DE DESTELLOS"
        Me.tabRitmosPrincipal.ThemesEnabled = False
        '
        'picRitmoAviso
        '
        Me.picRitmoAviso.Image = My.Resources.Resources.picExclamation
        Me.picRitmoAviso.Location = New System.Drawing.Point(0, 81)
        Me.picRitmoAviso.Name = "picRitmoAviso"
        Me.picRitmoAviso.Size = New System.Drawing.Size(22, 29)
        Me.picRitmoAviso.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRitmoAviso.TabIndex = 246
        Me.picRitmoAviso.TabStop = False
        Me.picRitmoAviso.Visible = False
        '
        'pnlRitmosEdicion
        '
        Me.pnlRitmosEdicion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRitmosEdicion.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlRitmosEdicion.Controls.Add(Me.Panel3)
        Me.pnlRitmosEdicion.Location = New System.Drawing.Point(10, 119)
        Me.pnlRitmosEdicion.Name = "pnlRitmosEdicion"
        Me.pnlRitmosEdicion.Size = New System.Drawing.Size(239, 112)
        Me.pnlRitmosEdicion.TabIndex = 225
        Me.pnlRitmosEdicion.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.btnCerrar2)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.dgvRitmosPersonalesEdicion)
        Me.Panel3.Controls.Add(Me.btnRitmosRitmosPersonalesAbrirDeFichero)
        Me.Panel3.Controls.Add(Me.lblTituloEdicionRitmos)
        Me.Panel3.Controls.Add(Me.btnRitmosRitmosPersonalesGuardarEnFichero)
        Me.Panel3.Controls.Add(Me.btnRitmosRitmosPersonalesLeerDeDispositivo)
        Me.Panel3.Controls.Add(Me.btnRitmosRitimosPersonalesEscribirEnDispositivo)
        Me.Panel3.Location = New System.Drawing.Point(8, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(223, 100)
        Me.Panel3.TabIndex = 0
        '
        'btnCerrar2
        '
        Me.btnCerrar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar2.AutoEllipsis = True
        Me.btnCerrar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrar2.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnCerrar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCerrar2.FlatAppearance.BorderSize = 0
        Me.btnCerrar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCerrar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar2.ForeColor = System.Drawing.Color.White
        Me.btnCerrar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar2.IconColor = System.Drawing.Color.White
        Me.btnCerrar2.IconSize = 35
        Me.btnCerrar2.Location = New System.Drawing.Point(197, -1)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(23, 23)
        Me.btnCerrar2.TabIndex = 226
        Me.btnCerrar2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(309, 14)
        Me.Label2.TabIndex = 225
        Me.Label2.Text = "Información: Doble clic sobre una celda para su edición."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgvRitmosPersonalesEdicion
        '
        Me.dgvRitmosPersonalesEdicion.AllowUserToAddRows = False
        Me.dgvRitmosPersonalesEdicion.AllowUserToDeleteRows = False
        Me.dgvRitmosPersonalesEdicion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRitmosPersonalesEdicion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvRitmosPersonalesEdicion.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvRitmosPersonalesEdicion.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersHeight = 30
        Me.dgvRitmosPersonalesEdicion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvRitmosPersonalesEdicion.EnableHeadersVisualStyles = False
        Me.dgvRitmosPersonalesEdicion.GridColor = System.Drawing.Color.Silver
        Me.dgvRitmosPersonalesEdicion.Location = New System.Drawing.Point(27, 56)
        Me.dgvRitmosPersonalesEdicion.MultiSelect = False
        Me.dgvRitmosPersonalesEdicion.Name = "dgvRitmosPersonalesEdicion"
        Me.dgvRitmosPersonalesEdicion.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvRitmosPersonalesEdicion.RowHeadersVisible = False
        Me.dgvRitmosPersonalesEdicion.RowHeadersWidth = 4
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(179, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmosPersonalesEdicion.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRitmosPersonalesEdicion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRitmosPersonalesEdicion.ShowCellErrors = False
        Me.dgvRitmosPersonalesEdicion.ShowEditingIcon = False
        Me.dgvRitmosPersonalesEdicion.ShowRowErrors = False
        Me.dgvRitmosPersonalesEdicion.Size = New System.Drawing.Size(169, 0)
        Me.dgvRitmosPersonalesEdicion.TabIndex = 224
        '
        'btnRitmosRitmosPersonalesAbrirDeFichero
        '
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.AccessibleName = "Button"
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Location = New System.Drawing.Point(-174, 63)
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Name = "btnRitmosRitmosPersonalesAbrirDeFichero"
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.TabIndex = 223
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.Text = "Abrir archivo de ritmos"
        Me.btnRitmosRitmosPersonalesAbrirDeFichero.UseVisualStyleBackColor = False
        '
        'lblTituloEdicionRitmos
        '
        Me.lblTituloEdicionRitmos.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTituloEdicionRitmos.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTituloEdicionRitmos.Font = New System.Drawing.Font("Audiowide", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloEdicionRitmos.ForeColor = System.Drawing.Color.White
        Me.lblTituloEdicionRitmos.Location = New System.Drawing.Point(0, 0)
        Me.lblTituloEdicionRitmos.Name = "lblTituloEdicionRitmos"
        Me.lblTituloEdicionRitmos.Size = New System.Drawing.Size(223, 25)
        Me.lblTituloEdicionRitmos.TabIndex = 53
        Me.lblTituloEdicionRitmos.Text = "EDICIÓN DE RITMOS PERSONALES"
        Me.lblTituloEdicionRitmos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRitmosRitmosPersonalesGuardarEnFichero
        '
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.AccessibleName = "Button"
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Location = New System.Drawing.Point(24, 63)
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Name = "btnRitmosRitmosPersonalesGuardarEnFichero"
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.TabIndex = 222
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.Text = "Guardar archivo de ritmos"
        Me.btnRitmosRitmosPersonalesGuardarEnFichero.UseVisualStyleBackColor = False
        '
        'btnRitmosRitmosPersonalesLeerDeDispositivo
        '
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.AccessibleName = "Button"
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Location = New System.Drawing.Point(27, 63)
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Name = "btnRitmosRitmosPersonalesLeerDeDispositivo"
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.TabIndex = 222
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.Text = "Leer ritmos de baliza"
        Me.btnRitmosRitmosPersonalesLeerDeDispositivo.UseVisualStyleBackColor = False
        '
        'btnRitmosRitimosPersonalesEscribirEnDispositivo
        '
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.AccessibleName = "Button"
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Location = New System.Drawing.Point(224, 63)
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Name = "btnRitmosRitimosPersonalesEscribirEnDispositivo"
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Size = New System.Drawing.Size(171, 30)
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.TabIndex = 222
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.Text = "Grabar ritmos en baliza"
        Me.btnRitmosRitimosPersonalesEscribirEnDispositivo.UseVisualStyleBackColor = False
        '
        'picRitmoInfo
        '
        Me.picRitmoInfo.Image = My.Resources.Resources.icoAweInfo
        Me.picRitmoInfo.Location = New System.Drawing.Point(25, 81)
        Me.picRitmoInfo.Name = "picRitmoInfo"
        Me.picRitmoInfo.Size = New System.Drawing.Size(30, 29)
        Me.picRitmoInfo.TabIndex = 224
        Me.picRitmoInfo.TabStop = False
        '
        'txtRitmoInfoColor
        '
        Me.txtRitmoInfoColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRitmoInfoColor.AutoSize = True
        Me.txtRitmoInfoColor.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRitmoInfoColor.Location = New System.Drawing.Point(699, 17)
        Me.txtRitmoInfoColor.Name = "txtRitmoInfoColor"
        Me.txtRitmoInfoColor.Size = New System.Drawing.Size(13, 14)
        Me.txtRitmoInfoColor.TabIndex = 223
        Me.txtRitmoInfoColor.Text = "--"
        Me.txtRitmoInfoColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRitmoInfoDivergencia
        '
        Me.txtRitmoInfoDivergencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRitmoInfoDivergencia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRitmoInfoDivergencia.Location = New System.Drawing.Point(764, 55)
        Me.txtRitmoInfoDivergencia.Name = "txtRitmoInfoDivergencia"
        Me.txtRitmoInfoDivergencia.Size = New System.Drawing.Size(28, 19)
        Me.txtRitmoInfoDivergencia.TabIndex = 214
        Me.txtRitmoInfoDivergencia.Text = "-"
        Me.txtRitmoInfoDivergencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnRitmosVerificar
        '
        Me.btnRitmosVerificar.AccessibleName = "Button"
        Me.btnRitmosVerificar.BackColor = System.Drawing.Color.Red
        Me.btnRitmosVerificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosVerificar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRitmosVerificar.ForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Location = New System.Drawing.Point(201, 81)
        Me.btnRitmosVerificar.Name = "btnRitmosVerificar"
        Me.btnRitmosVerificar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosVerificar.Size = New System.Drawing.Size(75, 30)
        Me.btnRitmosVerificar.Style.BackColor = System.Drawing.Color.Red
        Me.btnRitmosVerificar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosVerificar.Style.ForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosVerificar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosVerificar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosVerificar.TabIndex = 127
        Me.btnRitmosVerificar.Text = "Confirmar"
        Me.btnRitmosVerificar.UseVisualStyleBackColor = False
        '
        'pnlAuxiliarTabla
        '
        Me.pnlAuxiliarTabla.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlAuxiliarTabla.Location = New System.Drawing.Point(8, 5)
        Me.pnlAuxiliarTabla.Name = "pnlAuxiliarTabla"
        Me.pnlAuxiliarTabla.Size = New System.Drawing.Size(20, 15)
        Me.pnlAuxiliarTabla.TabIndex = 221
        Me.pnlAuxiliarTabla.Visible = False
        '
        'pnlRitmosPRO
        '
        Me.pnlRitmosPRO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRitmosPRO.Controls.Add(Me.cmbRitmoVersionTabla)
        Me.pnlRitmosPRO.Controls.Add(Me.btnRitmosLeerRitmosDeDispositivo)
        Me.pnlRitmosPRO.Controls.Add(Me.Label6)
        Me.pnlRitmosPRO.Controls.Add(Me.btnRitmosEscribirRitimosEnDispositivo)
        Me.pnlRitmosPRO.Location = New System.Drawing.Point(553, 77)
        Me.pnlRitmosPRO.Name = "pnlRitmosPRO"
        Me.pnlRitmosPRO.Size = New System.Drawing.Size(289, 36)
        Me.pnlRitmosPRO.TabIndex = 220
        Me.pnlRitmosPRO.Visible = False
        '
        'cmbRitmoVersionTabla
        '
        Me.cmbRitmoVersionTabla.AllowDropDownResize = False
        Me.cmbRitmoVersionTabla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRitmoVersionTabla.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbRitmoVersionTabla.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.Location = New System.Drawing.Point(87, 8)
        Me.cmbRitmoVersionTabla.Name = "cmbRitmoVersionTabla"
        Me.cmbRitmoVersionTabla.Size = New System.Drawing.Size(121, 22)
        Me.cmbRitmoVersionTabla.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbRitmoVersionTabla.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRitmoVersionTabla.TabIndex = 211
        '
        'btnRitmosLeerRitmosDeDispositivo
        '
        Me.btnRitmosLeerRitmosDeDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosLeerRitmosDeDispositivo.AutoEllipsis = True
        Me.btnRitmosLeerRitmosDeDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosLeerRitmosDeDispositivo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosLeerRitmosDeDispositivo.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosLeerRitmosDeDispositivo.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosLeerRitmosDeDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.IconChar = FontAwesome.Sharp.IconChar.Readme
        Me.btnRitmosLeerRitmosDeDispositivo.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosLeerRitmosDeDispositivo.IconSize = 25
        Me.btnRitmosLeerRitmosDeDispositivo.Location = New System.Drawing.Point(216, 6)
        Me.btnRitmosLeerRitmosDeDispositivo.Name = "btnRitmosLeerRitmosDeDispositivo"
        Me.btnRitmosLeerRitmosDeDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosLeerRitmosDeDispositivo.Rotation = 0R
        Me.btnRitmosLeerRitmosDeDispositivo.Size = New System.Drawing.Size(27, 27)
        Me.btnRitmosLeerRitmosDeDispositivo.TabIndex = 120
        Me.btnRitmosLeerRitmosDeDispositivo.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 14)
        Me.Label6.TabIndex = 218
        Me.Label6.Text = "Tabla Ritmos"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRitmosEscribirRitimosEnDispositivo
        '
        Me.btnRitmosEscribirRitimosEnDispositivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosEscribirRitimosEnDispositivo.AutoEllipsis = True
        Me.btnRitmosEscribirRitimosEnDispositivo.BackColor = System.Drawing.Color.White
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosEscribirRitimosEnDispositivo.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosEscribirRitimosEnDispositivo.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btnRitmosEscribirRitimosEnDispositivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.IconChar = FontAwesome.Sharp.IconChar.PencilAlt
        Me.btnRitmosEscribirRitimosEnDispositivo.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosEscribirRitimosEnDispositivo.IconSize = 25
        Me.btnRitmosEscribirRitimosEnDispositivo.Location = New System.Drawing.Point(249, 6)
        Me.btnRitmosEscribirRitimosEnDispositivo.Name = "btnRitmosEscribirRitimosEnDispositivo"
        Me.btnRitmosEscribirRitimosEnDispositivo.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosEscribirRitimosEnDispositivo.Rotation = 0R
        Me.btnRitmosEscribirRitimosEnDispositivo.Size = New System.Drawing.Size(27, 27)
        Me.btnRitmosEscribirRitimosEnDispositivo.TabIndex = 121
        Me.btnRitmosEscribirRitimosEnDispositivo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRitmosEscribirRitimosEnDispositivo.UseVisualStyleBackColor = False
        '
        'picGif
        '
        Me.picGif.Image = My.Resources.Resources.loading02
        Me.picGif.Location = New System.Drawing.Point(1015, 5)
        Me.picGif.Name = "picGif"
        Me.picGif.Size = New System.Drawing.Size(55, 55)
        Me.picGif.TabIndex = 197
        Me.picGif.TabStop = False
        Me.picGif.Visible = False
        '
        'pnlAvisoCargandoTabla
        '
        Me.pnlAvisoCargandoTabla.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlAvisoCargandoTabla.Controls.Add(Me.pnlIn)
        Me.pnlAvisoCargandoTabla.Location = New System.Drawing.Point(769, 153)
        Me.pnlAvisoCargandoTabla.Name = "pnlAvisoCargandoTabla"
        Me.pnlAvisoCargandoTabla.Size = New System.Drawing.Size(335, 158)
        Me.pnlAvisoCargandoTabla.TabIndex = 216
        '
        'pnlIn
        '
        Me.pnlIn.BackColor = System.Drawing.Color.White
        Me.pnlIn.Controls.Add(Me.btnCancelarDescargaRitmos)
        Me.pnlIn.Controls.Add(Me.progressBar)
        Me.pnlIn.Controls.Add(Me.lblAvisoRecalcular)
        Me.pnlIn.Controls.Add(Me.lblAvisoMensaje)
        Me.pnlIn.Controls.Add(Me.Label23)
        Me.pnlIn.Location = New System.Drawing.Point(7, 7)
        Me.pnlIn.Name = "pnlIn"
        Me.pnlIn.Size = New System.Drawing.Size(321, 145)
        Me.pnlIn.TabIndex = 197
        '
        'btnCancelarDescargaRitmos
        '
        Me.btnCancelarDescargaRitmos.AccessibleName = "Button"
        Me.btnCancelarDescargaRitmos.BackColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelarDescargaRitmos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarDescargaRitmos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Location = New System.Drawing.Point(199, 113)
        Me.btnCancelarDescargaRitmos.Name = "btnCancelarDescargaRitmos"
        Me.btnCancelarDescargaRitmos.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnCancelarDescargaRitmos.Size = New System.Drawing.Size(95, 23)
        Me.btnCancelarDescargaRitmos.Style.BackColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCancelarDescargaRitmos.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnCancelarDescargaRitmos.TabIndex = 223
        Me.btnCancelarDescargaRitmos.Text = "Cancelar"
        Me.btnCancelarDescargaRitmos.UseVisualStyleBackColor = False
        Me.btnCancelarDescargaRitmos.Visible = False
        '
        'progressBar
        '
        Me.progressBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progressBar.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.Office2016Colorful
        Me.progressBar.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progressBar.BackSegments = False
        Me.progressBar.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.progressBar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.progressBar.CustomText = Nothing
        Me.progressBar.CustomWaitingRender = False
        Me.progressBar.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progressBar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progressBar.ForegroundImage = Nothing
        Me.progressBar.Location = New System.Drawing.Point(24, 81)
        Me.progressBar.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progressBar.Name = "progressBar"
        Me.progressBar.ProgressFallbackStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.Metro
        Me.progressBar.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.Office2016Colorful
        Me.progressBar.SegmentWidth = 12
        Me.progressBar.Size = New System.Drawing.Size(273, 23)
        Me.progressBar.TabIndex = 216
        Me.progressBar.Text = "ProgressBarAdv1"
        Me.progressBar.TextAlignment = Syncfusion.Windows.Forms.Tools.TextAlignment.Center
        Me.progressBar.TextShadow = False
        Me.progressBar.ThemeName = "Office2016Colorful"
        Me.progressBar.Value = 0
        Me.progressBar.WaitingGradientWidth = 400
        '
        'lblAvisoRecalcular
        '
        Me.lblAvisoRecalcular.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisoRecalcular.Location = New System.Drawing.Point(182, 47)
        Me.lblAvisoRecalcular.Name = "lblAvisoRecalcular"
        Me.lblAvisoRecalcular.Size = New System.Drawing.Size(113, 23)
        Me.lblAvisoRecalcular.TabIndex = 198
        Me.lblAvisoRecalcular.Text = "Aviso"
        Me.lblAvisoRecalcular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvisoMensaje
        '
        Me.lblAvisoMensaje.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisoMensaje.Location = New System.Drawing.Point(24, 16)
        Me.lblAvisoMensaje.Name = "lblAvisoMensaje"
        Me.lblAvisoMensaje.Size = New System.Drawing.Size(273, 23)
        Me.lblAvisoMensaje.TabIndex = 195
        Me.lblAvisoMensaje.Text = "Cargando tabla de ritmos."
        Me.lblAvisoMensaje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Roboto", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(24, 47)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 23)
        Me.Label23.TabIndex = 196
        Me.Label23.Text = "Espere..."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlPopUp
        '
        Me.pnlPopUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlPopUp.Controls.Add(Me.Panel1)
        Me.pnlPopUp.Location = New System.Drawing.Point(271, 127)
        Me.pnlPopUp.Name = "pnlPopUp"
        Me.pnlPopUp.Size = New System.Drawing.Size(481, 317)
        Me.pnlPopUp.TabIndex = 213
        Me.pnlPopUp.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.btnPopUpCancelar)
        Me.Panel1.Controls.Add(Me.btnPopUp_PasoSiguiente)
        Me.Panel1.Controls.Add(Me.lblMensajeExtra)
        Me.Panel1.Controls.Add(Me.pnlPopUpOpciones)
        Me.Panel1.Controls.Add(Me.lblPopUpResultado)
        Me.Panel1.Controls.Add(Me.lblPopUpCadenaConfiguracion)
        Me.Panel1.Controls.Add(Me.lblTituloPanel)
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(475, 311)
        Me.Panel1.TabIndex = 0
        '
        'btnPopUpCancelar
        '
        Me.btnPopUpCancelar.AccessibleName = "Button"
        Me.btnPopUpCancelar.BackColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPopUpCancelar.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPopUpCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Location = New System.Drawing.Point(29, 267)
        Me.btnPopUpCancelar.Name = "btnPopUpCancelar"
        Me.btnPopUpCancelar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnPopUpCancelar.Size = New System.Drawing.Size(75, 30)
        Me.btnPopUpCancelar.Style.BackColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Style.HoverBackColor = System.Drawing.Color.Orange
        Me.btnPopUpCancelar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUpCancelar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnPopUpCancelar.TabIndex = 223
        Me.btnPopUpCancelar.Text = "Cancelar"
        Me.btnPopUpCancelar.UseVisualStyleBackColor = False
        '
        'btnPopUp_PasoSiguiente
        '
        Me.btnPopUp_PasoSiguiente.AccessibleName = "Button"
        Me.btnPopUp_PasoSiguiente.BackColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPopUp_PasoSiguiente.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPopUp_PasoSiguiente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Location = New System.Drawing.Point(366, 267)
        Me.btnPopUp_PasoSiguiente.Name = "btnPopUp_PasoSiguiente"
        Me.btnPopUp_PasoSiguiente.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnPopUp_PasoSiguiente.Size = New System.Drawing.Size(75, 30)
        Me.btnPopUp_PasoSiguiente.Style.BackColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Style.HoverBackColor = System.Drawing.Color.Orange
        Me.btnPopUp_PasoSiguiente.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnPopUp_PasoSiguiente.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnPopUp_PasoSiguiente.TabIndex = 224
        Me.btnPopUp_PasoSiguiente.Text = "Siguiente"
        Me.btnPopUp_PasoSiguiente.UseVisualStyleBackColor = False
        '
        'lblMensajeExtra
        '
        Me.lblMensajeExtra.AutoSize = True
        Me.lblMensajeExtra.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensajeExtra.Location = New System.Drawing.Point(38, 140)
        Me.lblMensajeExtra.Name = "lblMensajeExtra"
        Me.lblMensajeExtra.Size = New System.Drawing.Size(25, 14)
        Me.lblMensajeExtra.TabIndex = 201
        Me.lblMensajeExtra.Text = "xxx"
        Me.lblMensajeExtra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMensajeExtra.Visible = False
        '
        'pnlPopUpOpciones
        '
        Me.pnlPopUpOpciones.Controls.Add(Me.Label22)
        Me.pnlPopUpOpciones.Controls.Add(Me.rbtCalcularAlcance)
        Me.pnlPopUpOpciones.Controls.Add(Me.rbtCerrar)
        Me.pnlPopUpOpciones.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlPopUpOpciones.Location = New System.Drawing.Point(29, 157)
        Me.pnlPopUpOpciones.Name = "pnlPopUpOpciones"
        Me.pnlPopUpOpciones.Size = New System.Drawing.Size(403, 96)
        Me.pnlPopUpOpciones.TabIndex = 198
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(8, 9)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(199, 14)
        Me.Label22.TabIndex = 196
        Me.Label22.Text = "Dispone de las siguientes opciones:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbtCalcularAlcance
        '
        Me.rbtCalcularAlcance.AutoSize = True
        Me.rbtCalcularAlcance.Checked = True
        Me.rbtCalcularAlcance.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtCalcularAlcance.Location = New System.Drawing.Point(37, 69)
        Me.rbtCalcularAlcance.Name = "rbtCalcularAlcance"
        Me.rbtCalcularAlcance.Size = New System.Drawing.Size(273, 18)
        Me.rbtCalcularAlcance.TabIndex = 197
        Me.rbtCalcularAlcance.TabStop = True
        Me.rbtCalcularAlcance.Text = "Ajustar automáticamente al alcance máximo."
        Me.rbtCalcularAlcance.UseVisualStyleBackColor = True
        '
        'rbtCerrar
        '
        Me.rbtCerrar.AutoSize = True
        Me.rbtCerrar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtCerrar.Location = New System.Drawing.Point(37, 37)
        Me.rbtCerrar.Name = "rbtCerrar"
        Me.rbtCerrar.Size = New System.Drawing.Size(299, 18)
        Me.rbtCerrar.TabIndex = 195
        Me.rbtCerrar.Text = "Modificar manualmente alcance, candelas o ritmo."
        Me.rbtCerrar.UseVisualStyleBackColor = True
        '
        'lblPopUpResultado
        '
        Me.lblPopUpResultado.AutoSize = True
        Me.lblPopUpResultado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopUpResultado.Location = New System.Drawing.Point(38, 118)
        Me.lblPopUpResultado.Name = "lblPopUpResultado"
        Me.lblPopUpResultado.Size = New System.Drawing.Size(25, 14)
        Me.lblPopUpResultado.TabIndex = 194
        Me.lblPopUpResultado.Text = "xxx"
        Me.lblPopUpResultado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPopUpCadenaConfiguracion
        '
        Me.lblPopUpCadenaConfiguracion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopUpCadenaConfiguracion.Location = New System.Drawing.Point(38, 50)
        Me.lblPopUpCadenaConfiguracion.Name = "lblPopUpCadenaConfiguracion"
        Me.lblPopUpCadenaConfiguracion.Size = New System.Drawing.Size(403, 59)
        Me.lblPopUpCadenaConfiguracion.TabIndex = 192
        Me.lblPopUpCadenaConfiguracion.Text = "La configuración actual de Cuerpo, Color, Divergencia y Ritmo:"
        '
        'lblTituloPanel
        '
        Me.lblTituloPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTituloPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTituloPanel.Font = New System.Drawing.Font("Audiowide", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTituloPanel.ForeColor = System.Drawing.Color.White
        Me.lblTituloPanel.Location = New System.Drawing.Point(0, 0)
        Me.lblTituloPanel.Name = "lblTituloPanel"
        Me.lblTituloPanel.Size = New System.Drawing.Size(475, 25)
        Me.lblTituloPanel.TabIndex = 53
        Me.lblTituloPanel.Text = "VERIFICACIÓN RITMO"
        Me.lblTituloPanel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLatitud
        '
        Me.cmbLatitud.AllowDropDownResize = False
        Me.cmbLatitud.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbLatitud.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.Location = New System.Drawing.Point(554, 47)
        Me.cmbLatitud.Name = "cmbLatitud"
        Me.cmbLatitud.Size = New System.Drawing.Size(65, 22)
        Me.cmbLatitud.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbLatitud.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbLatitud.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbLatitud.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLatitud.TabIndex = 130
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(207, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(259, 14)
        Me.Label8.TabIndex = 205
        Me.Label8.Text = "Radiación solar (Hp/día)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picRitmoColor
        '
        Me.picRitmoColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRitmoColor.Location = New System.Drawing.Point(758, 5)
        Me.picRitmoColor.Name = "picRitmoColor"
        Me.picRitmoColor.Size = New System.Drawing.Size(40, 40)
        Me.picRitmoColor.TabIndex = 194
        Me.picRitmoColor.TabStop = False
        '
        'nudRitmosLatitud
        '
        Me.nudRitmosLatitud.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmosLatitud.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmosLatitud.Location = New System.Drawing.Point(472, 47)
        Me.nudRitmosLatitud.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudRitmosLatitud.Name = "nudRitmosLatitud"
        Me.nudRitmosLatitud.Size = New System.Drawing.Size(76, 22)
        Me.nudRitmosLatitud.TabIndex = 129
        Me.nudRitmosLatitud.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(327, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 14)
        Me.Label3.TabIndex = 191
        Me.Label3.Text = "Latitud (º)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAuxMN
        '
        Me.lblAuxMN.AutoSize = True
        Me.lblAuxMN.Location = New System.Drawing.Point(203, 21)
        Me.lblAuxMN.Name = "lblAuxMN"
        Me.lblAuxMN.Size = New System.Drawing.Size(0, 21)
        Me.lblAuxMN.TabIndex = 188
        Me.lblAuxMN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRitmosFiltrarDestellos
        '
        Me.btnRitmosFiltrarDestellos.AutoEllipsis = True
        Me.btnRitmosFiltrarDestellos.BackColor = System.Drawing.Color.White
        Me.btnRitmosFiltrarDestellos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosFiltrarDestellos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosFiltrarDestellos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.IconChar = FontAwesome.Sharp.IconChar.Filter
        Me.btnRitmosFiltrarDestellos.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosFiltrarDestellos.IconSize = 30
        Me.btnRitmosFiltrarDestellos.Location = New System.Drawing.Point(201, 39)
        Me.btnRitmosFiltrarDestellos.Name = "btnRitmosFiltrarDestellos"
        Me.btnRitmosFiltrarDestellos.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.btnRitmosFiltrarDestellos.Rotation = 0R
        Me.btnRitmosFiltrarDestellos.Size = New System.Drawing.Size(33, 33)
        Me.btnRitmosFiltrarDestellos.TabIndex = 131
        Me.btnRitmosFiltrarDestellos.UseVisualStyleBackColor = False
        Me.btnRitmosFiltrarDestellos.Visible = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(664, 57)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 14)
        Me.Label17.TabIndex = 184
        Me.Label17.Text = "Divergencia"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmoAlcanceCandelas
        '
        Me.nudRitmoAlcanceCandelas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceCandelas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceCandelas.Location = New System.Drawing.Point(108, 47)
        Me.nudRitmoAlcanceCandelas.Maximum = New Decimal(New Integer() {89800, 0, 0, 0})
        Me.nudRitmoAlcanceCandelas.Name = "nudRitmoAlcanceCandelas"
        Me.nudRitmoAlcanceCandelas.Size = New System.Drawing.Size(87, 22)
        Me.nudRitmoAlcanceCandelas.TabIndex = 125
        Me.nudRitmoAlcanceCandelas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 19)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "I efectiva (Cd)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmoHorasPico
        '
        Me.nudRitmoHorasPico.DecimalPlaces = 1
        Me.nudRitmoHorasPico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoHorasPico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoHorasPico.Location = New System.Drawing.Point(472, 19)
        Me.nudRitmoHorasPico.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.nudRitmoHorasPico.Name = "nudRitmoHorasPico"
        Me.nudRitmoHorasPico.Size = New System.Drawing.Size(76, 22)
        Me.nudRitmoHorasPico.TabIndex = 128
        Me.nudRitmoHorasPico.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudRitmoSeleccionado
        '
        Me.nudRitmoSeleccionado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoSeleccionado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoSeleccionado.Location = New System.Drawing.Point(107, 85)
        Me.nudRitmoSeleccionado.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.nudRitmoSeleccionado.Name = "nudRitmoSeleccionado"
        Me.nudRitmoSeleccionado.Size = New System.Drawing.Size(88, 22)
        Me.nudRitmoSeleccionado.TabIndex = 126
        Me.nudRitmoSeleccionado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(52, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 19)
        Me.Label19.TabIndex = 164
        Me.Label19.Text = "Ritmo"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblColor
        '
        Me.lblColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblColor.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColor.Location = New System.Drawing.Point(631, 17)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(69, 14)
        Me.lblColor.TabIndex = 127
        Me.lblColor.Text = "Color"
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudRitmoAlcanceMillas
        '
        Me.nudRitmoAlcanceMillas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRitmoAlcanceMillas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoAlcanceMillas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoAlcanceMillas.Location = New System.Drawing.Point(109, 19)
        Me.nudRitmoAlcanceMillas.Maximum = New Decimal(New Integer() {19, 0, 0, 0})
        Me.nudRitmoAlcanceMillas.Name = "nudRitmoAlcanceMillas"
        Me.nudRitmoAlcanceMillas.Size = New System.Drawing.Size(86, 22)
        Me.nudRitmoAlcanceMillas.TabIndex = 124
        Me.nudRitmoAlcanceMillas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 19)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "Alcance (MN)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnRitmoAjusteAlcance
        '
        Me.btnRitmoAjusteAlcance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmoAjusteAlcance.AutoEllipsis = True
        Me.btnRitmoAjusteAlcance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmoAjusteAlcance.FlatAppearance.BorderSize = 0
        Me.btnRitmoAjusteAlcance.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmoAjusteAlcance.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(134, Byte), Integer))
        Me.btnRitmoAjusteAlcance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmoAjusteAlcance.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmoAjusteAlcance.ForeColor = System.Drawing.Color.White
        Me.btnRitmoAjusteAlcance.IconChar = FontAwesome.Sharp.IconChar.Lightbulb
        Me.btnRitmoAjusteAlcance.IconColor = System.Drawing.Color.White
        Me.btnRitmoAjusteAlcance.IconSize = 30
        Me.btnRitmoAjusteAlcance.Location = New System.Drawing.Point(818, 5)
        Me.btnRitmoAjusteAlcance.Name = "btnRitmoAjusteAlcance"
        Me.btnRitmoAjusteAlcance.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnRitmoAjusteAlcance.Rotation = 0R
        Me.btnRitmoAjusteAlcance.Size = New System.Drawing.Size(31, 33)
        Me.btnRitmoAjusteAlcance.TabIndex = 149
        Me.btnRitmoAjusteAlcance.UseVisualStyleBackColor = False
        Me.btnRitmoAjusteAlcance.Visible = False
        '
        'btnRitmosMostrarTodosRitmos
        '
        Me.btnRitmosMostrarTodosRitmos.AutoEllipsis = True
        Me.btnRitmosMostrarTodosRitmos.BackColor = System.Drawing.Color.White
        Me.btnRitmosMostrarTodosRitmos.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosMostrarTodosRitmos.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosMostrarTodosRitmos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.IconChar = FontAwesome.Sharp.IconChar.Redo
        Me.btnRitmosMostrarTodosRitmos.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosMostrarTodosRitmos.IconSize = 35
        Me.btnRitmosMostrarTodosRitmos.Location = New System.Drawing.Point(244, 39)
        Me.btnRitmosMostrarTodosRitmos.Name = "btnRitmosMostrarTodosRitmos"
        Me.btnRitmosMostrarTodosRitmos.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnRitmosMostrarTodosRitmos.Rotation = 0R
        Me.btnRitmosMostrarTodosRitmos.Size = New System.Drawing.Size(33, 33)
        Me.btnRitmosMostrarTodosRitmos.TabIndex = 132
        Me.btnRitmosMostrarTodosRitmos.UseVisualStyleBackColor = False
        Me.btnRitmosMostrarTodosRitmos.Visible = False
        '
        'dgvRitmos
        '
        Me.dgvRitmos.AllowUserToAddRows = False
        Me.dgvRitmos.AllowUserToDeleteRows = False
        Me.dgvRitmos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRitmos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvRitmos.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvRitmos.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.dgvRitmos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRitmos.ColumnHeadersHeight = 30
        Me.dgvRitmos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvRitmos.EnableHeadersVisualStyles = False
        Me.dgvRitmos.GridColor = System.Drawing.Color.Silver
        Me.dgvRitmos.Location = New System.Drawing.Point(21, 123)
        Me.dgvRitmos.MultiSelect = False
        Me.dgvRitmos.Name = "dgvRitmos"
        Me.dgvRitmos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvRitmos.RowHeadersVisible = False
        Me.dgvRitmos.RowHeadersWidth = 4
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(179, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvRitmos.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvRitmos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRitmos.ShowCellErrors = False
        Me.dgvRitmos.ShowEditingIcon = False
        Me.dgvRitmos.ShowRowErrors = False
        Me.dgvRitmos.Size = New System.Drawing.Size(809, 333)
        Me.dgvRitmos.TabIndex = 114
        '
        'txtRitmosVersionTabla
        '
        Me.txtRitmosVersionTabla.BackColor = System.Drawing.Color.White
        Me.txtRitmosVersionTabla.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtRitmosVersionTabla.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtRitmosVersionTabla.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRitmosVersionTabla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRitmosVersionTabla.CanApplyTheme = False
        Me.txtRitmosVersionTabla.CanOverrideStyle = True
        Me.txtRitmosVersionTabla.CornerRadius = 3
        Me.txtRitmosVersionTabla.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtRitmosVersionTabla.Font = New System.Drawing.Font("Roboto", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRitmosVersionTabla.Location = New System.Drawing.Point(818, 43)
        Me.txtRitmosVersionTabla.Margin = New System.Windows.Forms.Padding(5)
        Me.txtRitmosVersionTabla.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtRitmosVersionTabla.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtRitmosVersionTabla.Multiline = True
        Me.txtRitmosVersionTabla.Name = "txtRitmosVersionTabla"
        Me.txtRitmosVersionTabla.ReadOnly = True
        Me.txtRitmosVersionTabla.Size = New System.Drawing.Size(68, 29)
        Me.txtRitmosVersionTabla.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtRitmosVersionTabla.TabIndex = 212
        Me.txtRitmosVersionTabla.Text = "Versión leída de tabla ritmos (Oculto)"
        Me.txtRitmosVersionTabla.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtRitmosVersionTabla.ThemeName = "Metro"
        Me.txtRitmosVersionTabla.ThemesEnabled = False
        Me.txtRitmosVersionTabla.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtRitmosVersionTabla.ThemeStyle.CornerRadius = 3
        Me.txtRitmosVersionTabla.UseBorderColorOnFocus = True
        Me.txtRitmosVersionTabla.Visible = False
        '
        'btnRitmosPersonalesEdicion
        '
        Me.btnRitmosPersonalesEdicion.AccessibleName = "Button"
        Me.btnRitmosPersonalesEdicion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosPersonalesEdicion.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosPersonalesEdicion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRitmosPersonalesEdicion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Location = New System.Drawing.Point(600, 468)
        Me.btnRitmosPersonalesEdicion.Name = "btnRitmosPersonalesEdicion"
        Me.btnRitmosPersonalesEdicion.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosPersonalesEdicion.Size = New System.Drawing.Size(230, 30)
        Me.btnRitmosPersonalesEdicion.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosPersonalesEdicion.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnRitmosPersonalesEdicion.TabIndex = 226
        Me.btnRitmosPersonalesEdicion.Text = "Edición de ritmos personales"
        Me.btnRitmosPersonalesEdicion.UseVisualStyleBackColor = False
        '
        'tabRitmosPower
        '
        Me.tabRitmosPower.Controls.Add(Me.gboxAlarmaTemperatura)
        Me.tabRitmosPower.Controls.Add(Me.gboxAlarmaBateria)
        Me.tabRitmosPower.Controls.Add(Me.GradientPanelExt1)
        Me.tabRitmosPower.Controls.Add(Me.gboxPowerInformacion)
        Me.tabRitmosPower.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRitmosPower.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.tabRitmosPower.Image = Nothing
        Me.tabRitmosPower.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabRitmosPower.Location = New System.Drawing.Point(2, 34)
        Me.tabRitmosPower.MinimumSize = New System.Drawing.Size(752, 510)
        Me.tabRitmosPower.Name = "tabRitmosPower"
        Me.tabRitmosPower.ShowCloseButton = True
        Me.tabRitmosPower.Size = New System.Drawing.Size(852, 510)
        Me.tabRitmosPower.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabRitmosPower.TabIndex = 2
        Me.tabRitmosPower.Text = "POWER"
        Me.tabRitmosPower.ThemesEnabled = False
        '
        'gboxAlarmaTemperatura
        '
        Me.gboxAlarmaTemperatura.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmaTemperatura.Border = New System.Windows.Forms.Padding(12)
        Me.gboxAlarmaTemperatura.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmaTemperatura.Controls.Add(Me.nudPowerAlTemp_Atenuacion)
        Me.gboxAlarmaTemperatura.Controls.Add(Me.chkPowerAlTemp_Atenuacion)
        Me.gboxAlarmaTemperatura.Controls.Add(Me.nudPowerAlarmaTemperatura)
        Me.gboxAlarmaTemperatura.Controls.Add(Me.Label13)
        Me.gboxAlarmaTemperatura.CornerRadius = 15
        Me.gboxAlarmaTemperatura.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmaTemperatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmaTemperatura.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.Location = New System.Drawing.Point(6, 251)
        Me.gboxAlarmaTemperatura.Name = "gboxAlarmaTemperatura"
        Me.gboxAlarmaTemperatura.Size = New System.Drawing.Size(460, 244)
        Me.gboxAlarmaTemperatura.TabIndex = 217
        Me.gboxAlarmaTemperatura.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmaTemperatura.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaTemperatura.Visible = False
        '
        'nudPowerAlTemp_Atenuacion
        '
        Me.nudPowerAlTemp_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerAlTemp_Atenuacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerAlTemp_Atenuacion.Location = New System.Drawing.Point(320, 95)
        Me.nudPowerAlTemp_Atenuacion.Name = "nudPowerAlTemp_Atenuacion"
        Me.nudPowerAlTemp_Atenuacion.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerAlTemp_Atenuacion.TabIndex = 171
        Me.nudPowerAlTemp_Atenuacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPowerAlTemp_Atenuacion
        '
        Me.chkPowerAlTemp_Atenuacion.AutoSize = True
        Me.chkPowerAlTemp_Atenuacion.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkPowerAlTemp_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlTemp_Atenuacion.Location = New System.Drawing.Point(55, 97)
        Me.chkPowerAlTemp_Atenuacion.Name = "chkPowerAlTemp_Atenuacion"
        Me.chkPowerAlTemp_Atenuacion.Size = New System.Drawing.Size(260, 18)
        Me.chkPowerAlTemp_Atenuacion.TabIndex = 170
        Me.chkPowerAlTemp_Atenuacion.Text = "Atenuación LEDS por sobretemperatura (%)"
        Me.chkPowerAlTemp_Atenuacion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkPowerAlTemp_Atenuacion.UseVisualStyleBackColor = True
        '
        'nudPowerAlarmaTemperatura
        '
        Me.nudPowerAlarmaTemperatura.DecimalPlaces = 1
        Me.nudPowerAlarmaTemperatura.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerAlarmaTemperatura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerAlarmaTemperatura.Location = New System.Drawing.Point(320, 63)
        Me.nudPowerAlarmaTemperatura.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudPowerAlarmaTemperatura.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPowerAlarmaTemperatura.Name = "nudPowerAlarmaTemperatura"
        Me.nudPowerAlarmaTemperatura.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerAlarmaTemperatura.TabIndex = 169
        Me.nudPowerAlarmaTemperatura.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPowerAlarmaTemperatura.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(40, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(274, 30)
        Me.Label13.TabIndex = 168
        Me.Label13.Text = "Se dará alarma de temperatura al superar (ºC)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gboxAlarmaBateria
        '
        Me.gboxAlarmaBateria.BackColor = System.Drawing.Color.Transparent
        Me.gboxAlarmaBateria.Border = New System.Windows.Forms.Padding(12)
        Me.gboxAlarmaBateria.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_GPS)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_BT)
        Me.gboxAlarmaBateria.Controls.Add(Me.nudPowerAlBat_Atenuacion)
        Me.gboxAlarmaBateria.Controls.Add(Me.chkPowerAlBat_Atenuacion)
        Me.gboxAlarmaBateria.Controls.Add(Me.Label15)
        Me.gboxAlarmaBateria.CornerRadius = 15
        Me.gboxAlarmaBateria.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxAlarmaBateria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxAlarmaBateria.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.Location = New System.Drawing.Point(6, 14)
        Me.gboxAlarmaBateria.Name = "gboxAlarmaBateria"
        Me.gboxAlarmaBateria.Size = New System.Drawing.Size(460, 231)
        Me.gboxAlarmaBateria.TabIndex = 216
        Me.gboxAlarmaBateria.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxAlarmaBateria.ThemeStyle.BorderThickness = 3
        Me.gboxAlarmaBateria.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'chkPowerAlBat_GPS
        '
        Me.chkPowerAlBat_GPS.AutoSize = True
        Me.chkPowerAlBat_GPS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_GPS.Location = New System.Drawing.Point(66, 147)
        Me.chkPowerAlBat_GPS.Name = "chkPowerAlBat_GPS"
        Me.chkPowerAlBat_GPS.Size = New System.Drawing.Size(109, 18)
        Me.chkPowerAlBat_GPS.TabIndex = 162
        Me.chkPowerAlBat_GPS.Text = "Desactivar GPS"
        Me.chkPowerAlBat_GPS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_GPS.UseVisualStyleBackColor = True
        '
        'chkPowerAlBat_BT
        '
        Me.chkPowerAlBat_BT.AutoSize = True
        Me.chkPowerAlBat_BT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_BT.Location = New System.Drawing.Point(66, 124)
        Me.chkPowerAlBat_BT.Name = "chkPowerAlBat_BT"
        Me.chkPowerAlBat_BT.Size = New System.Drawing.Size(138, 18)
        Me.chkPowerAlBat_BT.TabIndex = 161
        Me.chkPowerAlBat_BT.Text = "Desactivar Bluetooth"
        Me.chkPowerAlBat_BT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_BT.UseVisualStyleBackColor = True
        '
        'nudPowerAlBat_Atenuacion
        '
        Me.nudPowerAlBat_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPowerAlBat_Atenuacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPowerAlBat_Atenuacion.Location = New System.Drawing.Point(307, 99)
        Me.nudPowerAlBat_Atenuacion.Name = "nudPowerAlBat_Atenuacion"
        Me.nudPowerAlBat_Atenuacion.Size = New System.Drawing.Size(72, 22)
        Me.nudPowerAlBat_Atenuacion.TabIndex = 160
        Me.nudPowerAlBat_Atenuacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkPowerAlBat_Atenuacion
        '
        Me.chkPowerAlBat_Atenuacion.AutoSize = True
        Me.chkPowerAlBat_Atenuacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPowerAlBat_Atenuacion.Location = New System.Drawing.Point(66, 101)
        Me.chkPowerAlBat_Atenuacion.Name = "chkPowerAlBat_Atenuacion"
        Me.chkPowerAlBat_Atenuacion.Size = New System.Drawing.Size(238, 18)
        Me.chkPowerAlBat_Atenuacion.TabIndex = 159
        Me.chkPowerAlBat_Atenuacion.Text = "Reducción de consumo automática (%)"
        Me.chkPowerAlBat_Atenuacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPowerAlBat_Atenuacion.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(40, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(223, 25)
        Me.Label15.TabIndex = 158
        Me.Label15.Text = "En caso de alarma por batería baja:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GradientPanelExt1
        '
        Me.GradientPanelExt1.BackColor = System.Drawing.Color.Transparent
        Me.GradientPanelExt1.Border = New System.Windows.Forms.Padding(12)
        Me.GradientPanelExt1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanelExt1.CornerRadius = 15
        Me.GradientPanelExt1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanelExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.GradientPanelExt1.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Location = New System.Drawing.Point(825, 551)
        Me.GradientPanelExt1.Name = "GradientPanelExt1"
        Me.GradientPanelExt1.Size = New System.Drawing.Size(262, 82)
        Me.GradientPanelExt1.TabIndex = 215
        Me.GradientPanelExt1.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.ThemeStyle.BorderThickness = 3
        Me.GradientPanelExt1.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.GradientPanelExt1.Visible = False
        '
        'gboxPowerInformacion
        '
        Me.gboxPowerInformacion.BackColor = System.Drawing.Color.Transparent
        Me.gboxPowerInformacion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxPowerInformacion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxPowerInformacion.Controls.Add(Me.nudRitmoCeroActivado)
        Me.gboxPowerInformacion.Controls.Add(Me.Label24)
        Me.gboxPowerInformacion.Controls.Add(Me.txtPowerBateriaAh)
        Me.gboxPowerInformacion.Controls.Add(Me.Label4)
        Me.gboxPowerInformacion.Controls.Add(Me.Label18)
        Me.gboxPowerInformacion.Controls.Add(Me.txtPowerPWM)
        Me.gboxPowerInformacion.CornerRadius = 15
        Me.gboxPowerInformacion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxPowerInformacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxPowerInformacion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.Location = New System.Drawing.Point(472, 14)
        Me.gboxPowerInformacion.Name = "gboxPowerInformacion"
        Me.gboxPowerInformacion.Size = New System.Drawing.Size(355, 481)
        Me.gboxPowerInformacion.TabIndex = 214
        Me.gboxPowerInformacion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxPowerInformacion.ThemeStyle.BorderThickness = 3
        Me.gboxPowerInformacion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'nudRitmoCeroActivado
        '
        Me.nudRitmoCeroActivado.BackColor = System.Drawing.Color.White
        Me.nudRitmoCeroActivado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRitmoCeroActivado.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRitmoCeroActivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudRitmoCeroActivado.Location = New System.Drawing.Point(296, 209)
        Me.nudRitmoCeroActivado.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRitmoCeroActivado.Name = "nudRitmoCeroActivado"
        Me.nudRitmoCeroActivado.ReadOnly = True
        Me.nudRitmoCeroActivado.Size = New System.Drawing.Size(36, 22)
        Me.nudRitmoCeroActivado.TabIndex = 168
        Me.nudRitmoCeroActivado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudRitmoCeroActivado.Visible = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(21, 203)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(271, 36)
        Me.Label24.TabIndex = 209
        Me.Label24.Text = "Ritmo cero activado (0=NO) , Modo carga=NO (Solo lectura)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Visible = False
        '
        'txtPowerBateriaAh
        '
        Me.txtPowerBateriaAh.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerBateriaAh.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtPowerBateriaAh.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerBateriaAh.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerBateriaAh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerBateriaAh.CanApplyTheme = False
        Me.txtPowerBateriaAh.CanOverrideStyle = True
        Me.txtPowerBateriaAh.CornerRadius = 3
        Me.txtPowerBateriaAh.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerBateriaAh.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerBateriaAh.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerBateriaAh.Location = New System.Drawing.Point(203, 65)
        Me.txtPowerBateriaAh.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerBateriaAh.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerBateriaAh.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerBateriaAh.Name = "txtPowerBateriaAh"
        Me.txtPowerBateriaAh.ReadOnly = True
        Me.txtPowerBateriaAh.Size = New System.Drawing.Size(97, 22)
        Me.txtPowerBateriaAh.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerBateriaAh.TabIndex = 176
        Me.txtPowerBateriaAh.TabStop = False
        Me.txtPowerBateriaAh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerBateriaAh.ThemeName = "Metro"
        Me.txtPowerBateriaAh.ThemesEnabled = False
        Me.txtPowerBateriaAh.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerBateriaAh.ThemeStyle.CornerRadius = 3
        Me.txtPowerBateriaAh.UseBorderColorOnFocus = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(57, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 19)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "Batería"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(34, 99)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(161, 19)
        Me.Label18.TabIndex = 162
        Me.Label18.Text = "Intensidad LED config (%)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Visible = False
        '
        'txtPowerPWM
        '
        Me.txtPowerPWM.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtPowerPWM.BeforeTouchSize = New System.Drawing.Size(97, 22)
        Me.txtPowerPWM.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtPowerPWM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerPWM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPowerPWM.CanApplyTheme = False
        Me.txtPowerPWM.CanOverrideStyle = True
        Me.txtPowerPWM.CornerRadius = 3
        Me.txtPowerPWM.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtPowerPWM.FocusBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerPWM.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPowerPWM.Location = New System.Drawing.Point(203, 97)
        Me.txtPowerPWM.Margin = New System.Windows.Forms.Padding(5)
        Me.txtPowerPWM.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtPowerPWM.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtPowerPWM.Name = "txtPowerPWM"
        Me.txtPowerPWM.ReadOnly = True
        Me.txtPowerPWM.Size = New System.Drawing.Size(97, 22)
        Me.txtPowerPWM.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtPowerPWM.TabIndex = 208
        Me.txtPowerPWM.TabStop = False
        Me.txtPowerPWM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPowerPWM.ThemeName = "Metro"
        Me.txtPowerPWM.ThemesEnabled = False
        Me.txtPowerPWM.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtPowerPWM.ThemeStyle.CornerRadius = 3
        Me.txtPowerPWM.UseBorderColorOnFocus = True
        Me.txtPowerPWM.Visible = False
        '
        'tabRitmosLog
        '
        Me.tabRitmosLog.Controls.Add(Me.rtxtLogRitmos)
        Me.tabRitmosLog.Controls.Add(Me.btnRitmosBorrarLog)
        Me.tabRitmosLog.Image = Nothing
        Me.tabRitmosLog.ImageSize = New System.Drawing.Size(16, 16)
        Me.tabRitmosLog.Location = New System.Drawing.Point(2, 34)
        Me.tabRitmosLog.Name = "tabRitmosLog"
        Me.tabRitmosLog.ShowCloseButton = True
        Me.tabRitmosLog.Size = New System.Drawing.Size(852, 510)
        Me.tabRitmosLog.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tabRitmosLog.TabIndex = 3
        Me.tabRitmosLog.TabVisible = False
        Me.tabRitmosLog.Text = "RESUMEN DE RESULTADOS"
        Me.tabRitmosLog.ThemesEnabled = False
        '
        'rtxtLogRitmos
        '
        Me.rtxtLogRitmos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxtLogRitmos.Location = New System.Drawing.Point(16, 10)
        Me.rtxtLogRitmos.Name = "rtxtLogRitmos"
        Me.rtxtLogRitmos.Size = New System.Drawing.Size(823, 444)
        Me.rtxtLogRitmos.TabIndex = 188
        Me.rtxtLogRitmos.Text = ""
        '
        'btnRitmosBorrarLog
        '
        Me.btnRitmosBorrarLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmosBorrarLog.AutoEllipsis = True
        Me.btnRitmosBorrarLog.BackColor = System.Drawing.Color.White
        Me.btnRitmosBorrarLog.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosBorrarLog.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosBorrarLog.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRitmosBorrarLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRitmosBorrarLog.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRitmosBorrarLog.ForeColor = System.Drawing.Color.White
        Me.btnRitmosBorrarLog.IconChar = FontAwesome.Sharp.IconChar.TrashAlt
        Me.btnRitmosBorrarLog.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmosBorrarLog.IconSize = 25
        Me.btnRitmosBorrarLog.Location = New System.Drawing.Point(802, 462)
        Me.btnRitmosBorrarLog.Name = "btnRitmosBorrarLog"
        Me.btnRitmosBorrarLog.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnRitmosBorrarLog.Rotation = 0R
        Me.btnRitmosBorrarLog.Size = New System.Drawing.Size(36, 36)
        Me.btnRitmosBorrarLog.TabIndex = 187
        Me.btnRitmosBorrarLog.UseVisualStyleBackColor = False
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
        'pnlFondoAzul
        '
        Me.pnlFondoAzul.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFondoAzul.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoAzul.Controls.Add(Me.tabControl)
        Me.pnlFondoAzul.Location = New System.Drawing.Point(20, 20)
        Me.pnlFondoAzul.Name = "pnlFondoAzul"
        Me.pnlFondoAzul.Size = New System.Drawing.Size(858, 547)
        Me.pnlFondoAzul.TabIndex = 219
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(87, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1112, 706)
        Me.Panel4.TabIndex = 219
        '
        'TabPageAdv3
        '
        Me.TabPageAdv3.Controls.Add(Me.RichTextBox1)
        Me.TabPageAdv3.Controls.Add(Me.IconButton14)
        Me.TabPageAdv3.Image = Nothing
        Me.TabPageAdv3.ImageSize = New System.Drawing.Size(16, 16)
        Me.TabPageAdv3.Location = New System.Drawing.Point(2, 34)
        Me.TabPageAdv3.Name = "TabPageAdv3"
        Me.TabPageAdv3.ShowCloseButton = True
        Me.TabPageAdv3.Size = New System.Drawing.Size(1104, 658)
        Me.TabPageAdv3.TabFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TabPageAdv3.TabIndex = 3
        Me.TabPageAdv3.TabVisible = False
        Me.TabPageAdv3.Text = "RESUMEN DE RESULTADOS"
        Me.TabPageAdv3.ThemesEnabled = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.Location = New System.Drawing.Point(16, 10)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(1075, 592)
        Me.RichTextBox1.TabIndex = 188
        Me.RichTextBox1.Text = ""
        '
        'IconButton14
        '
        Me.IconButton14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconButton14.AutoEllipsis = True
        Me.IconButton14.BackColor = System.Drawing.Color.White
        Me.IconButton14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.IconButton14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton14.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.IconButton14.ForeColor = System.Drawing.Color.White
        Me.IconButton14.IconChar = FontAwesome.Sharp.IconChar.TrashAlt
        Me.IconButton14.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.IconButton14.IconSize = 25
        Me.IconButton14.Location = New System.Drawing.Point(1054, 610)
        Me.IconButton14.Name = "IconButton14"
        Me.IconButton14.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.IconButton14.Rotation = 0R
        Me.IconButton14.Size = New System.Drawing.Size(36, 36)
        Me.IconButton14.TabIndex = 187
        Me.IconButton14.UseVisualStyleBackColor = False
        '
        'pnlFondoBajo
        '
        Me.pnlFondoBajo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFondoBajo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoBajo.Location = New System.Drawing.Point(21, 566)
        Me.pnlFondoBajo.Name = "pnlFondoBajo"
        Me.pnlFondoBajo.Size = New System.Drawing.Size(857, 1)
        Me.pnlFondoBajo.TabIndex = 220
        '
        'frm05Ritmos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.pnlFondoBajo)
        Me.Controls.Add(Me.pnlFondoAzul)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm05Ritmos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.tabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabControl.ResumeLayout(False)
        Me.tabRitmosPrincipal.ResumeLayout(False)
        Me.tabRitmosPrincipal.PerformLayout()
        CType(Me.picRitmoAviso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmosEdicion.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvRitmosPersonalesEdicion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRitmoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRitmosPRO.ResumeLayout(False)
        Me.pnlRitmosPRO.PerformLayout()
        CType(Me.cmbRitmoVersionTabla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAvisoCargandoTabla.ResumeLayout(False)
        Me.pnlIn.ResumeLayout(False)
        CType(Me.progressBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPopUp.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlPopUpOpciones.ResumeLayout(False)
        Me.pnlPopUpOpciones.PerformLayout()
        CType(Me.cmbLatitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRitmoColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmosLatitud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceCandelas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoHorasPico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoSeleccionado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRitmoAlcanceMillas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRitmos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRitmosVersionTabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRitmosPower.ResumeLayout(False)
        CType(Me.gboxAlarmaTemperatura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmaTemperatura.ResumeLayout(False)
        Me.gboxAlarmaTemperatura.PerformLayout()
        CType(Me.nudPowerAlTemp_Atenuacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPowerAlarmaTemperatura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxAlarmaBateria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxAlarmaBateria.ResumeLayout(False)
        Me.gboxAlarmaBateria.PerformLayout()
        CType(Me.nudPowerAlBat_Atenuacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradientPanelExt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxPowerInformacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxPowerInformacion.ResumeLayout(False)
        Me.gboxPowerInformacion.PerformLayout()
        CType(Me.nudRitmoCeroActivado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerBateriaAh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPowerPWM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRitmosLog.ResumeLayout(False)
        Me.pnlFondoAzul.ResumeLayout(False)
        Me.TabPageAdv3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
