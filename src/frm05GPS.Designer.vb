<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm05GPS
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
        Me.gboxGpsConfiguracion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.chkGpsActivarSincro = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudGpsOffsetSincronismo = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbGpsZonasHorarias = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.chkGpsConZonaVerano = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudGpsHorarioVeranoMesIni = New System.Windows.Forms.NumericUpDown()
        Me.nudGpsHorarioVeranoMesFin = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.gboxGpsEstado = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblGpsSincronismo = New System.Windows.Forms.Label()
        Me.lblGpsActualmenteEsHorarioVerano = New System.Windows.Forms.Label()
        Me.txtGpsFechaHoraUTC = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsFechaHoraLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsOrtoLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsOcasoLocal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGpsLatReal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGpsLonReal = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtGpsSatelitesEnUso = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.txtGpsCalidadGPS = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.RatingControlGPS = New System.Windows.Forms.Label()
        Me.txtGpsSatelitesDetectados = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        CType(Me.gboxGpsConfiguracion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsConfiguracion.SuspendLayout()
        CType(Me.nudGpsOffsetSincronismo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGpsZonasHorarias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGpsHorarioVeranoMesIni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGpsHorarioVeranoMesFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxGpsEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxGpsEstado.SuspendLayout()
        CType(Me.txtGpsFechaHoraUTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsFechaHoraLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsOrtoLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsOcasoLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsLatReal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsLonReal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsSatelitesEnUso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsCalidadGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGpsSatelitesDetectados, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblTitulo.Text = "GPS"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxGpsConfiguracion
        '
        Me.gboxGpsConfiguracion.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsConfiguracion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsConfiguracion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label20)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudGpsHorarioVeranoMesFin)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudGpsHorarioVeranoMesIni)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label10)
        Me.gboxGpsConfiguracion.Controls.Add(Me.chkGpsConZonaVerano)
        Me.gboxGpsConfiguracion.Controls.Add(Me.cmbGpsZonasHorarias)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label3)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label6)
        Me.gboxGpsConfiguracion.Controls.Add(Me.nudGpsOffsetSincronismo)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label5)
        Me.gboxGpsConfiguracion.Controls.Add(Me.chkGpsActivarSincro)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label19)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label9)
        Me.gboxGpsConfiguracion.Controls.Add(Me.Label8)
        Me.gboxGpsConfiguracion.CornerRadius = 15
        Me.gboxGpsConfiguracion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsConfiguracion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsConfiguracion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.Location = New System.Drawing.Point(35, 42)
        Me.gboxGpsConfiguracion.Name = "gboxGpsConfiguracion"
        Me.gboxGpsConfiguracion.Size = New System.Drawing.Size(410, 360)
        Me.gboxGpsConfiguracion.TabIndex = 1
        Me.gboxGpsConfiguracion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsConfiguracion.ThemeStyle.BorderThickness = 3
        Me.gboxGpsConfiguracion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(380, 20)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Están asociados los valores de longitud, latitud y zona horaria"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(380, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "con las coordenadas del dispositivo GPS."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(15, 65)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(380, 22)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Sincronizar con"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkGpsActivarSincro
        '
        Me.chkGpsActivarSincro.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGpsActivarSincro.Location = New System.Drawing.Point(15, 90)
        Me.chkGpsActivarSincro.Name = "chkGpsActivarSincro"
        Me.chkGpsActivarSincro.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkGpsActivarSincro.Size = New System.Drawing.Size(380, 24)
        Me.chkGpsActivarSincro.TabIndex = 5
        Me.chkGpsActivarSincro.Text = "Activar sincronización con la fotocélula astronómica"
        Me.chkGpsActivarSincro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGpsActivarSincro.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(270, 24)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Offset de sincronismo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGpsOffsetSincronismo
        '
        Me.nudGpsOffsetSincronismo.DecimalPlaces = 1
        Me.nudGpsOffsetSincronismo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsOffsetSincronismo.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudGpsOffsetSincronismo.Location = New System.Drawing.Point(310, 122)
        Me.nudGpsOffsetSincronismo.Maximum = New Decimal(New Integer() {255, 0, 0, 65536})
        Me.nudGpsOffsetSincronismo.Name = "nudGpsOffsetSincronismo"
        Me.nudGpsOffsetSincronismo.Size = New System.Drawing.Size(80, 24)
        Me.nudGpsOffsetSincronismo.TabIndex = 7
        Me.nudGpsOffsetSincronismo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(380, 22)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Tiempo máximo sin sincronismo"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 182)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 24)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Zona horaria"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGpsZonasHorarias
        '
        Me.cmbGpsZonasHorarias.AllowDropDownResize = False
        Me.cmbGpsZonasHorarias.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbGpsZonasHorarias.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGpsZonasHorarias.Location = New System.Drawing.Point(175, 182)
        Me.cmbGpsZonasHorarias.Name = "cmbGpsZonasHorarias"
        Me.cmbGpsZonasHorarias.Size = New System.Drawing.Size(180, 24)
        Me.cmbGpsZonasHorarias.TabIndex = 10
        '
        'chkGpsConZonaVerano
        '
        Me.chkGpsConZonaVerano.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGpsConZonaVerano.Location = New System.Drawing.Point(15, 216)
        Me.chkGpsConZonaVerano.Name = "chkGpsConZonaVerano"
        Me.chkGpsConZonaVerano.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkGpsConZonaVerano.Size = New System.Drawing.Size(340, 24)
        Me.chkGpsConZonaVerano.TabIndex = 11
        Me.chkGpsConZonaVerano.Text = "Horario de verano"
        Me.chkGpsConZonaVerano.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGpsConZonaVerano.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(250, 24)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Meses inicio / fin"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudGpsHorarioVeranoMesIni
        '
        Me.nudGpsHorarioVeranoMesIni.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsHorarioVeranoMesIni.Location = New System.Drawing.Point(270, 248)
        Me.nudGpsHorarioVeranoMesIni.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudGpsHorarioVeranoMesIni.Name = "nudGpsHorarioVeranoMesIni"
        Me.nudGpsHorarioVeranoMesIni.Size = New System.Drawing.Size(55, 24)
        Me.nudGpsHorarioVeranoMesIni.TabIndex = 13
        Me.nudGpsHorarioVeranoMesIni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudGpsHorarioVeranoMesFin
        '
        Me.nudGpsHorarioVeranoMesFin.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudGpsHorarioVeranoMesFin.Location = New System.Drawing.Point(335, 248)
        Me.nudGpsHorarioVeranoMesFin.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudGpsHorarioVeranoMesFin.Name = "nudGpsHorarioVeranoMesFin"
        Me.nudGpsHorarioVeranoMesFin.Size = New System.Drawing.Size(55, 24)
        Me.nudGpsHorarioVeranoMesFin.TabIndex = 14
        Me.nudGpsHorarioVeranoMesFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(15, 285)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(380, 22)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Resetear configuración del GPS?"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gboxGpsEstado
        '
        Me.gboxGpsEstado.BackColor = System.Drawing.Color.Transparent
        Me.gboxGpsEstado.Border = New System.Windows.Forms.Padding(12)
        Me.gboxGpsEstado.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsEstado.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsSatelitesDetectados)
        Me.gboxGpsEstado.Controls.Add(Me.RatingControlGPS)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsCalidadGPS)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsSatelitesEnUso)
        Me.gboxGpsEstado.Controls.Add(Me.Label4)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsLonReal)
        Me.gboxGpsEstado.Controls.Add(Me.Label2)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsLatReal)
        Me.gboxGpsEstado.Controls.Add(Me.Label1)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsOcasoLocal)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsOrtoLocal)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsFechaHoraLocal)
        Me.gboxGpsEstado.Controls.Add(Me.txtGpsFechaHoraUTC)
        Me.gboxGpsEstado.Controls.Add(Me.lblGpsActualmenteEsHorarioVerano)
        Me.gboxGpsEstado.Controls.Add(Me.lblGpsSincronismo)
        Me.gboxGpsEstado.Controls.Add(Me.Label21)
        Me.gboxGpsEstado.CornerRadius = 15
        Me.gboxGpsEstado.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxGpsEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsEstado.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxGpsEstado.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsEstado.Location = New System.Drawing.Point(460, 42)
        Me.gboxGpsEstado.Name = "gboxGpsEstado"
        Me.gboxGpsEstado.Size = New System.Drawing.Size(410, 360)
        Me.gboxGpsEstado.TabIndex = 16
        Me.gboxGpsEstado.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsEstado.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxGpsEstado.ThemeStyle.BorderThickness = 3
        Me.gboxGpsEstado.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Roboto", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(15, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(380, 22)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Lectura satélites"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGpsSincronismo
        '
        Me.lblGpsSincronismo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsSincronismo.Location = New System.Drawing.Point(15, 45)
        Me.lblGpsSincronismo.Name = "lblGpsSincronismo"
        Me.lblGpsSincronismo.Size = New System.Drawing.Size(240, 24)
        Me.lblGpsSincronismo.TabIndex = 18
        Me.lblGpsSincronismo.Text = "Estado de sincronismo"
        Me.lblGpsSincronismo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGpsActualmenteEsHorarioVerano
        '
        Me.lblGpsActualmenteEsHorarioVerano.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGpsActualmenteEsHorarioVerano.Location = New System.Drawing.Point(265, 45)
        Me.lblGpsActualmenteEsHorarioVerano.Name = "lblGpsActualmenteEsHorarioVerano"
        Me.lblGpsActualmenteEsHorarioVerano.Size = New System.Drawing.Size(130, 24)
        Me.lblGpsActualmenteEsHorarioVerano.TabIndex = 19
        Me.lblGpsActualmenteEsHorarioVerano.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGpsFechaHoraUTC
        '
        Me.txtGpsFechaHoraUTC.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsFechaHoraUTC.BeforeTouchSize = New System.Drawing.Size(185, 22)
        Me.txtGpsFechaHoraUTC.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsFechaHoraUTC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsFechaHoraUTC.CanApplyTheme = False
        Me.txtGpsFechaHoraUTC.CanOverrideStyle = True
        Me.txtGpsFechaHoraUTC.CornerRadius = 3
        Me.txtGpsFechaHoraUTC.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsFechaHoraUTC.Location = New System.Drawing.Point(15, 77)
        Me.txtGpsFechaHoraUTC.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraUTC.Name = "txtGpsFechaHoraUTC"
        Me.txtGpsFechaHoraUTC.ReadOnly = True
        Me.txtGpsFechaHoraUTC.Size = New System.Drawing.Size(185, 22)
        Me.txtGpsFechaHoraUTC.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsFechaHoraUTC.TabIndex = 20
        Me.txtGpsFechaHoraUTC.TabStop = False
        Me.txtGpsFechaHoraUTC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsFechaHoraUTC.ThemeName = "Metro"
        Me.txtGpsFechaHoraUTC.ThemesEnabled = False
        '
        'txtGpsFechaHoraLocal
        '
        Me.txtGpsFechaHoraLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsFechaHoraLocal.BeforeTouchSize = New System.Drawing.Size(185, 22)
        Me.txtGpsFechaHoraLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsFechaHoraLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsFechaHoraLocal.CanApplyTheme = False
        Me.txtGpsFechaHoraLocal.CanOverrideStyle = True
        Me.txtGpsFechaHoraLocal.CornerRadius = 3
        Me.txtGpsFechaHoraLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsFechaHoraLocal.Location = New System.Drawing.Point(210, 77)
        Me.txtGpsFechaHoraLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsFechaHoraLocal.Name = "txtGpsFechaHoraLocal"
        Me.txtGpsFechaHoraLocal.ReadOnly = True
        Me.txtGpsFechaHoraLocal.Size = New System.Drawing.Size(185, 22)
        Me.txtGpsFechaHoraLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsFechaHoraLocal.TabIndex = 21
        Me.txtGpsFechaHoraLocal.TabStop = False
        Me.txtGpsFechaHoraLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsFechaHoraLocal.ThemeName = "Metro"
        Me.txtGpsFechaHoraLocal.ThemesEnabled = False
        '
        'txtGpsOrtoLocal
        '
        Me.txtGpsOrtoLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsOrtoLocal.BeforeTouchSize = New System.Drawing.Size(185, 22)
        Me.txtGpsOrtoLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsOrtoLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsOrtoLocal.CanApplyTheme = False
        Me.txtGpsOrtoLocal.CanOverrideStyle = True
        Me.txtGpsOrtoLocal.CornerRadius = 3
        Me.txtGpsOrtoLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsOrtoLocal.Location = New System.Drawing.Point(15, 107)
        Me.txtGpsOrtoLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOrtoLocal.Name = "txtGpsOrtoLocal"
        Me.txtGpsOrtoLocal.ReadOnly = True
        Me.txtGpsOrtoLocal.Size = New System.Drawing.Size(185, 22)
        Me.txtGpsOrtoLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsOrtoLocal.TabIndex = 22
        Me.txtGpsOrtoLocal.TabStop = False
        Me.txtGpsOrtoLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsOrtoLocal.ThemeName = "Metro"
        Me.txtGpsOrtoLocal.ThemesEnabled = False
        '
        'txtGpsOcasoLocal
        '
        Me.txtGpsOcasoLocal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsOcasoLocal.BeforeTouchSize = New System.Drawing.Size(185, 22)
        Me.txtGpsOcasoLocal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsOcasoLocal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsOcasoLocal.CanApplyTheme = False
        Me.txtGpsOcasoLocal.CanOverrideStyle = True
        Me.txtGpsOcasoLocal.CornerRadius = 3
        Me.txtGpsOcasoLocal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsOcasoLocal.Location = New System.Drawing.Point(210, 107)
        Me.txtGpsOcasoLocal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsOcasoLocal.Name = "txtGpsOcasoLocal"
        Me.txtGpsOcasoLocal.ReadOnly = True
        Me.txtGpsOcasoLocal.Size = New System.Drawing.Size(185, 22)
        Me.txtGpsOcasoLocal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsOcasoLocal.TabIndex = 23
        Me.txtGpsOcasoLocal.TabStop = False
        Me.txtGpsOcasoLocal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsOcasoLocal.ThemeName = "Metro"
        Me.txtGpsOcasoLocal.ThemesEnabled = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 139)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 22)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Latitud"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsLatReal
        '
        Me.txtGpsLatReal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsLatReal.BeforeTouchSize = New System.Drawing.Size(220, 22)
        Me.txtGpsLatReal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsLatReal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsLatReal.CanApplyTheme = False
        Me.txtGpsLatReal.CanOverrideStyle = True
        Me.txtGpsLatReal.CornerRadius = 3
        Me.txtGpsLatReal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsLatReal.Location = New System.Drawing.Point(175, 139)
        Me.txtGpsLatReal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLatReal.Name = "txtGpsLatReal"
        Me.txtGpsLatReal.ReadOnly = True
        Me.txtGpsLatReal.Size = New System.Drawing.Size(220, 22)
        Me.txtGpsLatReal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsLatReal.TabIndex = 25
        Me.txtGpsLatReal.TabStop = False
        Me.txtGpsLatReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsLatReal.ThemeName = "Metro"
        Me.txtGpsLatReal.ThemesEnabled = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 169)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 22)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Longitud"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsLonReal
        '
        Me.txtGpsLonReal.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsLonReal.BeforeTouchSize = New System.Drawing.Size(220, 22)
        Me.txtGpsLonReal.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsLonReal.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsLonReal.CanApplyTheme = False
        Me.txtGpsLonReal.CanOverrideStyle = True
        Me.txtGpsLonReal.CornerRadius = 3
        Me.txtGpsLonReal.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsLonReal.Location = New System.Drawing.Point(175, 169)
        Me.txtGpsLonReal.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsLonReal.Name = "txtGpsLonReal"
        Me.txtGpsLonReal.ReadOnly = True
        Me.txtGpsLonReal.Size = New System.Drawing.Size(220, 22)
        Me.txtGpsLonReal.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsLonReal.TabIndex = 27
        Me.txtGpsLonReal.TabStop = False
        Me.txtGpsLonReal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsLonReal.ThemeName = "Metro"
        Me.txtGpsLonReal.ThemesEnabled = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 22)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Satélites"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsSatelitesEnUso
        '
        Me.txtGpsSatelitesEnUso.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsSatelitesEnUso.BeforeTouchSize = New System.Drawing.Size(70, 22)
        Me.txtGpsSatelitesEnUso.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsSatelitesEnUso.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsSatelitesEnUso.CanApplyTheme = False
        Me.txtGpsSatelitesEnUso.CanOverrideStyle = True
        Me.txtGpsSatelitesEnUso.CornerRadius = 3
        Me.txtGpsSatelitesEnUso.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsSatelitesEnUso.Location = New System.Drawing.Point(175, 199)
        Me.txtGpsSatelitesEnUso.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesEnUso.Name = "txtGpsSatelitesEnUso"
        Me.txtGpsSatelitesEnUso.ReadOnly = True
        Me.txtGpsSatelitesEnUso.Size = New System.Drawing.Size(70, 22)
        Me.txtGpsSatelitesEnUso.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsSatelitesEnUso.TabIndex = 29
        Me.txtGpsSatelitesEnUso.TabStop = False
        Me.txtGpsSatelitesEnUso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsSatelitesEnUso.ThemeName = "Metro"
        Me.txtGpsSatelitesEnUso.ThemesEnabled = False
        '
        'txtGpsCalidadGPS
        '
        Me.txtGpsCalidadGPS.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsCalidadGPS.BeforeTouchSize = New System.Drawing.Size(70, 22)
        Me.txtGpsCalidadGPS.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsCalidadGPS.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsCalidadGPS.CanApplyTheme = False
        Me.txtGpsCalidadGPS.CanOverrideStyle = True
        Me.txtGpsCalidadGPS.CornerRadius = 3
        Me.txtGpsCalidadGPS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsCalidadGPS.Location = New System.Drawing.Point(255, 199)
        Me.txtGpsCalidadGPS.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsCalidadGPS.Name = "txtGpsCalidadGPS"
        Me.txtGpsCalidadGPS.ReadOnly = True
        Me.txtGpsCalidadGPS.Size = New System.Drawing.Size(70, 22)
        Me.txtGpsCalidadGPS.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsCalidadGPS.TabIndex = 30
        Me.txtGpsCalidadGPS.TabStop = False
        Me.txtGpsCalidadGPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsCalidadGPS.ThemeName = "Metro"
        Me.txtGpsCalidadGPS.ThemesEnabled = False
        '
        'RatingControlGPS
        '
        Me.RatingControlGPS.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RatingControlGPS.Location = New System.Drawing.Point(15, 229)
        Me.RatingControlGPS.Name = "RatingControlGPS"
        Me.RatingControlGPS.Size = New System.Drawing.Size(230, 22)
        Me.RatingControlGPS.TabIndex = 31
        Me.RatingControlGPS.Text = "Número de satélites válidos"
        Me.RatingControlGPS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGpsSatelitesDetectados
        '
        Me.txtGpsSatelitesDetectados.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtGpsSatelitesDetectados.BeforeTouchSize = New System.Drawing.Size(70, 22)
        Me.txtGpsSatelitesDetectados.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtGpsSatelitesDetectados.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGpsSatelitesDetectados.CanApplyTheme = False
        Me.txtGpsSatelitesDetectados.CanOverrideStyle = True
        Me.txtGpsSatelitesDetectados.CornerRadius = 3
        Me.txtGpsSatelitesDetectados.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGpsSatelitesDetectados.Location = New System.Drawing.Point(255, 229)
        Me.txtGpsSatelitesDetectados.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtGpsSatelitesDetectados.Name = "txtGpsSatelitesDetectados"
        Me.txtGpsSatelitesDetectados.ReadOnly = True
        Me.txtGpsSatelitesDetectados.Size = New System.Drawing.Size(70, 22)
        Me.txtGpsSatelitesDetectados.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtGpsSatelitesDetectados.TabIndex = 32
        Me.txtGpsSatelitesDetectados.TabStop = False
        Me.txtGpsSatelitesDetectados.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtGpsSatelitesDetectados.ThemeName = "Metro"
        Me.txtGpsSatelitesDetectados.ThemesEnabled = False
        '
        'frm05GPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.Controls.Add(Me.gboxGpsEstado)
        Me.Controls.Add(Me.gboxGpsConfiguracion)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm05GPS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "GPS"
        CType(Me.gboxGpsConfiguracion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsConfiguracion.ResumeLayout(False)
        CType(Me.nudGpsOffsetSincronismo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGpsZonasHorarias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGpsHorarioVeranoMesIni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGpsHorarioVeranoMesFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxGpsEstado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxGpsEstado.ResumeLayout(False)
        CType(Me.txtGpsFechaHoraUTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsFechaHoraLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsOrtoLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsOcasoLocal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsLatReal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsLonReal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsSatelitesEnUso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsCalidadGPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGpsSatelitesDetectados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitulo As Label
    Friend WithEvents gboxGpsConfiguracion As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents chkGpsActivarSincro As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents nudGpsOffsetSincronismo As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbGpsZonasHorarias As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents chkGpsConZonaVerano As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents nudGpsHorarioVeranoMesIni As NumericUpDown
    Friend WithEvents nudGpsHorarioVeranoMesFin As NumericUpDown
    Friend WithEvents Label20 As Label
    Friend WithEvents gboxGpsEstado As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label21 As Label
    Friend WithEvents lblGpsSincronismo As Label
    Friend WithEvents lblGpsActualmenteEsHorarioVerano As Label
    Friend WithEvents txtGpsFechaHoraUTC As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGpsFechaHoraLocal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGpsOrtoLocal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGpsOcasoLocal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label1 As Label
    Friend WithEvents txtGpsLatReal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label2 As Label
    Friend WithEvents txtGpsLonReal As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents Label4 As Label
    Friend WithEvents txtGpsSatelitesEnUso As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtGpsCalidadGPS As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents RatingControlGPS As Label
    Friend WithEvents txtGpsSatelitesDetectados As Syncfusion.Windows.Forms.Tools.TextBoxExt
End Class
