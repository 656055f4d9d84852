<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm05Comunicacion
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
        Me.gboxInfrarojo = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlComIrda = New System.Windows.Forms.Panel()
        Me.txtComIrdaPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.nudComBluetoothTiempoSleep = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.nudComBluetoothTiempoWakeUp = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkComBluetoothActivo = New System.Windows.Forms.CheckBox()
        Me.txtComBluetoothPass = New Syncfusion.Windows.Forms.Tools.TextBoxExt()
        Me.gboxComBluetooth = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlComBluetooth = New System.Windows.Forms.Panel()
        Me.icoEditedForm = New FontAwesome.Sharp.IconButton()
        Me.pnlFondoAzul = New System.Windows.Forms.Panel()
        Me.gboxComunicacion = New Syncfusion.Windows.Forms.Tools.GradientPanelExt()
        Me.pnlFondoBajo = New System.Windows.Forms.Panel()
        Me.cmbComPotenciaBluetooth = New Syncfusion.WinForms.ListView.SfComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxInfrarojo.SuspendLayout()
        Me.pnlComIrda.SuspendLayout()
        CType(Me.txtComIrdaPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudComBluetoothTiempoSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudComBluetoothTiempoWakeUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComBluetoothPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gboxComBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxComBluetooth.SuspendLayout()
        Me.pnlComBluetooth.SuspendLayout()
        Me.pnlFondoAzul.SuspendLayout()
        CType(Me.gboxComunicacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxComunicacion.SuspendLayout()
        CType(Me.cmbComPotenciaBluetooth, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblTitulo.Text = "COMUNICACIONES"
        Me.lblTitulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitulo.Visible = False
        '
        'gboxInfrarojo
        '
        Me.gboxInfrarojo.BackColor = System.Drawing.Color.Transparent
        Me.gboxInfrarojo.Border = New System.Windows.Forms.Padding(12)
        Me.gboxInfrarojo.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxInfrarojo.Controls.Add(Me.pnlComIrda)
        Me.gboxInfrarojo.CornerRadius = 15
        Me.gboxInfrarojo.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxInfrarojo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxInfrarojo.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.Location = New System.Drawing.Point(35, 270)
        Me.gboxInfrarojo.Name = "gboxInfrarojo"
        Me.gboxInfrarojo.Size = New System.Drawing.Size(400, 167)
        Me.gboxInfrarojo.TabIndex = 86
        Me.gboxInfrarojo.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxInfrarojo.ThemeStyle.BorderThickness = 3
        Me.gboxInfrarojo.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlComIrda
        '
        Me.pnlComIrda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pnlComIrda.Controls.Add(Me.txtComIrdaPass)
        Me.pnlComIrda.Controls.Add(Me.Label1)
        Me.pnlComIrda.Location = New System.Drawing.Point(18, 44)
        Me.pnlComIrda.Name = "pnlComIrda"
        Me.pnlComIrda.Size = New System.Drawing.Size(363, 93)
        Me.pnlComIrda.TabIndex = 117
        '
        'txtComIrdaPass
        '
        Me.txtComIrdaPass.BeforeTouchSize = New System.Drawing.Size(92, 22)
        Me.txtComIrdaPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComIrdaPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComIrdaPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComIrdaPass.CanApplyTheme = False
        Me.txtComIrdaPass.CanOverrideStyle = True
        Me.txtComIrdaPass.CornerRadius = 3
        Me.txtComIrdaPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComIrdaPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComIrdaPass.Location = New System.Drawing.Point(183, 12)
        Me.txtComIrdaPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComIrdaPass.MaxLength = 3
        Me.txtComIrdaPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComIrdaPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComIrdaPass.Name = "txtComIrdaPass"
        Me.txtComIrdaPass.Size = New System.Drawing.Size(78, 22)
        Me.txtComIrdaPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComIrdaPass.TabIndex = 116
        Me.txtComIrdaPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComIrdaPass.ThemeName = "Metro"
        Me.txtComIrdaPass.ThemesEnabled = False
        Me.txtComIrdaPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComIrdaPass.ThemeStyle.CornerRadius = 3
        Me.txtComIrdaPass.UseBorderColorOnFocus = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 26)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Password acceso IR"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(187, 19)
        Me.Label10.TabIndex = 98
        Me.Label10.Text = "Duración sleep bluetooth"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Visible = False
        '
        'nudComBluetoothTiempoSleep
        '
        Me.nudComBluetoothTiempoSleep.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudComBluetoothTiempoSleep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudComBluetoothTiempoSleep.Location = New System.Drawing.Point(199, 124)
        Me.nudComBluetoothTiempoSleep.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudComBluetoothTiempoSleep.Name = "nudComBluetoothTiempoSleep"
        Me.nudComBluetoothTiempoSleep.Size = New System.Drawing.Size(78, 22)
        Me.nudComBluetoothTiempoSleep.TabIndex = 97
        Me.nudComBluetoothTiempoSleep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudComBluetoothTiempoSleep.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(187, 19)
        Me.Label9.TabIndex = 96
        Me.Label9.Text = "Duración wake up bluetooth"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Visible = False
        '
        'nudComBluetoothTiempoWakeUp
        '
        Me.nudComBluetoothTiempoWakeUp.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudComBluetoothTiempoWakeUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.nudComBluetoothTiempoWakeUp.Location = New System.Drawing.Point(199, 96)
        Me.nudComBluetoothTiempoWakeUp.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudComBluetoothTiempoWakeUp.Name = "nudComBluetoothTiempoWakeUp"
        Me.nudComBluetoothTiempoWakeUp.Size = New System.Drawing.Size(78, 22)
        Me.nudComBluetoothTiempoWakeUp.TabIndex = 95
        Me.nudComBluetoothTiempoWakeUp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudComBluetoothTiempoWakeUp.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(187, 19)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "Password acceso Bluetooth"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkComBluetoothActivo
        '
        Me.chkComBluetoothActivo.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComBluetoothActivo.Location = New System.Drawing.Point(32, 16)
        Me.chkComBluetoothActivo.Name = "chkComBluetoothActivo"
        Me.chkComBluetoothActivo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkComBluetoothActivo.Size = New System.Drawing.Size(182, 21)
        Me.chkComBluetoothActivo.TabIndex = 94
        Me.chkComBluetoothActivo.Text = "Bluetooth activo"
        Me.chkComBluetoothActivo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.chkComBluetoothActivo.UseVisualStyleBackColor = True
        '
        'txtComBluetoothPass
        '
        Me.txtComBluetoothPass.BeforeTouchSize = New System.Drawing.Size(92, 22)
        Me.txtComBluetoothPass.Border3DStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.txtComBluetoothPass.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComBluetoothPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComBluetoothPass.CanApplyTheme = False
        Me.txtComBluetoothPass.CanOverrideStyle = True
        Me.txtComBluetoothPass.CornerRadius = 3
        Me.txtComBluetoothPass.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtComBluetoothPass.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComBluetoothPass.Location = New System.Drawing.Point(199, 46)
        Me.txtComBluetoothPass.Margin = New System.Windows.Forms.Padding(5)
        Me.txtComBluetoothPass.MaxLength = 4
        Me.txtComBluetoothPass.Metrocolor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.txtComBluetoothPass.MinimumSize = New System.Drawing.Size(10, 6)
        Me.txtComBluetoothPass.Name = "txtComBluetoothPass"
        Me.txtComBluetoothPass.Size = New System.Drawing.Size(92, 22)
        Me.txtComBluetoothPass.Style = Syncfusion.Windows.Forms.Tools.TextBoxExt.theme.Metro
        Me.txtComBluetoothPass.TabIndex = 115
        Me.txtComBluetoothPass.Text = "0"
        Me.txtComBluetoothPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtComBluetoothPass.ThemeName = "Metro"
        Me.txtComBluetoothPass.ThemesEnabled = False
        Me.txtComBluetoothPass.ThemeStyle.BorderColor = System.Drawing.Color.Red
        Me.txtComBluetoothPass.ThemeStyle.CornerRadius = 3
        Me.txtComBluetoothPass.UseBorderColorOnFocus = True
        '
        'gboxComBluetooth
        '
        Me.gboxComBluetooth.BackColor = System.Drawing.Color.Transparent
        Me.gboxComBluetooth.Border = New System.Windows.Forms.Padding(12)
        Me.gboxComBluetooth.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxComBluetooth.Controls.Add(Me.pnlComBluetooth)
        Me.gboxComBluetooth.CornerRadius = 15
        Me.gboxComBluetooth.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxComBluetooth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxComBluetooth.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.Location = New System.Drawing.Point(35, 42)
        Me.gboxComBluetooth.Name = "gboxComBluetooth"
        Me.gboxComBluetooth.Size = New System.Drawing.Size(400, 209)
        Me.gboxComBluetooth.TabIndex = 214
        Me.gboxComBluetooth.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComBluetooth.ThemeStyle.BorderThickness = 3
        Me.gboxComBluetooth.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlComBluetooth
        '
        Me.pnlComBluetooth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pnlComBluetooth.Controls.Add(Me.cmbComPotenciaBluetooth)
        Me.pnlComBluetooth.Controls.Add(Me.Label41)
        Me.pnlComBluetooth.Controls.Add(Me.chkComBluetoothActivo)
        Me.pnlComBluetooth.Controls.Add(Me.Label2)
        Me.pnlComBluetooth.Controls.Add(Me.nudComBluetoothTiempoWakeUp)
        Me.pnlComBluetooth.Controls.Add(Me.nudComBluetoothTiempoSleep)
        Me.pnlComBluetooth.Controls.Add(Me.Label10)
        Me.pnlComBluetooth.Controls.Add(Me.Label9)
        Me.pnlComBluetooth.Controls.Add(Me.txtComBluetoothPass)
        Me.pnlComBluetooth.Location = New System.Drawing.Point(39, 40)
        Me.pnlComBluetooth.Name = "pnlComBluetooth"
        Me.pnlComBluetooth.Size = New System.Drawing.Size(313, 130)
        Me.pnlComBluetooth.TabIndex = 116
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
        Me.pnlFondoAzul.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pnlFondoAzul.BackColor = System.Drawing.Color.White
        Me.pnlFondoAzul.Controls.Add(Me.gboxComunicacion)
        Me.pnlFondoAzul.Location = New System.Drawing.Point(20, 20)
        Me.pnlFondoAzul.Name = "pnlFondoAzul"
        Me.pnlFondoAzul.Size = New System.Drawing.Size(858, 547)
        Me.pnlFondoAzul.TabIndex = 117
        '
        'gboxComunicacion
        '
        Me.gboxComunicacion.BackColor = System.Drawing.Color.Transparent
        Me.gboxComunicacion.Border = New System.Windows.Forms.Padding(12)
        Me.gboxComunicacion.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComunicacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gboxComunicacion.Controls.Add(Me.gboxComBluetooth)
        Me.gboxComunicacion.Controls.Add(Me.gboxInfrarojo)
        Me.gboxComunicacion.CornerRadius = 15
        Me.gboxComunicacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gboxComunicacion.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxComunicacion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComunicacion.InnerBackgroundBrush = New Syncfusion.Drawing.BrushInfo(System.Drawing.SystemColors.Window)
        Me.gboxComunicacion.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComunicacion.Location = New System.Drawing.Point(0, 0)
        Me.gboxComunicacion.Name = "gboxComunicacion"
        Me.gboxComunicacion.Size = New System.Drawing.Size(858, 547)
        Me.gboxComunicacion.TabIndex = 215
        Me.gboxComunicacion.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComunicacion.ThemeStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.gboxComunicacion.ThemeStyle.BorderThickness = 3
        Me.gboxComunicacion.ThemeStyle.InnerBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        '
        'pnlFondoBajo
        '
        Me.pnlFondoBajo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFondoBajo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlFondoBajo.Location = New System.Drawing.Point(21, 566)
        Me.pnlFondoBajo.Name = "pnlFondoBajo"
        Me.pnlFondoBajo.Size = New System.Drawing.Size(857, 1)
        Me.pnlFondoBajo.TabIndex = 118
        '
        'cmbComPotenciaBluetooth
        '
        Me.cmbComPotenciaBluetooth.AllowDropDownResize = False
        Me.cmbComPotenciaBluetooth.DropDownStyle = Syncfusion.WinForms.ListView.Enums.DropDownStyle.DropDownList
        Me.cmbComPotenciaBluetooth.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.Location = New System.Drawing.Point(199, 73)
        Me.cmbComPotenciaBluetooth.MaxDropDownItems = 8
        Me.cmbComPotenciaBluetooth.Name = "cmbComPotenciaBluetooth"
        Me.cmbComPotenciaBluetooth.Size = New System.Drawing.Size(92, 22)
        Me.cmbComPotenciaBluetooth.Style.DropDownButtonStyle.PressedBackColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.DropDownStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.DropDownStyle.GripperForeColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.EditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.EditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.BackColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.FocusedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.FocusedCuesColor = System.Drawing.Color.White
        Me.cmbComPotenciaBluetooth.Style.ReadOnlyEditorStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.Style.TokenStyle.CloseButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbComPotenciaBluetooth.Style.TokenStyle.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbComPotenciaBluetooth.TabIndex = 214
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Roboto", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(6, 75)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(187, 19)
        Me.Label41.TabIndex = 213
        Me.Label41.Text = "Potencia bluetooth"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label41.Visible = False
        '
        'frm05Comunicacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.Controls.Add(Me.icoEditedForm)
        Me.Controls.Add(Me.pnlFondoBajo)
        Me.Controls.Add(Me.pnlFondoAzul)
        Me.Controls.Add(Me.lblTitulo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(900, 480)
        Me.Name = "frm05Comunicacion"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.gboxInfrarojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxInfrarojo.ResumeLayout(False)
        Me.pnlComIrda.ResumeLayout(False)
        Me.pnlComIrda.PerformLayout()
        CType(Me.txtComIrdaPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudComBluetoothTiempoSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudComBluetoothTiempoWakeUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComBluetoothPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gboxComBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxComBluetooth.ResumeLayout(False)
        Me.pnlComBluetooth.ResumeLayout(False)
        Me.pnlComBluetooth.PerformLayout()
        Me.pnlFondoAzul.ResumeLayout(False)
        CType(Me.gboxComunicacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxComunicacion.ResumeLayout(False)
        CType(Me.cmbComPotenciaBluetooth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitulo As Label
    Friend WithEvents gboxInfrarojo As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents Label1 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents nudComBluetoothTiempoSleep As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents nudComBluetoothTiempoWakeUp As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents chkComBluetoothActivo As CheckBox
    Friend WithEvents txtComIrdaPass As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents txtComBluetoothPass As Syncfusion.Windows.Forms.Tools.TextBoxExt
    Friend WithEvents icoEditedForm As FontAwesome.Sharp.IconButton
    Friend WithEvents pnlFondoAzul As Panel
    Friend WithEvents pnlFondoBajo As Panel
    Friend WithEvents gboxComBluetooth As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents pnlComIrda As Panel
    Friend WithEvents pnlComBluetooth As Panel
    Friend WithEvents gboxComunicacion As Syncfusion.Windows.Forms.Tools.GradientPanelExt
    Friend WithEvents cmbComPotenciaBluetooth As Syncfusion.WinForms.ListView.SfComboBox
    Friend WithEvents Label41 As Label
End Class
