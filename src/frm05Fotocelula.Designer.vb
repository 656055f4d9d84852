<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm05Fotocelula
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
        Me.pnlFotoVisible = New System.Windows.Forms.Panel()
        Me.gboxFotoModo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbFotoModoFuncionamiento = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.picFotoModoFotoInfo = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudFotoUmbralNoche = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.nudFotoUmbralDia = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nudFotoRetardoFotocelula = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nudFotoAtenuacionNocturna = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.gboxFotoHibernacion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkFotoHibernacion = New System.Windows.Forms.CheckBox()
        Me.dtpFotoHibernacion_FechaIni = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.dtpFotoHibernacion_FechaFin = New Syncfusion.WinForms.Input.SfDateTimeEdit()
        Me.picFotoHibernacionFechasInfo = New System.Windows.Forms.PictureBox()
        Me.gboxFotoRelojAstronomico = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkFotoRelojAstronomico = New System.Windows.Forms.CheckBox()
        Me.nudFotoOffsetSeguridad = New System.Windows.Forms.NumericUpDown()
        Me.picFotoOrtoOcasoMinutosOffset = New System.Windows.Forms.PictureBox()
        Me.pnlFotoVisible.SuspendLayout()
        CType(Me.gboxFotoModo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxFotoModo.SuspendLayout()
        CType(Me.cmbFotoModoFuncionamiento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFotoModoFotoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoUmbralNoche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoUmbralDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoRetardoFotocelula, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFotoAtenuacionNocturna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxFotoHibernacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxFotoHibernacion.SuspendLayout()
        CType(Me.picFotoHibernacionFechasInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxFotoRelojAstronomico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxFotoRelojAstronomico.SuspendLayout()
        CType(Me.nudFotoOffsetSeguridad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFotoOrtoOcasoMinutosOffset, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblTitulo.TabIndex = 0
        Me.lblTitulo.Text = "CONFIGURACIÓN FOTOCÉLULA"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'pnlFotoVisible
        '
        Me.pnlFotoVisible.BackColor = System.Drawing.Color.White
        Me.pnlFotoVisible.Controls.Add(Me.gboxFotoRelojAstronomico)
        Me.pnlFotoVisible.Controls.Add(Me.gboxFotoHibernacion)
        Me.pnlFotoVisible.Controls.Add(Me.gboxFotoModo)
        Me.pnlFotoVisible.Location = New System.Drawing.Point(44, 44)
        Me.pnlFotoVisible.Name = "pnlFotoVisible"
        Me.pnlFotoVisible.Size = New System.Drawing.Size(812, 420)
        Me.pnlFotoVisible.TabIndex = 1
        '
        'gboxFotoModo
        '
        Me.gboxFotoModo.BackColor = System.Drawing.Color.Transparent
        Me.gboxFotoModo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxFotoModo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoModo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxFotoModo.Controls.Add(Me.Label10)
        Me.gboxFotoModo.Controls.Add(Me.nudFotoAtenuacionNocturna)
        Me.gboxFotoModo.Controls.Add(Me.Label7)
        Me.gboxFotoModo.Controls.Add(Me.nudFotoRetardoFotocelula)
        Me.gboxFotoModo.Controls.Add(Me.Label3)
        Me.gboxFotoModo.Controls.Add(Me.nudFotoUmbralDia)
        Me.gboxFotoModo.Controls.Add(Me.Label12)
        Me.gboxFotoModo.Controls.Add(Me.nudFotoUmbralNoche)
        Me.gboxFotoModo.Controls.Add(Me.Label13)
        Me.gboxFotoModo.Controls.Add(Me.picFotoModoFotoInfo)
        Me.gboxFotoModo.Controls.Add(Me.cmbFotoModoFuncionamiento)
        Me.gboxFotoModo.Controls.Add(Me.Label4)
        Me.gboxFotoModo.Controls.Add(Me.Label1)
        Me.gboxFotoModo.CornerRadius = 15
        Me.gboxFotoModo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxFotoModo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoModo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxFotoModo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoModo.Location = New System.Drawing.Point(0, 0)
        Me.gboxFotoModo.Name = "gboxFotoModo"
        Me.gboxFotoModo.Size = New System.Drawing.Size(400, 250)
        Me.gboxFotoModo.TabIndex = 2
        Me.gboxFotoModo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoModo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoModo.ThemeStyle.BorderThickness = 3
        Me.gboxFotoModo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(20, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Modo funcionamiento"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 24)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Modo funcionamiento"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFotoModoFuncionamiento
        '
        Me.cmbFotoModoFuncionamiento.AllowDropDownResize = False
        Me.cmbFotoModoFuncionamiento.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbFotoModoFuncionamiento.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFotoModoFuncionamiento.Location = New System.Drawing.Point(200, 50)
        Me.cmbFotoModoFuncionamiento.Name = "cmbFotoModoFuncionamiento"
        Me.cmbFotoModoFuncionamiento.Size = New System.Drawing.Size(130, 24)
        Me.cmbFotoModoFuncionamiento.TabIndex = 5
        '
        'picFotoModoFotoInfo
        '
        Me.picFotoModoFotoInfo.Image = Global.elnevo.My.Resources.Resources.icoAweInfo
        Me.picFotoModoFotoInfo.Location = New System.Drawing.Point(340, 47)
        Me.picFotoModoFotoInfo.Name = "picFotoModoFotoInfo"
        Me.picFotoModoFotoInfo.Size = New System.Drawing.Size(30, 29)
        Me.picFotoModoFotoInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFotoModoFotoInfo.TabIndex = 6
        Me.picFotoModoFotoInfo.TabStop = False
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(10, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(180, 24)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Umbral noche"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudFotoUmbralNoche
        '
        Me.nudFotoUmbralNoche.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoUmbralNoche.Location = New System.Drawing.Point(200, 82)
        Me.nudFotoUmbralNoche.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudFotoUmbralNoche.Name = "nudFotoUmbralNoche"
        Me.nudFotoUmbralNoche.Size = New System.Drawing.Size(80, 24)
        Me.nudFotoUmbralNoche.TabIndex = 8
        Me.nudFotoUmbralNoche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 114)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(180, 24)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Umbral día"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudFotoUmbralDia
        '
        Me.nudFotoUmbralDia.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoUmbralDia.Location = New System.Drawing.Point(200, 114)
        Me.nudFotoUmbralDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudFotoUmbralDia.Name = "nudFotoUmbralDia"
        Me.nudFotoUmbralDia.Size = New System.Drawing.Size(80, 24)
        Me.nudFotoUmbralDia.TabIndex = 10
        Me.nudFotoUmbralDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudFotoUmbralDia.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(180, 24)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Retardo fotocélula"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudFotoRetardoFotocelula
        '
        Me.nudFotoRetardoFotocelula.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoRetardoFotocelula.Location = New System.Drawing.Point(200, 146)
        Me.nudFotoRetardoFotocelula.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudFotoRetardoFotocelula.Name = "nudFotoRetardoFotocelula"
        Me.nudFotoRetardoFotocelula.Size = New System.Drawing.Size(80, 24)
        Me.nudFotoRetardoFotocelula.TabIndex = 12
        Me.nudFotoRetardoFotocelula.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudFotoRetardoFotocelula.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 178)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 24)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Atenuación nocturna"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudFotoAtenuacionNocturna
        '
        Me.nudFotoAtenuacionNocturna.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoAtenuacionNocturna.Location = New System.Drawing.Point(200, 178)
        Me.nudFotoAtenuacionNocturna.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudFotoAtenuacionNocturna.Name = "nudFotoAtenuacionNocturna"
        Me.nudFotoAtenuacionNocturna.Size = New System.Drawing.Size(80, 24)
        Me.nudFotoAtenuacionNocturna.TabIndex = 14
        Me.nudFotoAtenuacionNocturna.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(285, 178)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 24)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "%"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gboxFotoHibernacion
        '
        Me.gboxFotoHibernacion.BackColor = System.Drawing.Color.Transparent
        Me.gboxFotoHibernacion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxFotoHibernacion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxFotoHibernacion.Controls.Add(Me.picFotoHibernacionFechasInfo)
        Me.gboxFotoHibernacion.Controls.Add(Me.dtpFotoHibernacion_FechaFin)
        Me.gboxFotoHibernacion.Controls.Add(Me.dtpFotoHibernacion_FechaIni)
        Me.gboxFotoHibernacion.Controls.Add(Me.chkFotoHibernacion)
        Me.gboxFotoHibernacion.Controls.Add(Me.Label2)
        Me.gboxFotoHibernacion.Controls.Add(Me.Label16)
        Me.gboxFotoHibernacion.CornerRadius = 15
        Me.gboxFotoHibernacion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxFotoHibernacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxFotoHibernacion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacion.Location = New System.Drawing.Point(412, 0)
        Me.gboxFotoHibernacion.Name = "gboxFotoHibernacion"
        Me.gboxFotoHibernacion.Size = New System.Drawing.Size(400, 250)
        Me.gboxFotoHibernacion.TabIndex = 16
        Me.gboxFotoHibernacion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoHibernacion.ThemeStyle.BorderThickness = 3
        Me.gboxFotoHibernacion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(20, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(360, 22)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Hibernación"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(360, 24)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Permitir modo hibernación"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFotoHibernacion
        '
        Me.chkFotoHibernacion.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFotoHibernacion.Location = New System.Drawing.Point(20, 82)
        Me.chkFotoHibernacion.Name = "chkFotoHibernacion"
        Me.chkFotoHibernacion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkFotoHibernacion.Size = New System.Drawing.Size(250, 24)
        Me.chkFotoHibernacion.TabIndex = 19
        Me.chkFotoHibernacion.Text = "Permitir modo hibernación"
        Me.chkFotoHibernacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFotoHibernacion.UseVisualStyleBackColor = True
        '
        'dtpFotoHibernacion_FechaIni
        '
        Me.dtpFotoHibernacion_FechaIni.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.MonthDay
        Me.dtpFotoHibernacion_FechaIni.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFotoHibernacion_FechaIni.Location = New System.Drawing.Point(20, 118)
        Me.dtpFotoHibernacion_FechaIni.Name = "dtpFotoHibernacion_FechaIni"
        Me.dtpFotoHibernacion_FechaIni.Size = New System.Drawing.Size(130, 26)
        Me.dtpFotoHibernacion_FechaIni.TabIndex = 20
        '
        'dtpFotoHibernacion_FechaFin
        '
        Me.dtpFotoHibernacion_FechaFin.DateTimePattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.MonthDay
        Me.dtpFotoHibernacion_FechaFin.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFotoHibernacion_FechaFin.Location = New System.Drawing.Point(165, 118)
        Me.dtpFotoHibernacion_FechaFin.Name = "dtpFotoHibernacion_FechaFin"
        Me.dtpFotoHibernacion_FechaFin.Size = New System.Drawing.Size(130, 26)
        Me.dtpFotoHibernacion_FechaFin.TabIndex = 21
        '
        'picFotoHibernacionFechasInfo
        '
        Me.picFotoHibernacionFechasInfo.Image = Global.elnevo.My.Resources.Resources.icoAweInfo
        Me.picFotoHibernacionFechasInfo.Location = New System.Drawing.Point(305, 116)
        Me.picFotoHibernacionFechasInfo.Name = "picFotoHibernacionFechasInfo"
        Me.picFotoHibernacionFechasInfo.Size = New System.Drawing.Size(30, 29)
        Me.picFotoHibernacionFechasInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFotoHibernacionFechasInfo.TabIndex = 22
        Me.picFotoHibernacionFechasInfo.TabStop = False
        '
        'gboxFotoRelojAstronomico
        '
        Me.gboxFotoRelojAstronomico.BackColor = System.Drawing.Color.Transparent
        Me.gboxFotoRelojAstronomico.Border = New System.Windows.Forms.Padding(12)
        Me.gboxFotoRelojAstronomico.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoRelojAstronomico.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxFotoRelojAstronomico.Controls.Add(Me.picFotoOrtoOcasoMinutosOffset)
        Me.gboxFotoRelojAstronomico.Controls.Add(Me.nudFotoOffsetSeguridad)
        Me.gboxFotoRelojAstronomico.Controls.Add(Me.chkFotoRelojAstronomico)
        Me.gboxFotoRelojAstronomico.Controls.Add(Me.Label9)
        Me.gboxFotoRelojAstronomico.Controls.Add(Me.Label11)
        Me.gboxFotoRelojAstronomico.CornerRadius = 15
        Me.gboxFotoRelojAstronomico.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxFotoRelojAstronomico.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoRelojAstronomico.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxFotoRelojAstronomico.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoRelojAstronomico.Location = New System.Drawing.Point(0, 265)
        Me.gboxFotoRelojAstronomico.Name = "gboxFotoRelojAstronomico"
        Me.gboxFotoRelojAstronomico.Size = New System.Drawing.Size(812, 150)
        Me.gboxFotoRelojAstronomico.TabIndex = 23
        Me.gboxFotoRelojAstronomico.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoRelojAstronomico.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxFotoRelojAstronomico.ThemeStyle.BorderThickness = 3
        Me.gboxFotoRelojAstronomico.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(20, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(500, 22)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Modo reloj astronómico"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(500, 24)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Permitir modo reloj astronómico"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkFotoRelojAstronomico
        '
        Me.chkFotoRelojAstronomico.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFotoRelojAstronomico.Location = New System.Drawing.Point(20, 82)
        Me.chkFotoRelojAstronomico.Name = "chkFotoRelojAstronomico"
        Me.chkFotoRelojAstronomico.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkFotoRelojAstronomico.Size = New System.Drawing.Size(250, 24)
        Me.chkFotoRelojAstronomico.TabIndex = 26
        Me.chkFotoRelojAstronomico.Text = "Modo reloj astronómico"
        Me.chkFotoRelojAstronomico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFotoRelojAstronomico.UseVisualStyleBackColor = True
        '
        'nudFotoOffsetSeguridad
        '
        Me.nudFotoOffsetSeguridad.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudFotoOffsetSeguridad.Location = New System.Drawing.Point(300, 82)
        Me.nudFotoOffsetSeguridad.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudFotoOffsetSeguridad.Name = "nudFotoOffsetSeguridad"
        Me.nudFotoOffsetSeguridad.Size = New System.Drawing.Size(80, 24)
        Me.nudFotoOffsetSeguridad.TabIndex = 27
        Me.nudFotoOffsetSeguridad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'picFotoOrtoOcasoMinutosOffset
        '
        Me.picFotoOrtoOcasoMinutosOffset.Image = Global.elnevo.My.Resources.Resources.icoAweInfo
        Me.picFotoOrtoOcasoMinutosOffset.Location = New System.Drawing.Point(390, 79)
        Me.picFotoOrtoOcasoMinutosOffset.Name = "picFotoOrtoOcasoMinutosOffset"
        Me.picFotoOrtoOcasoMinutosOffset.Size = New System.Drawing.Size(30, 29)
        Me.picFotoOrtoOcasoMinutosOffset.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFotoOrtoOcasoMinutosOffset.TabIndex = 28
        Me.picFotoOrtoOcasoMinutosOffset.TabStop = False
        '
        'frm05Fotocelula
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.Controls.Add(Me.pnlFotoVisible)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm05Fotocelula"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Fotocélula"
        Me.pnlFotoVisible.ResumeLayout(False)
        CType(Me.gboxFotoModo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxFotoModo.ResumeLayout(False)
        CType(Me.cmbFotoModoFuncionamiento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFotoModoFotoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoUmbralNoche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoUmbralDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoRetardoFotocelula, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFotoAtenuacionNocturna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxFotoHibernacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxFotoHibernacion.ResumeLayout(False)
        CType(Me.picFotoHibernacionFechasInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxFotoRelojAstronomico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxFotoRelojAstronomico.ResumeLayout(False)
        CType(Me.nudFotoOffsetSeguridad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFotoOrtoOcasoMinutosOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitulo As Label
    Friend WithEvents pnlFotoVisible As Panel
    Friend WithEvents gboxFotoModo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbFotoModoFuncionamiento As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents picFotoModoFotoInfo As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents nudFotoUmbralNoche As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents nudFotoUmbralDia As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents nudFotoRetardoFotocelula As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents nudFotoAtenuacionNocturna As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents gboxFotoHibernacion As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label16 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents chkFotoHibernacion As CheckBox
    Friend WithEvents dtpFotoHibernacion_FechaIni As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents dtpFotoHibernacion_FechaFin As Syncfusion.WinForms.Input.SfDateTimeEdit
    Friend WithEvents picFotoHibernacionFechasInfo As PictureBox
    Friend WithEvents gboxFotoRelojAstronomico As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents chkFotoRelojAstronomico As CheckBox
    Friend WithEvents nudFotoOffsetSeguridad As NumericUpDown
    Friend WithEvents picFotoOrtoOcasoMinutosOffset As PictureBox
End Class
