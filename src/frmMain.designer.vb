Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.pnlTitulo = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlMF07 = New System.Windows.Forms.Panel()
        Me.pnlLogoApp = New System.Windows.Forms.PictureBox()
        Me.cmbIdiomas = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.btnEscribirFichero = New FontAwesome.Sharp.IconButton()
        Me.btnLeerFichero = New FontAwesome.Sharp.IconButton()
        Me.btnCerrar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMinimizar2 = New FontAwesome.Sharp.IconButton()
        Me.btnMaximizar2 = New FontAwesome.Sharp.IconButton()
        Me.btnAyuda = New FontAwesome.Sharp.IconButton()
        Me.lblMovimiento = New System.Windows.Forms.Label()
        Me.btnMinimizar = New FontAwesome.Sharp.IconButton()
        Me.btnCerrar = New FontAwesome.Sharp.IconButton()
        Me.btnMaximizar = New FontAwesome.Sharp.IconButton()
        Me.picLogoTELSAREXInv = New System.Windows.Forms.PictureBox()
        Me.lnkPuertos = New System.Windows.Forms.LinkLabel()
        Me.cmbListaPuertos2 = New System.Windows.Forms.ComboBox()
        Me.lblTitulo = New System.Windows.Forms.Label()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.lblMainStop = New System.Windows.Forms.Label()
        Me.lblOtrosDispositivos = New System.Windows.Forms.Label()
        Me.lnkVersionSw = New System.Windows.Forms.LinkLabel()
        Me.pnlPuerto = New System.Windows.Forms.Panel()
        Me.chkMainBluetooth = New System.Windows.Forms.CheckBox()
        Me.cmbListaPuertos = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.progBarMain = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.btnLeerBaliza = New FontAwesome.Sharp.IconButton()
        Me.btnEscribirBaliza = New FontAwesome.Sharp.IconButton()
        Me.btnFotocelula = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTelemandos = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnConfiguracion = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnRitmos = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnComunicacion = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnGPS = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnTest = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnInformacion = New Syncfusion.WinForms.Controls.SfButton()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.picLogoTelsarex = New System.Windows.Forms.PictureBox()
        Me.pnlFondoBotonesMain = New System.Windows.Forms.Panel()
        Me.lblInfoModoTest = New System.Windows.Forms.Label()
        Me.lblMainDivergencia = New System.Windows.Forms.Label()
        Me.picMainColor = New System.Windows.Forms.PictureBox()
        Me.lblMainColor = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlAcciones = New System.Windows.Forms.Panel()
        Me.pnlConfiguracion = New System.Windows.Forms.Panel()
        Me.pnlContenedorFormularios = New System.Windows.Forms.Panel()
        Me.pnlBT = New System.Windows.Forms.Panel()
        Me.txtLogBT = New System.Windows.Forms.Label()
        Me.lblBTEstadoConexion = New System.Windows.Forms.Label()
        Me.btnBTConectarMain = New Syncfusion.WinForms.Controls.SfButton()
        Me.pboxConBTEstadoConexion = New System.Windows.Forms.PictureBox()
        Me.pnlGridBluetooth = New System.Windows.Forms.Panel()
        Me.pnlTituloGrid = New System.Windows.Forms.Panel()
        Me.lblTituloGrid = New System.Windows.Forms.Label()
        Me.btnPanelBTcerrar = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtLogBTPanel = New System.Windows.Forms.TextBox()
        Me.pnlProgressbarFondo = New System.Windows.Forms.Panel()
        Me.pnlProgressbar = New System.Windows.Forms.Panel()
        Me.pbarBluetooth = New Syncfusion.Windows.Forms.Tools.ProgressBarAdv()
        Me.lblReintentosBT = New System.Windows.Forms.Label()
        Me.btnBTCancelar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnBTConectar = New Syncfusion.WinForms.Controls.SfButton()
        Me.btnBTRefrescar = New Syncfusion.WinForms.Controls.SfButton()
        Me.dgvDispBT = New System.Windows.Forms.DataGridView()
        Me.cProducto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMAC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nudPINBT = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlInferior = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gboxInfrarojo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMainIrdaActivado = New System.Windows.Forms.Label()
        Me.btnRefrescarEstado = New FontAwesome.Sharp.IconButton()
        Me.txtMainVbat = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMainBluetoothActivado = New System.Windows.Forms.Label()
        Me.txtMainPaneles = New System.Windows.Forms.Label()
        Me.txtMainDivergencia = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMainModoFotocelula = New System.Windows.Forms.Label()
        Me.txtMainColor = New System.Windows.Forms.Label()
        Me.txtMainGpsActivo = New System.Windows.Forms.Label()
        Me.mnuContextual = New Syncfusion.Windows.Forms.Tools.ContextMenuStripEx()
        Me.mnuOpcion1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SfToolTip1 = New Syncfusion.Windows.Forms.SfToolTip(Me.components)
        Me.SfScrollFrame1 = New Syncfusion.WinForms.Controls.SfScrollFrame()
        Me.comActivo = New System.IO.Ports.SerialPort(Me.components)
        Me.ImageListFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrGetCursor = New System.Windows.Forms.Timer(Me.components)
        Me.ImageListButtons = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrpbarBT = New System.Windows.Forms.Timer(Me.components)
        Me.pnlTitulo.SuspendLayout()
        CType(Me.pnlLogoApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbIdiomas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoTELSAREXInv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMenu.SuspendLayout()
        Me.pnlPuerto.SuspendLayout()
        CType(Me.cmbListaPuertos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.progBarMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLogo.SuspendLayout()
        CType(Me.picLogoTelsarex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMainColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlConfiguracion.SuspendLayout()
        Me.pnlContenedorFormularios.SuspendLayout()
        Me.pnlBT.SuspendLayout()
        CType(Me.pboxConBTEstadoConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridBluetooth.SuspendLayout()
        Me.pnlTituloGrid.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlProgressbarFondo.SuspendLayout()
        Me.pnlProgressbar.SuspendLayout()
        CType(Me.pbarBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPINBT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInferior.SuspendLayout()
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxInfrarojo.SuspendLayout()
        Me.mnuContextual.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitulo
        '
        Me.pnlTitulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlTitulo.Controls.Add(Me.Panel1)
        Me.pnlTitulo.Controls.Add(Me.pnlMF07)
        Me.pnlTitulo.Controls.Add(Me.pnlLogoApp)
        Me.pnlTitulo.Controls.Add(Me.cmbIdiomas)
        Me.pnlTitulo.Controls.Add(Me.btnEscribirFichero)
        Me.pnlTitulo.Controls.Add(Me.btnLeerFichero)
        Me.pnlTitulo.Controls.Add(Me.btnCerrar2)
        Me.pnlTitulo.Controls.Add(Me.btnMinimizar2)
        Me.pnlTitulo.Controls.Add(Me.btnMaximizar2)
        Me.pnlTitulo.Controls.Add(Me.btnAyuda)
        Me.pnlTitulo.Controls.Add(Me.lblMovimiento)
        Me.pnlTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitulo.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitulo.Name = "pnlTitulo"
        Me.pnlTitulo.Size = New System.Drawing.Size(1166, 60)
        Me.pnlTitulo.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1166, 3)
        Me.Panel1.TabIndex = 213
        '
        'pnlMF07
        '
        Me.pnlMF07.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMF07.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlMF07.Location = New System.Drawing.Point(0, 57)
        Me.pnlMF07.Name = "pnlMF07"
        Me.pnlMF07.Size = New System.Drawing.Size(1166, 3)
        Me.pnlMF07.TabIndex = 113
        '
        'pnlLogoApp
        '
        Me.pnlLogoApp.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlLogoApp.BackColor = System.Drawing.Color.Transparent
        Me.pnlLogoApp.Image = My.Resources.Resources.smartcom360_marca__FONDO_AZUL_
        Me.pnlLogoApp.Location = New System.Drawing.Point(397, 4)
        Me.pnlLogoApp.Name = "pnlLogoApp"
        Me.pnlLogoApp.Size = New System.Drawing.Size(412, 44)
        Me.pnlLogoApp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pnlLogoApp.TabIndex = 109
        Me.pnlLogoApp.TabStop = False
        '
        'cmbIdiomas
        '
        Me.cmbIdiomas.AllowDropDownResize = False
        Me.cmbIdiomas.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbIdiomas.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIdiomas.Location = New System.Drawing.Point(33, 12)
        Me.cmbIdiomas.MaxDropDownItems = 3
        Me.cmbIdiomas.Name = "cmbIdiomas"
        Me.cmbIdiomas.Size = New System.Drawing.Size(70, 30)
        Me.cmbIdiomas.Style.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cmbIdiomas.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbIdiomas.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.White
        Me.cmbIdiomas.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbIdiomas.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbIdiomas.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIdiomas.TabIndex = 212
        '
        'btnEscribirFichero
        '
        Me.btnEscribirFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirFichero.AutoEllipsis = True
        Me.btnEscribirFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFichero.BackgroundImage = My.Resources.Resources.pngEscribirFichero25
        Me.btnEscribirFichero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnEscribirFichero.FlatAppearance.BorderSize = 0
        Me.btnEscribirFichero.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnEscribirFichero.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnEscribirFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscribirFichero.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnEscribirFichero.ForeColor = System.Drawing.Color.White
        Me.btnEscribirFichero.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnEscribirFichero.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirFichero.IconSize = 30
        Me.btnEscribirFichero.Location = New System.Drawing.Point(935, 12)
        Me.btnEscribirFichero.Name = "btnEscribirFichero"
        Me.btnEscribirFichero.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnEscribirFichero.Rotation = 0R
        Me.btnEscribirFichero.Size = New System.Drawing.Size(30, 30)
        Me.btnEscribirFichero.TabIndex = 43
        Me.btnEscribirFichero.UseVisualStyleBackColor = False
        '
        'btnLeerFichero
        '
        Me.btnLeerFichero.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerFichero.AutoEllipsis = True
        Me.btnLeerFichero.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFichero.BackgroundImage = My.Resources.Resources.pngLeerFichero25
        Me.btnLeerFichero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnLeerFichero.FlatAppearance.BorderSize = 0
        Me.btnLeerFichero.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnLeerFichero.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnLeerFichero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerFichero.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnLeerFichero.Font = New System.Drawing.Font("Century Gothic", 0.0001!)
        Me.btnLeerFichero.ForeColor = System.Drawing.Color.Transparent
        Me.btnLeerFichero.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnLeerFichero.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerFichero.IconSize = 30
        Me.btnLeerFichero.Location = New System.Drawing.Point(887, 12)
        Me.btnLeerFichero.Name = "btnLeerFichero"
        Me.btnLeerFichero.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnLeerFichero.Rotation = 0R
        Me.btnLeerFichero.Size = New System.Drawing.Size(30, 30)
        Me.btnLeerFichero.TabIndex = 44
        Me.btnLeerFichero.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.btnLeerFichero.UseVisualStyleBackColor = False
        '
        'btnCerrar2
        '
        Me.btnCerrar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar2.AutoEllipsis = True
        Me.btnCerrar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCerrar2.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnCerrar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCerrar2.FlatAppearance.BorderSize = 0
        Me.btnCerrar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnCerrar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar2.ForeColor = System.Drawing.Color.White
        Me.btnCerrar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar2.IconColor = System.Drawing.Color.White
        Me.btnCerrar2.IconSize = 35
        Me.btnCerrar2.Location = New System.Drawing.Point(1117, 12)
        Me.btnCerrar2.Name = "btnCerrar2"
        Me.btnCerrar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar2.Rotation = 0R
        Me.btnCerrar2.Size = New System.Drawing.Size(30, 30)
        Me.btnCerrar2.TabIndex = 113
        Me.btnCerrar2.UseVisualStyleBackColor = False
        '
        'btnMinimizar2
        '
        Me.btnMinimizar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar2.AutoEllipsis = True
        Me.btnMinimizar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMinimizar2.BackgroundImage = My.Resources.Resources.pngMini25
        Me.btnMinimizar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMinimizar2.FlatAppearance.BorderSize = 0
        Me.btnMinimizar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMinimizar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnMinimizar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMinimizar2.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMinimizar2.IconColor = System.Drawing.Color.White
        Me.btnMinimizar2.IconSize = 35
        Me.btnMinimizar2.Location = New System.Drawing.Point(1035, 12)
        Me.btnMinimizar2.Name = "btnMinimizar2"
        Me.btnMinimizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar2.Rotation = 0R
        Me.btnMinimizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMinimizar2.TabIndex = 108
        Me.btnMinimizar2.UseVisualStyleBackColor = False
        '
        'btnMaximizar2
        '
        Me.btnMaximizar2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar2.AutoEllipsis = True
        Me.btnMaximizar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMaximizar2.BackgroundImage = My.Resources.Resources.pngMaxi25
        Me.btnMaximizar2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnMaximizar2.FlatAppearance.BorderSize = 0
        Me.btnMaximizar2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMaximizar2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnMaximizar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar2.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMaximizar2.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar2.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMaximizar2.IconColor = System.Drawing.Color.White
        Me.btnMaximizar2.IconSize = 35
        Me.btnMaximizar2.Location = New System.Drawing.Point(1076, 12)
        Me.btnMaximizar2.Name = "btnMaximizar2"
        Me.btnMaximizar2.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMaximizar2.Rotation = 0R
        Me.btnMaximizar2.Size = New System.Drawing.Size(30, 30)
        Me.btnMaximizar2.TabIndex = 107
        Me.btnMaximizar2.UseVisualStyleBackColor = False
        '
        'btnAyuda
        '
        Me.btnAyuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAyuda.AutoEllipsis = True
        Me.btnAyuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAyuda.BackgroundImage = My.Resources.Resources.pngHelp25
        Me.btnAyuda.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnAyuda.FlatAppearance.BorderSize = 0
        Me.btnAyuda.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnAyuda.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(130, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.btnAyuda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAyuda.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnAyuda.ForeColor = System.Drawing.Color.White
        Me.btnAyuda.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnAyuda.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAyuda.IconSize = 30
        Me.btnAyuda.Location = New System.Drawing.Point(980, 12)
        Me.btnAyuda.Name = "btnAyuda"
        Me.btnAyuda.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnAyuda.Rotation = 0R
        Me.btnAyuda.Size = New System.Drawing.Size(30, 30)
        Me.btnAyuda.TabIndex = 16
        Me.btnAyuda.UseVisualStyleBackColor = False
        '
        'lblMovimiento
        '
        Me.lblMovimiento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMovimiento.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblMovimiento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMovimiento.Location = New System.Drawing.Point(5, 2)
        Me.lblMovimiento.Name = "lblMovimiento"
        Me.lblMovimiento.Size = New System.Drawing.Size(1158, 55)
        Me.lblMovimiento.TabIndex = 1
        Me.lblMovimiento.Text = "."
        Me.lblMovimiento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMinimizar
        '
        Me.btnMinimizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinimizar.AutoEllipsis = True
        Me.btnMinimizar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMinimizar.BackgroundImage = My.Resources.Resources.pngMini
        Me.btnMinimizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMinimizar.FlatAppearance.BorderSize = 0
        Me.btnMinimizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMinimizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnMinimizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimizar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMinimizar.ForeColor = System.Drawing.Color.White
        Me.btnMinimizar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMinimizar.IconColor = System.Drawing.Color.White
        Me.btnMinimizar.IconSize = 35
        Me.btnMinimizar.Location = New System.Drawing.Point(833, 49)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMinimizar.Rotation = 0R
        Me.btnMinimizar.Size = New System.Drawing.Size(23, 23)
        Me.btnMinimizar.TabIndex = 112
        Me.btnMinimizar.UseVisualStyleBackColor = False
        Me.btnMinimizar.Visible = False
        '
        'btnCerrar
        '
        Me.btnCerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCerrar.AutoEllipsis = True
        Me.btnCerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnCerrar.BackgroundImage = My.Resources.Resources.pngCerrar
        Me.btnCerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCerrar.FlatAppearance.BorderSize = 0
        Me.btnCerrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnCerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnCerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCerrar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnCerrar.ForeColor = System.Drawing.Color.White
        Me.btnCerrar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnCerrar.IconColor = System.Drawing.Color.White
        Me.btnCerrar.IconSize = 35
        Me.btnCerrar.Location = New System.Drawing.Point(891, 49)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnCerrar.Rotation = 0R
        Me.btnCerrar.Size = New System.Drawing.Size(23, 23)
        Me.btnCerrar.TabIndex = 7
        Me.btnCerrar.UseVisualStyleBackColor = False
        Me.btnCerrar.Visible = False
        '
        'btnMaximizar
        '
        Me.btnMaximizar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMaximizar.AutoEllipsis = True
        Me.btnMaximizar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnMaximizar.BackgroundImage = My.Resources.Resources.pngMaxi
        Me.btnMaximizar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMaximizar.FlatAppearance.BorderSize = 0
        Me.btnMaximizar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.btnMaximizar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnMaximizar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximizar.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnMaximizar.ForeColor = System.Drawing.Color.White
        Me.btnMaximizar.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnMaximizar.IconColor = System.Drawing.Color.White
        Me.btnMaximizar.IconSize = 35
        Me.btnMaximizar.Location = New System.Drawing.Point(862, 49)
        Me.btnMaximizar.Name = "btnMaximizar"
        Me.btnMaximizar.Padding = New System.Windows.Forms.Padding(1, 4, 0, 0)
        Me.btnMaximizar.Rotation = 0R
        Me.btnMaximizar.Size = New System.Drawing.Size(23, 23)
        Me.btnMaximizar.TabIndex = 5
        Me.btnMaximizar.UseVisualStyleBackColor = False
        Me.btnMaximizar.Visible = False
        '
        'picLogoTELSAREXInv
        '
        Me.picLogoTELSAREXInv.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picLogoTELSAREXInv.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.picLogoTELSAREXInv.BackgroundImage = My.Resources.Resources.logo_TELSAREX_invertido_300_dpi
        Me.picLogoTELSAREXInv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picLogoTELSAREXInv.Location = New System.Drawing.Point(798, 78)
        Me.picLogoTELSAREXInv.Name = "picLogoTELSAREXInv"
        Me.picLogoTELSAREXInv.Size = New System.Drawing.Size(116, 43)
        Me.picLogoTELSAREXInv.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogoTELSAREXInv.TabIndex = 107
        Me.picLogoTELSAREXInv.TabStop = False
        Me.picLogoTELSAREXInv.Visible = False
        '
        'lnkPuertos
        '
        Me.lnkPuertos.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkPuertos.AutoSize = True
        Me.lnkPuertos.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPuertos.ForeColor = System.Drawing.Color.White
        Me.lnkPuertos.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkPuertos.Location = New System.Drawing.Point(778, 24)
        Me.lnkPuertos.Name = "lnkPuertos"
        Me.lnkPuertos.Size = New System.Drawing.Size(43, 14)
        Me.lnkPuertos.TabIndex = 108
        Me.lnkPuertos.TabStop = True
        Me.lnkPuertos.Text = "Puerto"
        Me.lnkPuertos.Visible = False
        '
        'cmbListaPuertos2
        '
        Me.cmbListaPuertos2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbListaPuertos2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListaPuertos2.ForeColor = System.Drawing.Color.White
        Me.cmbListaPuertos2.FormattingEnabled = True
        Me.cmbListaPuertos2.Location = New System.Drawing.Point(827, 21)
        Me.cmbListaPuertos2.Name = "cmbListaPuertos2"
        Me.cmbListaPuertos2.Size = New System.Drawing.Size(87, 22)
        Me.cmbListaPuertos2.TabIndex = 107
        Me.cmbListaPuertos2.Visible = False
        '
        'lblTitulo
        '
        Me.lblTitulo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitulo.Font = New System.Drawing.Font("Audiowide", 18.0!)
        Me.lblTitulo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblTitulo.Location = New System.Drawing.Point(23, 24)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(140, 20)
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "smartcom360"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'pnlMenu
        '
        Me.pnlMenu.AutoScroll = True
        Me.pnlMenu.AutoScrollMinSize = New System.Drawing.Size(208, 530)
        Me.pnlMenu.BackColor = System.Drawing.Color.White
        Me.pnlMenu.Controls.Add(Me.lblMainStop)
        Me.pnlMenu.Controls.Add(Me.lblOtrosDispositivos)
        Me.pnlMenu.Controls.Add(Me.lnkVersionSw)
        Me.pnlMenu.Controls.Add(Me.pnlPuerto)
        Me.pnlMenu.Controls.Add(Me.Panel3)
        Me.pnlMenu.Controls.Add(Me.btnFotocelula)
        Me.pnlMenu.Controls.Add(Me.btnTelemandos)
        Me.pnlMenu.Controls.Add(Me.btnConfiguracion)
        Me.pnlMenu.Controls.Add(Me.btnRitmos)
        Me.pnlMenu.Controls.Add(Me.btnComunicacion)
        Me.pnlMenu.Controls.Add(Me.btnGPS)
        Me.pnlMenu.Controls.Add(Me.btnTest)
        Me.pnlMenu.Controls.Add(Me.btnInformacion)
        Me.pnlMenu.Controls.Add(Me.pnlLogo)
        Me.pnlMenu.Controls.Add(Me.pnlFondoBotonesMain)
        Me.pnlMenu.Controls.Add(Me.lblInfoModoTest)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Location = New System.Drawing.Point(0, 60)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(208, 728)
        Me.pnlMenu.TabIndex = 1
        '
        'lblMainStop
        '
        Me.lblMainStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMainStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainStop.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainStop.ForeColor = System.Drawing.Color.White
        Me.lblMainStop.Location = New System.Drawing.Point(177, 659)
        Me.lblMainStop.Name = "lblMainStop"
        Me.lblMainStop.Size = New System.Drawing.Size(25, 21)
        Me.lblMainStop.TabIndex = 207
        Me.lblMainStop.Text = "X"
        Me.lblMainStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblMainStop.Visible = False
        '
        'lblOtrosDispositivos
        '
        Me.lblOtrosDispositivos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOtrosDispositivos.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblOtrosDispositivos.Font = New System.Drawing.Font("Roboto", 9.0!)
        Me.lblOtrosDispositivos.ForeColor = System.Drawing.Color.White
        Me.lblOtrosDispositivos.Location = New System.Drawing.Point(0, 659)
        Me.lblOtrosDispositivos.Name = "lblOtrosDispositivos"
        Me.lblOtrosDispositivos.Size = New System.Drawing.Size(203, 21)
        Me.lblOtrosDispositivos.TabIndex = 206
        Me.lblOtrosDispositivos.Text = "Verificando dispositivo ..."
        Me.lblOtrosDispositivos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOtrosDispositivos.Visible = False
        '
        'lnkVersionSw
        '
        Me.lnkVersionSw.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lnkVersionSw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkVersionSw.AutoSize = True
        Me.lnkVersionSw.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkVersionSw.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkVersionSw.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lnkVersionSw.Location = New System.Drawing.Point(12, 705)
        Me.lnkVersionSw.Name = "lnkVersionSw"
        Me.lnkVersionSw.Size = New System.Drawing.Size(81, 14)
        Me.lnkVersionSw.TabIndex = 109
        Me.lnkVersionSw.TabStop = True
        Me.lnkVersionSw.Text = "Versión X.X.X"
        '
        'pnlPuerto
        '
        Me.pnlPuerto.Controls.Add(Me.chkMainBluetooth)
        Me.pnlPuerto.Controls.Add(Me.cmbListaPuertos)
        Me.pnlPuerto.Location = New System.Drawing.Point(12, 425)
        Me.pnlPuerto.Name = "pnlPuerto"
        Me.pnlPuerto.Size = New System.Drawing.Size(183, 32)
        Me.pnlPuerto.TabIndex = 9
        '
        'chkMainBluetooth
        '
        Me.chkMainBluetooth.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkMainBluetooth.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkMainBluetooth.BackColor = System.Drawing.Color.White
        Me.chkMainBluetooth.BackgroundImage = My.Resources.Resources.IcoBTOff
        Me.chkMainBluetooth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.chkMainBluetooth.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMainBluetooth.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.chkMainBluetooth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.chkMainBluetooth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMainBluetooth.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMainBluetooth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.chkMainBluetooth.Location = New System.Drawing.Point(150, 2)
        Me.chkMainBluetooth.Name = "chkMainBluetooth"
        Me.chkMainBluetooth.Size = New System.Drawing.Size(28, 28)
        Me.chkMainBluetooth.TabIndex = 222
        Me.chkMainBluetooth.Tag = "0"
        Me.chkMainBluetooth.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.chkMainBluetooth.UseVisualStyleBackColor = False
        '
        'cmbListaPuertos
        '
        Me.cmbListaPuertos.AllowDropDownResize = False
        Me.cmbListaPuertos.AllowNull = True
        Me.cmbListaPuertos.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbListaPuertos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListaPuertos.Location = New System.Drawing.Point(9, 7)
        Me.cmbListaPuertos.Name = "cmbListaPuertos"
        Me.cmbListaPuertos.Size = New System.Drawing.Size(98, 18)
        Me.cmbListaPuertos.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbListaPuertos.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbListaPuertos.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbListaPuertos.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbListaPuertos.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.White
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.White
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.HoverBorderColor = System.Drawing.Color.White
        Me.cmbListaPuertos.Style.ReadOnlyEditorStyle.WatermarkForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbListaPuertos.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbListaPuertos.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbListaPuertos.TabIndex = 211
        Me.cmbListaPuertos.Text = "PUERTO"
        Me.cmbListaPuertos.Watermark = "PUERTO"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.progBarMain)
        Me.Panel3.Controls.Add(Me.btnLeerBaliza)
        Me.Panel3.Controls.Add(Me.btnEscribirBaliza)
        Me.Panel3.Location = New System.Drawing.Point(0, 103)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(208, 90)
        Me.Panel3.TabIndex = 107
        '
        'progBarMain
        '
        Me.progBarMain.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.progBarMain.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.WindowsClassic
        Me.progBarMain.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progBarMain.BackSegments = False
        Me.progBarMain.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.progBarMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.progBarMain.CustomText = Nothing
        Me.progBarMain.CustomWaitingRender = False
        Me.progBarMain.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progBarMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.progBarMain.ForegroundImage = Nothing
        Me.progBarMain.Location = New System.Drawing.Point(13, 79)
        Me.progBarMain.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.progBarMain.Name = "progBarMain"
        Me.progBarMain.ProgressFallbackStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.ClassicWaiting
        Me.progBarMain.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.Waiting
        Me.progBarMain.SegmentWidth = 12
        Me.progBarMain.Size = New System.Drawing.Size(182, 5)
        Me.progBarMain.TabIndex = 216
        Me.progBarMain.Text = "ProgressBarAdv1"
        Me.progBarMain.TextAlignment = Syncfusion.Windows.Forms.Tools.TextAlignment.North
        Me.progBarMain.TextShadow = False
        Me.progBarMain.TextVisible = False
        Me.progBarMain.ThemeName = "Office2016Colorful"
        Me.progBarMain.Visible = False
        Me.progBarMain.WaitingGradientWidth = 400
        '
        'btnLeerBaliza
        '
        Me.btnLeerBaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeerBaliza.AutoEllipsis = True
        Me.btnLeerBaliza.BackColor = System.Drawing.Color.White
        Me.btnLeerBaliza.BackgroundImage = My.Resources.Resources.Leer_Baliza_Blanco_300
        Me.btnLeerBaliza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeerBaliza.FlatAppearance.BorderSize = 0
        Me.btnLeerBaliza.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnLeerBaliza.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnLeerBaliza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeerBaliza.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnLeerBaliza.ForeColor = System.Drawing.Color.White
        Me.btnLeerBaliza.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnLeerBaliza.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnLeerBaliza.IconSize = 30
        Me.btnLeerBaliza.Location = New System.Drawing.Point(33, 16)
        Me.btnLeerBaliza.Name = "btnLeerBaliza"
        Me.btnLeerBaliza.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnLeerBaliza.Rotation = 0R
        Me.btnLeerBaliza.Size = New System.Drawing.Size(55, 55)
        Me.btnLeerBaliza.TabIndex = 21
        Me.btnLeerBaliza.UseVisualStyleBackColor = False
        '
        'btnEscribirBaliza
        '
        Me.btnEscribirBaliza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEscribirBaliza.AutoEllipsis = True
        Me.btnEscribirBaliza.BackColor = System.Drawing.Color.White
        Me.btnEscribirBaliza.BackgroundImage = My.Resources.Resources.Escribir_Baliza_Blanco_300
        Me.btnEscribirBaliza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEscribirBaliza.FlatAppearance.BorderSize = 0
        Me.btnEscribirBaliza.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnEscribirBaliza.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btnEscribirBaliza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEscribirBaliza.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnEscribirBaliza.ForeColor = System.Drawing.Color.White
        Me.btnEscribirBaliza.IconChar = FontAwesome.Sharp.IconChar.None
        Me.btnEscribirBaliza.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnEscribirBaliza.IconSize = 30
        Me.btnEscribirBaliza.Location = New System.Drawing.Point(120, 16)
        Me.btnEscribirBaliza.Name = "btnEscribirBaliza"
        Me.btnEscribirBaliza.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnEscribirBaliza.Rotation = 0R
        Me.btnEscribirBaliza.Size = New System.Drawing.Size(55, 55)
        Me.btnEscribirBaliza.TabIndex = 21
        Me.btnEscribirBaliza.UseVisualStyleBackColor = False
        '
        'btnFotocelula
        '
        Me.btnFotocelula.AccessibleName = "Button"
        Me.btnFotocelula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFotocelula.BackColor = System.Drawing.Color.White
        Me.btnFotocelula.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFotocelula.Location = New System.Drawing.Point(12, 227)
        Me.btnFotocelula.Name = "btnFotocelula"
        Me.btnFotocelula.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnFotocelula.Size = New System.Drawing.Size(183, 32)
        Me.btnFotocelula.Style.BackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnFotocelula.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnFotocelula.TabIndex = 6
        Me.btnFotocelula.Text = "FOTOCÉLULA"
        Me.btnFotocelula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFotocelula.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnFotocelula.UseVisualStyleBackColor = False
        '
        'btnTelemandos
        '
        Me.btnTelemandos.AccessibleName = "Button"
        Me.btnTelemandos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTelemandos.BackColor = System.Drawing.Color.White
        Me.btnTelemandos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelemandos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTelemandos.Location = New System.Drawing.Point(12, 359)
        Me.btnTelemandos.Name = "btnTelemandos"
        Me.btnTelemandos.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnTelemandos.Size = New System.Drawing.Size(183, 32)
        Me.btnTelemandos.Style.BackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnTelemandos.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTelemandos.TabIndex = 6
        Me.btnTelemandos.Text = "TELEMANDOS"
        Me.btnTelemandos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTelemandos.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnTelemandos.UseVisualStyleBackColor = False
        '
        'btnConfiguracion
        '
        Me.btnConfiguracion.AccessibleName = "Button"
        Me.btnConfiguracion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfiguracion.BackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfiguracion.Location = New System.Drawing.Point(12, 392)
        Me.btnConfiguracion.Name = "btnConfiguracion"
        Me.btnConfiguracion.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnConfiguracion.Size = New System.Drawing.Size(183, 32)
        Me.btnConfiguracion.Style.BackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnConfiguracion.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnConfiguracion.TabIndex = 5
        Me.btnConfiguracion.Text = "CONFIGURACIÓN"
        Me.btnConfiguracion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfiguracion.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnConfiguracion.UseVisualStyleBackColor = False
        '
        'btnRitmos
        '
        Me.btnRitmos.AccessibleName = "Button"
        Me.btnRitmos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRitmos.BackColor = System.Drawing.Color.White
        Me.btnRitmos.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRitmos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRitmos.Location = New System.Drawing.Point(12, 326)
        Me.btnRitmos.Name = "btnRitmos"
        Me.btnRitmos.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnRitmos.Size = New System.Drawing.Size(183, 32)
        Me.btnRitmos.Style.BackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnRitmos.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnRitmos.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRitmos.TabIndex = 4
        Me.btnRitmos.Text = "RITMOS / POWER"
        Me.btnRitmos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRitmos.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnRitmos.UseVisualStyleBackColor = False
        '
        'btnComunicacion
        '
        Me.btnComunicacion.AccessibleName = "Button"
        Me.btnComunicacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnComunicacion.BackColor = System.Drawing.Color.White
        Me.btnComunicacion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnComunicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnComunicacion.Location = New System.Drawing.Point(12, 260)
        Me.btnComunicacion.Name = "btnComunicacion"
        Me.btnComunicacion.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnComunicacion.Size = New System.Drawing.Size(183, 32)
        Me.btnComunicacion.Style.BackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnComunicacion.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnComunicacion.TabIndex = 3
        Me.btnComunicacion.Text = "COMUNICACIÓN"
        Me.btnComunicacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnComunicacion.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnComunicacion.UseVisualStyleBackColor = False
        '
        'btnGPS
        '
        Me.btnGPS.AccessibleName = "Button"
        Me.btnGPS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGPS.BackColor = System.Drawing.Color.White
        Me.btnGPS.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGPS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGPS.Location = New System.Drawing.Point(12, 293)
        Me.btnGPS.Name = "btnGPS"
        Me.btnGPS.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnGPS.Size = New System.Drawing.Size(183, 32)
        Me.btnGPS.Style.BackColor = System.Drawing.Color.White
        Me.btnGPS.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnGPS.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnGPS.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnGPS.TabIndex = 7
        Me.btnGPS.Text = "GPS"
        Me.btnGPS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGPS.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnGPS.UseVisualStyleBackColor = False
        '
        'btnTest
        '
        Me.btnTest.AccessibleName = "Button"
        Me.btnTest.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTest.BackColor = System.Drawing.Color.White
        Me.btnTest.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTest.Location = New System.Drawing.Point(11, 548)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnTest.Size = New System.Drawing.Size(183, 32)
        Me.btnTest.Style.BackColor = System.Drawing.Color.White
        Me.btnTest.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnTest.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnTest.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnTest.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnTest.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnTest.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnTest.TabIndex = 2
        Me.btnTest.Text = "TEST"
        Me.btnTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTest.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnTest.UseVisualStyleBackColor = False
        Me.btnTest.Visible = False
        '
        'btnInformacion
        '
        Me.btnInformacion.AccessibleName = "Button"
        Me.btnInformacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInformacion.BackColor = System.Drawing.Color.White
        Me.btnInformacion.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInformacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInformacion.Location = New System.Drawing.Point(12, 194)
        Me.btnInformacion.Name = "btnInformacion"
        Me.btnInformacion.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnInformacion.Size = New System.Drawing.Size(183, 32)
        Me.btnInformacion.Style.BackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.DisabledForeColor = System.Drawing.Color.White
        Me.btnInformacion.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnInformacion.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnInformacion.TabIndex = 1
        Me.btnInformacion.Text = "INFORMACIÓN"
        Me.btnInformacion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInformacion.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnInformacion.UseVisualStyleBackColor = False
        '
        'pnlLogo
        '
        Me.pnlLogo.BackColor = System.Drawing.Color.White
        Me.pnlLogo.Controls.Add(Me.picLogoTelsarex)
        Me.pnlLogo.Controls.Add(Me.lblTitulo)
        Me.pnlLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLogo.Location = New System.Drawing.Point(0, 0)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(208, 102)
        Me.pnlLogo.TabIndex = 0
        '
        'picLogoTelsarex
        '
        Me.picLogoTelsarex.BackColor = System.Drawing.Color.White
        Me.picLogoTelsarex.Image = My.Resources.Resources.TELSAREX_logo
        Me.picLogoTelsarex.Location = New System.Drawing.Point(12, 6)
        Me.picLogoTelsarex.Name = "picLogoTelsarex"
        Me.picLogoTelsarex.Size = New System.Drawing.Size(184, 90)
        Me.picLogoTelsarex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picLogoTelsarex.TabIndex = 0
        Me.picLogoTelsarex.TabStop = False
        '
        'pnlFondoBotonesMain
        '
        Me.pnlFondoBotonesMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoBotonesMain.Location = New System.Drawing.Point(12, 0)
        Me.pnlFondoBotonesMain.Name = "pnlFondoBotonesMain"
        Me.pnlFondoBotonesMain.Size = New System.Drawing.Size(183, 497)
        Me.pnlFondoBotonesMain.TabIndex = 9
        '
        'lblInfoModoTest
        '
        Me.lblInfoModoTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInfoModoTest.AutoSize = True
        Me.lblInfoModoTest.BackColor = System.Drawing.Color.White
        Me.lblInfoModoTest.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoModoTest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.lblInfoModoTest.Location = New System.Drawing.Point(101, 705)
        Me.lblInfoModoTest.Name = "lblInfoModoTest"
        Me.lblInfoModoTest.Size = New System.Drawing.Size(18, 15)
        Me.lblInfoModoTest.TabIndex = 198
        Me.lblInfoModoTest.Text = " - "
        Me.lblInfoModoTest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoModoTest.Visible = False
        '
        'lblMainDivergencia
        '
        Me.lblMainDivergencia.AutoSize = True
        Me.lblMainDivergencia.BackColor = System.Drawing.Color.White
        Me.lblMainDivergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainDivergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainDivergencia.Location = New System.Drawing.Point(265, 51)
        Me.lblMainDivergencia.Name = "lblMainDivergencia"
        Me.lblMainDivergencia.Size = New System.Drawing.Size(79, 15)
        Me.lblMainDivergencia.TabIndex = 196
        Me.lblMainDivergencia.Text = "Divergencia:"
        Me.lblMainDivergencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picMainColor
        '
        Me.picMainColor.BackColor = System.Drawing.Color.White
        Me.picMainColor.Location = New System.Drawing.Point(616, 12)
        Me.picMainColor.Name = "picMainColor"
        Me.picMainColor.Size = New System.Drawing.Size(40, 40)
        Me.picMainColor.TabIndex = 195
        Me.picMainColor.TabStop = False
        '
        'lblMainColor
        '
        Me.lblMainColor.AutoSize = True
        Me.lblMainColor.BackColor = System.Drawing.Color.White
        Me.lblMainColor.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblMainColor.Location = New System.Drawing.Point(501, 25)
        Me.lblMainColor.Name = "lblMainColor"
        Me.lblMainColor.Size = New System.Drawing.Size(42, 15)
        Me.lblMainColor.TabIndex = 131
        Me.lblMainColor.Text = "Color:"
        Me.lblMainColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(30, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 15)
        Me.Label2.TabIndex = 129
        Me.Label2.Text = "GPS:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(30, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 15)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Fotocélula:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAcciones
        '
        Me.pnlAcciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAcciones.Location = New System.Drawing.Point(208, 60)
        Me.pnlAcciones.Name = "pnlAcciones"
        Me.pnlAcciones.Size = New System.Drawing.Size(958, 0)
        Me.pnlAcciones.TabIndex = 2
        '
        'pnlConfiguracion
        '
        Me.pnlConfiguracion.AutoScroll = True
        Me.pnlConfiguracion.BackColor = System.Drawing.Color.White
        Me.pnlConfiguracion.Controls.Add(Me.pnlContenedorFormularios)
        Me.pnlConfiguracion.Controls.Add(Me.pnlInferior)
        Me.pnlConfiguracion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfiguracion.Location = New System.Drawing.Point(208, 60)
        Me.pnlConfiguracion.Name = "pnlConfiguracion"
        Me.pnlConfiguracion.Size = New System.Drawing.Size(958, 728)
        Me.pnlConfiguracion.TabIndex = 3
        '
        'pnlContenedorFormularios
        '
        Me.pnlContenedorFormularios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContenedorFormularios.AutoScroll = True
        Me.pnlContenedorFormularios.AutoScrollMinSize = New System.Drawing.Size(890, 570)
        Me.pnlContenedorFormularios.BackColor = System.Drawing.Color.White
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlBT)
        Me.pnlContenedorFormularios.Controls.Add(Me.pnlGridBluetooth)
        Me.pnlContenedorFormularios.Controls.Add(Me.lnkPuertos)
        Me.pnlContenedorFormularios.Controls.Add(Me.cmbListaPuertos2)
        Me.pnlContenedorFormularios.Controls.Add(Me.btnCerrar)
        Me.pnlContenedorFormularios.Controls.Add(Me.btnMaximizar)
        Me.pnlContenedorFormularios.Controls.Add(Me.btnMinimizar)
        Me.pnlContenedorFormularios.Controls.Add(Me.picLogoTELSAREXInv)
        Me.pnlContenedorFormularios.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.pnlContenedorFormularios.Location = New System.Drawing.Point(1, 1)
        Me.pnlContenedorFormularios.Name = "pnlContenedorFormularios"
        Me.pnlContenedorFormularios.Size = New System.Drawing.Size(956, 594)
        Me.pnlContenedorFormularios.TabIndex = 1
        '
        'pnlBT
        '
        Me.pnlBT.BackColor = System.Drawing.Color.White
        Me.pnlBT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBT.Controls.Add(Me.txtLogBT)
        Me.pnlBT.Controls.Add(Me.lblBTEstadoConexion)
        Me.pnlBT.Controls.Add(Me.btnBTConectarMain)
        Me.pnlBT.Controls.Add(Me.pboxConBTEstadoConexion)
        Me.pnlBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlBT.Location = New System.Drawing.Point(735, 443)
        Me.pnlBT.Name = "pnlBT"
        Me.pnlBT.Size = New System.Drawing.Size(203, 109)
        Me.pnlBT.TabIndex = 222
        Me.pnlBT.Visible = False
        '
        'txtLogBT
        '
        Me.txtLogBT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txtLogBT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogBT.Location = New System.Drawing.Point(3, 77)
        Me.txtLogBT.Name = "txtLogBT"
        Me.txtLogBT.Size = New System.Drawing.Size(195, 28)
        Me.txtLogBT.TabIndex = 204
        Me.txtLogBT.Text = "log: "
        Me.txtLogBT.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblBTEstadoConexion
        '
        Me.lblBTEstadoConexion.AutoSize = True
        Me.lblBTEstadoConexion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblBTEstadoConexion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBTEstadoConexion.Location = New System.Drawing.Point(3, 9)
        Me.lblBTEstadoConexion.Name = "lblBTEstadoConexion"
        Me.lblBTEstadoConexion.Size = New System.Drawing.Size(110, 14)
        Me.lblBTEstadoConexion.TabIndex = 199
        Me.lblBTEstadoConexion.Text = "Conexión : Cerrado"
        Me.lblBTEstadoConexion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnBTConectarMain
        '
        Me.btnBTConectarMain.AccessibleName = "Button"
        Me.btnBTConectarMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBTConectarMain.BackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTConectarMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBTConectarMain.Location = New System.Drawing.Point(9, 38)
        Me.btnBTConectarMain.Name = "btnBTConectarMain"
        Me.btnBTConectarMain.Padding = New System.Windows.Forms.Padding(10, 1, 0, 0)
        Me.btnBTConectarMain.Size = New System.Drawing.Size(184, 32)
        Me.btnBTConectarMain.Style.BackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.DisabledBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.DisabledForeColor = System.Drawing.Color.DarkGray
        Me.btnBTConectarMain.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.Style.HoverBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.HoverForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.Style.PressedBackColor = System.Drawing.Color.White
        Me.btnBTConectarMain.Style.PressedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectarMain.TabIndex = 202
        Me.btnBTConectarMain.Tag = "START"
        Me.btnBTConectarMain.Text = "Conexión BLUETOOTH"
        Me.btnBTConectarMain.TextMargin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.btnBTConectarMain.UseVisualStyleBackColor = False
        '
        'pboxConBTEstadoConexion
        '
        Me.pboxConBTEstadoConexion.BackgroundImage = My.Resources.Resources.Rojo
        Me.pboxConBTEstadoConexion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pboxConBTEstadoConexion.Location = New System.Drawing.Point(175, 4)
        Me.pboxConBTEstadoConexion.Name = "pboxConBTEstadoConexion"
        Me.pboxConBTEstadoConexion.Size = New System.Drawing.Size(25, 25)
        Me.pboxConBTEstadoConexion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pboxConBTEstadoConexion.TabIndex = 203
        Me.pboxConBTEstadoConexion.TabStop = False
        '
        'pnlGridBluetooth
        '
        Me.pnlGridBluetooth.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pnlGridBluetooth.Controls.Add(Me.pnlTituloGrid)
        Me.pnlGridBluetooth.Controls.Add(Me.Panel5)
        Me.pnlGridBluetooth.Location = New System.Drawing.Point(21, 72)
        Me.pnlGridBluetooth.Name = "pnlGridBluetooth"
        Me.pnlGridBluetooth.Size = New System.Drawing.Size(756, 385)
        Me.pnlGridBluetooth.TabIndex = 221
        Me.pnlGridBluetooth.Visible = False
        '
        'pnlTituloGrid
        '
        Me.pnlTituloGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pnlTituloGrid.Controls.Add(Me.lblTituloGrid)
        Me.pnlTituloGrid.Controls.Add(Me.btnPanelBTcerrar)
        Me.pnlTituloGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTituloGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnlTituloGrid.Name = "pnlTituloGrid"
        Me.pnlTituloGrid.Size = New System.Drawing.Size(756, 34)
        Me.pnlTituloGrid.TabIndex = 7
        '
        'lblTituloGrid
        '
        Me.lblTituloGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTituloGrid.Font = New System.Drawing.Font("Roboto", 10.0!)
        Me.lblTituloGrid.ForeColor = System.Drawing.Color.White
        Me.lblTituloGrid.Location = New System.Drawing.Point(6, 0)
        Me.lblTituloGrid.Name = "lblTituloGrid"
        Me.lblTituloGrid.Size = New System.Drawing.Size(399, 34)
        Me.lblTituloGrid.TabIndex = 161
        Me.lblTituloGrid.Text = "Select and connect a device"
        Me.lblTituloGrid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPanelBTcerrar
        '
        Me.btnPanelBTcerrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPanelBTcerrar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnPanelBTcerrar.BackgroundImage = My.Resources.Resources.pngCerrar25
        Me.btnPanelBTcerrar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPanelBTcerrar.FlatAppearance.BorderSize = 0
        Me.btnPanelBTcerrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.btnPanelBTcerrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnPanelBTcerrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPanelBTcerrar.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnPanelBTcerrar.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnPanelBTcerrar.Location = New System.Drawing.Point(719, 4)
        Me.btnPanelBTcerrar.Name = "btnPanelBTcerrar"
        Me.btnPanelBTcerrar.Size = New System.Drawing.Size(31, 27)
        Me.btnPanelBTcerrar.TabIndex = 160
        Me.btnPanelBTcerrar.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.txtLogBTPanel)
        Me.Panel5.Controls.Add(Me.pnlProgressbarFondo)
        Me.Panel5.Controls.Add(Me.btnBTConectar)
        Me.Panel5.Controls.Add(Me.btnBTRefrescar)
        Me.Panel5.Controls.Add(Me.dgvDispBT)
        Me.Panel5.Controls.Add(Me.nudPINBT)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Location = New System.Drawing.Point(1, 36)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(754, 348)
        Me.Panel5.TabIndex = 116
        '
        'txtLogBTPanel
        '
        Me.txtLogBTPanel.Location = New System.Drawing.Point(444, 12)
        Me.txtLogBTPanel.Multiline = True
        Me.txtLogBTPanel.Name = "txtLogBTPanel"
        Me.txtLogBTPanel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLogBTPanel.Size = New System.Drawing.Size(302, 329)
        Me.txtLogBTPanel.TabIndex = 229
        '
        'pnlProgressbarFondo
        '
        Me.pnlProgressbarFondo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.pnlProgressbarFondo.Controls.Add(Me.pnlProgressbar)
        Me.pnlProgressbarFondo.Location = New System.Drawing.Point(12, 304)
        Me.pnlProgressbarFondo.Name = "pnlProgressbarFondo"
        Me.pnlProgressbarFondo.Size = New System.Drawing.Size(421, 40)
        Me.pnlProgressbarFondo.TabIndex = 9
        '
        'pnlProgressbar
        '
        Me.pnlProgressbar.BackColor = System.Drawing.Color.White
        Me.pnlProgressbar.Controls.Add(Me.pbarBluetooth)
        Me.pnlProgressbar.Controls.Add(Me.lblReintentosBT)
        Me.pnlProgressbar.Controls.Add(Me.btnBTCancelar)
        Me.pnlProgressbar.Location = New System.Drawing.Point(1, 1)
        Me.pnlProgressbar.Name = "pnlProgressbar"
        Me.pnlProgressbar.Size = New System.Drawing.Size(419, 38)
        Me.pnlProgressbar.TabIndex = 0
        '
        'pbarBluetooth
        '
        Me.pbarBluetooth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbarBluetooth.BackgroundStyle = Syncfusion.Windows.Forms.Tools.ProgressBarBackgroundStyles.WindowsClassic
        Me.pbarBluetooth.BackMultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.pbarBluetooth.BackSegments = False
        Me.pbarBluetooth.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.pbarBluetooth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbarBluetooth.CustomText = Nothing
        Me.pbarBluetooth.CustomWaitingRender = False
        Me.pbarBluetooth.FontColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pbarBluetooth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pbarBluetooth.ForegroundImage = Nothing
        Me.pbarBluetooth.Location = New System.Drawing.Point(8, 8)
        Me.pbarBluetooth.Maximum = 25
        Me.pbarBluetooth.MultipleColors = New System.Drawing.Color() {System.Drawing.Color.Empty}
        Me.pbarBluetooth.Name = "pbarBluetooth"
        Me.pbarBluetooth.ProgressFallbackStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.ClassicWaiting
        Me.pbarBluetooth.ProgressStyle = Syncfusion.Windows.Forms.Tools.ProgressBarStyles.Waiting
        Me.pbarBluetooth.SegmentWidth = 12
        Me.pbarBluetooth.Size = New System.Drawing.Size(314, 24)
        Me.pbarBluetooth.TabIndex = 219
        Me.pbarBluetooth.Text = "ProgressBarAdv1"
        Me.pbarBluetooth.TextAlignment = Syncfusion.Windows.Forms.Tools.TextAlignment.NorthWest
        Me.pbarBluetooth.TextShadow = False
        Me.pbarBluetooth.TextStyle = Syncfusion.Windows.Forms.Tools.ProgressBarTextStyles.Percentage
        Me.pbarBluetooth.TextVisible = False
        Me.pbarBluetooth.ThemeName = "Office2016Colorful"
        Me.pbarBluetooth.Value = 0
        Me.pbarBluetooth.WaitingGradientInterval = 20
        Me.pbarBluetooth.WaitingGradientWidth = 400
        '
        'lblReintentosBT
        '
        Me.lblReintentosBT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblReintentosBT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReintentosBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblReintentosBT.Location = New System.Drawing.Point(9, 13)
        Me.lblReintentosBT.Name = "lblReintentosBT"
        Me.lblReintentosBT.Size = New System.Drawing.Size(24, 14)
        Me.lblReintentosBT.TabIndex = 230
        Me.lblReintentosBT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBTCancelar
        '
        Me.btnBTCancelar.AccessibleName = "Button"
        Me.btnBTCancelar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBTCancelar.AutoSize = True
        Me.btnBTCancelar.BackColor = System.Drawing.Color.White
        Me.btnBTCancelar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTCancelar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTCancelar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTCancelar.Location = New System.Drawing.Point(332, 6)
        Me.btnBTCancelar.Name = "btnBTCancelar"
        Me.btnBTCancelar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnBTCancelar.Size = New System.Drawing.Size(79, 30)
        Me.btnBTCancelar.Style.BackColor = System.Drawing.Color.White
        Me.btnBTCancelar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTCancelar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTCancelar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTCancelar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBTCancelar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnBTCancelar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnBTCancelar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnBTCancelar.TabIndex = 224
        Me.btnBTCancelar.Text = "Cancelar"
        Me.btnBTCancelar.UseVisualStyleBackColor = False
        '
        'btnBTConectar
        '
        Me.btnBTConectar.AccessibleName = "Button"
        Me.btnBTConectar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBTConectar.AutoSize = True
        Me.btnBTConectar.BackColor = System.Drawing.Color.White
        Me.btnBTConectar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTConectar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTConectar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectar.Location = New System.Drawing.Point(326, 309)
        Me.btnBTConectar.Name = "btnBTConectar"
        Me.btnBTConectar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnBTConectar.Size = New System.Drawing.Size(104, 30)
        Me.btnBTConectar.Style.BackColor = System.Drawing.Color.White
        Me.btnBTConectar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTConectar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTConectar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBTConectar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnBTConectar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnBTConectar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnBTConectar.TabIndex = 226
        Me.btnBTConectar.Text = "Connect"
        Me.btnBTConectar.UseVisualStyleBackColor = False
        '
        'btnBTRefrescar
        '
        Me.btnBTRefrescar.AccessibleName = "Button"
        Me.btnBTRefrescar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBTRefrescar.AutoSize = True
        Me.btnBTRefrescar.BackColor = System.Drawing.Color.White
        Me.btnBTRefrescar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBTRefrescar.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBTRefrescar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTRefrescar.Location = New System.Drawing.Point(15, 309)
        Me.btnBTRefrescar.Name = "btnBTRefrescar"
        Me.btnBTRefrescar.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.btnBTRefrescar.Size = New System.Drawing.Size(104, 30)
        Me.btnBTRefrescar.Style.BackColor = System.Drawing.Color.White
        Me.btnBTRefrescar.Style.FocusedBackColor = System.Drawing.Color.White
        Me.btnBTRefrescar.Style.FocusedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTRefrescar.Style.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnBTRefrescar.Style.HoverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBTRefrescar.Style.HoverForeColor = System.Drawing.Color.White
        Me.btnBTRefrescar.Style.PressedBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.btnBTRefrescar.Style.PressedForeColor = System.Drawing.Color.White
        Me.btnBTRefrescar.TabIndex = 225
        Me.btnBTRefrescar.Text = "Refresh"
        Me.btnBTRefrescar.UseVisualStyleBackColor = False
        '
        'dgvDispBT
        '
        Me.dgvDispBT.AllowUserToAddRows = False
        Me.dgvDispBT.AllowUserToDeleteRows = False
        Me.dgvDispBT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDispBT.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvDispBT.BackgroundColor = System.Drawing.Color.White
        Me.dgvDispBT.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        Me.dgvDispBT.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvDispBT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDispBT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvDispBT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cProducto, Me.cMAC, Me.cInfo})
        Me.dgvDispBT.EnableHeadersVisualStyles = False
        Me.dgvDispBT.GridColor = System.Drawing.Color.Silver
        Me.dgvDispBT.Location = New System.Drawing.Point(12, 12)
        Me.dgvDispBT.MultiSelect = False
        Me.dgvDispBT.Name = "dgvDispBT"
        Me.dgvDispBT.ReadOnly = True
        Me.dgvDispBT.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvDispBT.RowHeadersVisible = False
        Me.dgvDispBT.RowHeadersWidth = 4
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.dgvDispBT.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvDispBT.RowTemplate.Height = 50
        Me.dgvDispBT.RowTemplate.ReadOnly = True
        Me.dgvDispBT.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDispBT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDispBT.ShowCellErrors = False
        Me.dgvDispBT.ShowEditingIcon = False
        Me.dgvDispBT.ShowRowErrors = False
        Me.dgvDispBT.Size = New System.Drawing.Size(421, 286)
        Me.dgvDispBT.TabIndex = 115
        '
        'cProducto
        '
        Me.cProducto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cProducto.HeaderText = "Producto"
        Me.cProducto.Name = "cProducto"
        Me.cProducto.ReadOnly = True
        '
        'cMAC
        '
        Me.cMAC.HeaderText = "MAC"
        Me.cMAC.Name = "cMAC"
        Me.cMAC.ReadOnly = True
        Me.cMAC.Width = 63
        '
        'cInfo
        '
        Me.cInfo.HeaderText = "Info"
        Me.cInfo.Name = "cInfo"
        Me.cInfo.ReadOnly = True
        Me.cInfo.Width = 56
        '
        'nudPINBT
        '
        Me.nudPINBT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.nudPINBT.BeforeTouchSize = New System.Drawing.Size(174, 22)
        Me.nudPINBT.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPINBT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudPINBT.Location = New System.Drawing.Point(227, 314)
        Me.nudPINBT.MaxLength = 6
        Me.nudPINBT.Name = "nudPINBT"
        Me.nudPINBT.Size = New System.Drawing.Size(93, 22)
        Me.nudPINBT.TabIndex = 227
        Me.nudPINBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(180, 315)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 19)
        Me.Label15.TabIndex = 228
        Me.Label15.Text = "PIN"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlInferior
        '
        Me.pnlInferior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlInferior.AutoScroll = True
        Me.pnlInferior.AutoScrollMinSize = New System.Drawing.Size(890, 0)
        Me.pnlInferior.Controls.Add(Me.Label1)
        Me.pnlInferior.Controls.Add(Me.gboxInfrarojo)
        Me.pnlInferior.Location = New System.Drawing.Point(1, 594)
        Me.pnlInferior.Name = "pnlInferior"
        Me.pnlInferior.Size = New System.Drawing.Size(956, 130)
        Me.pnlInferior.TabIndex = 109
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(27, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 17)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "RESUMEN DE ESTADO ACTUAL"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gboxInfrarojo
        '
        Me.gboxInfrarojo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gboxInfrarojo.BackColor = System.Drawing.Color.Transparent
        Me.gboxInfrarojo.Border = New System.Windows.Forms.Padding(6)
        Me.gboxInfrarojo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gboxInfrarojo.BorderGap = 6
        Me.gboxInfrarojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxInfrarojo.Controls.Add(Me.Label7)
        Me.gboxInfrarojo.Controls.Add(Me.Label9)
        Me.gboxInfrarojo.Controls.Add(Me.Label8)
        Me.gboxInfrarojo.Controls.Add(Me.Label6)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainIrdaActivado)
        Me.gboxInfrarojo.Controls.Add(Me.btnRefrescarEstado)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainVbat)
        Me.gboxInfrarojo.Controls.Add(Me.Label5)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainBluetoothActivado)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainPaneles)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainDivergencia)
        Me.gboxInfrarojo.Controls.Add(Me.Label4)
        Me.gboxInfrarojo.Controls.Add(Me.Label3)
        Me.gboxInfrarojo.Controls.Add(Me.picMainColor)
        Me.gboxInfrarojo.Controls.Add(Me.lblMainDivergencia)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainModoFotocelula)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainColor)
        Me.gboxInfrarojo.Controls.Add(Me.Label2)
        Me.gboxInfrarojo.Controls.Add(Me.txtMainGpsActivo)
        Me.gboxInfrarojo.Controls.Add(Me.lblMainColor)
        Me.gboxInfrarojo.CornerRadius = 15
        Me.gboxInfrarojo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxInfrarojo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gboxInfrarojo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxInfrarojo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gboxInfrarojo.Location = New System.Drawing.Point(12, 18)
        Me.gboxInfrarojo.Name = "gboxInfrarojo"
        Me.gboxInfrarojo.Size = New System.Drawing.Size(927, 113)
        Me.gboxInfrarojo.TabIndex = 213
        Me.gboxInfrarojo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderThickness = 3
        Me.gboxInfrarojo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Roboto", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(512, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 205
        Me.Label7.Text = "bat"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(526, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 15)
        Me.Label9.TabIndex = 211
        Me.Label9.Text = ":"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(501, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 15)
        Me.Label8.TabIndex = 210
        Me.Label8.Text = "V"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(265, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 15)
        Me.Label6.TabIndex = 208
        Me.Label6.Text = "Receptor IR:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainIrdaActivado
        '
        Me.txtMainIrdaActivado.AutoSize = True
        Me.txtMainIrdaActivado.BackColor = System.Drawing.Color.White
        Me.txtMainIrdaActivado.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainIrdaActivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainIrdaActivado.Location = New System.Drawing.Point(352, 76)
        Me.txtMainIrdaActivado.Name = "txtMainIrdaActivado"
        Me.txtMainIrdaActivado.Size = New System.Drawing.Size(18, 15)
        Me.txtMainIrdaActivado.TabIndex = 209
        Me.txtMainIrdaActivado.Text = " - "
        Me.txtMainIrdaActivado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRefrescarEstado
        '
        Me.btnRefrescarEstado.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefrescarEstado.AutoEllipsis = True
        Me.btnRefrescarEstado.BackColor = System.Drawing.Color.White
        Me.btnRefrescarEstado.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.btnRefrescarEstado.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefrescarEstado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRefrescarEstado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefrescarEstado.Flip = FontAwesome.Sharp.FlipOrientation.Normal
        Me.btnRefrescarEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRefrescarEstado.IconChar = FontAwesome.Sharp.IconChar.Redo
        Me.btnRefrescarEstado.IconColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnRefrescarEstado.IconSize = 35
        Me.btnRefrescarEstado.Location = New System.Drawing.Point(869, 14)
        Me.btnRefrescarEstado.Name = "btnRefrescarEstado"
        Me.btnRefrescarEstado.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.btnRefrescarEstado.Rotation = 0R
        Me.btnRefrescarEstado.Size = New System.Drawing.Size(33, 33)
        Me.btnRefrescarEstado.TabIndex = 207
        Me.btnRefrescarEstado.UseVisualStyleBackColor = False
        '
        'txtMainVbat
        '
        Me.txtMainVbat.AutoSize = True
        Me.txtMainVbat.BackColor = System.Drawing.Color.White
        Me.txtMainVbat.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainVbat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainVbat.Location = New System.Drawing.Point(549, 76)
        Me.txtMainVbat.Name = "txtMainVbat"
        Me.txtMainVbat.Size = New System.Drawing.Size(18, 15)
        Me.txtMainVbat.TabIndex = 206
        Me.txtMainVbat.Text = " - "
        Me.txtMainVbat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(30, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 15)
        Me.Label5.TabIndex = 201
        Me.Label5.Text = "Bluetooth:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainBluetoothActivado
        '
        Me.txtMainBluetoothActivado.AutoSize = True
        Me.txtMainBluetoothActivado.BackColor = System.Drawing.Color.White
        Me.txtMainBluetoothActivado.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainBluetoothActivado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainBluetoothActivado.Location = New System.Drawing.Point(101, 76)
        Me.txtMainBluetoothActivado.Name = "txtMainBluetoothActivado"
        Me.txtMainBluetoothActivado.Size = New System.Drawing.Size(15, 15)
        Me.txtMainBluetoothActivado.TabIndex = 202
        Me.txtMainBluetoothActivado.Text = "- "
        Me.txtMainBluetoothActivado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainPaneles
        '
        Me.txtMainPaneles.AutoSize = True
        Me.txtMainPaneles.BackColor = System.Drawing.Color.White
        Me.txtMainPaneles.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainPaneles.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainPaneles.Location = New System.Drawing.Point(361, 25)
        Me.txtMainPaneles.Name = "txtMainPaneles"
        Me.txtMainPaneles.Size = New System.Drawing.Size(18, 15)
        Me.txtMainPaneles.TabIndex = 200
        Me.txtMainPaneles.Text = " - "
        Me.txtMainPaneles.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainDivergencia
        '
        Me.txtMainDivergencia.AutoSize = True
        Me.txtMainDivergencia.BackColor = System.Drawing.Color.White
        Me.txtMainDivergencia.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainDivergencia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainDivergencia.Location = New System.Drawing.Point(352, 51)
        Me.txtMainDivergencia.Name = "txtMainDivergencia"
        Me.txtMainDivergencia.Size = New System.Drawing.Size(18, 15)
        Me.txtMainDivergencia.TabIndex = 200
        Me.txtMainDivergencia.Text = " - "
        Me.txtMainDivergencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(265, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 15)
        Me.Label3.TabIndex = 196
        Me.Label3.Text = "Modelo     za:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainModoFotocelula
        '
        Me.txtMainModoFotocelula.AutoSize = True
        Me.txtMainModoFotocelula.BackColor = System.Drawing.Color.White
        Me.txtMainModoFotocelula.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainModoFotocelula.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainModoFotocelula.Location = New System.Drawing.Point(107, 25)
        Me.txtMainModoFotocelula.Name = "txtMainModoFotocelula"
        Me.txtMainModoFotocelula.Size = New System.Drawing.Size(18, 15)
        Me.txtMainModoFotocelula.TabIndex = 197
        Me.txtMainModoFotocelula.Text = " - "
        Me.txtMainModoFotocelula.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainColor
        '
        Me.txtMainColor.AutoSize = True
        Me.txtMainColor.BackColor = System.Drawing.Color.White
        Me.txtMainColor.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainColor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainColor.Location = New System.Drawing.Point(549, 25)
        Me.txtMainColor.Name = "txtMainColor"
        Me.txtMainColor.Size = New System.Drawing.Size(18, 15)
        Me.txtMainColor.TabIndex = 199
        Me.txtMainColor.Text = " - "
        Me.txtMainColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMainGpsActivo
        '
        Me.txtMainGpsActivo.AutoSize = True
        Me.txtMainGpsActivo.BackColor = System.Drawing.Color.White
        Me.txtMainGpsActivo.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMainGpsActivo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.txtMainGpsActivo.Location = New System.Drawing.Point(79, 51)
        Me.txtMainGpsActivo.Name = "txtMainGpsActivo"
        Me.txtMainGpsActivo.Size = New System.Drawing.Size(18, 15)
        Me.txtMainGpsActivo.TabIndex = 198
        Me.txtMainGpsActivo.Text = " - "
        Me.txtMainGpsActivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuContextual
        '
        Me.mnuContextual.DropShadowEnabled = False
        Me.mnuContextual.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpcion1, Me.ToolStripSeparator1, Me.ToolStripMenuItem1})
        Me.mnuContextual.MetroColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.mnuContextual.Name = "mnuContextual"
        Me.mnuContextual.ShowImageMargin = False
        Me.mnuContextual.Size = New System.Drawing.Size(98, 81)
        Me.mnuContextual.Style = Syncfusion.Windows.Forms.Tools.ContextMenuStripEx.ContextMenuStyle.MetroBlackMode
        Me.mnuContextual.Text = "OPCIONES"
        Me.mnuContextual.ThemeName = "Office2016Black"
        Me.mnuContextual.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer))
        '
        'mnuOpcion1
        '
        Me.mnuOpcion1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuOpcion1.Name = "mnuOpcion1"
        Me.mnuOpcion1.Size = New System.Drawing.Size(97, 22)
        Me.mnuOpcion1.Text = "Opción 1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(94, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(97, 22)
        Me.ToolStripMenuItem1.Text = "Opción 2"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ImageListFlags
        '
        Me.ImageListFlags.ImageStream = CType(resources.GetObject("ImageListFlags.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListFlags.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListFlags.Images.SetKeyName(0, "flagEn.PNG")
        Me.ImageListFlags.Images.SetKeyName(1, "flagFr.PNG")
        Me.ImageListFlags.Images.SetKeyName(2, "flagSp.PNG")
        '
        'ImageListButtons
        '
        Me.ImageListButtons.ImageStream = CType(resources.GetObject("ImageListButtons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListButtons.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListButtons.Images.SetKeyName(0, "Mini01.png")
        Me.ImageListButtons.Images.SetKeyName(1, "Maxi01.png")
        Me.ImageListButtons.Images.SetKeyName(2, "Cerrar01.png")
        '
        'tmrpbarBT
        '
        Me.tmrpbarBT.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1166, 788)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlConfiguracion)
        Me.Controls.Add(Me.pnlAcciones)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmMain"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlTitulo.ResumeLayout(False)
        CType(Me.pnlLogoApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbIdiomas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoTELSAREXInv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.pnlPuerto.ResumeLayout(False)
        CType(Me.cmbListaPuertos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.progBarMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLogo.ResumeLayout(False)
        CType(Me.picLogoTelsarex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMainColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfiguracion.ResumeLayout(False)
        Me.pnlContenedorFormularios.ResumeLayout(False)
        Me.pnlContenedorFormularios.PerformLayout()
        Me.pnlBT.ResumeLayout(False)
        Me.pnlBT.PerformLayout()
        CType(Me.pboxConBTEstadoConexion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridBluetooth.ResumeLayout(False)
        Me.pnlTituloGrid.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlProgressbarFondo.ResumeLayout(False)
        Me.pnlProgressbar.ResumeLayout(False)
        Me.pnlProgressbar.PerformLayout()
        CType(Me.pbarBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDispBT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPINBT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInferior.ResumeLayout(False)
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxInfrarojo.ResumeLayout(False)
        Me.gboxInfrarojo.PerformLayout()
        Me.mnuContextual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
