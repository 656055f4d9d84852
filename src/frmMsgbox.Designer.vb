<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgbox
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
        Me.lblCuerpo = New System.Windows.Forms.Label()
        Me.picIcono = New System.Windows.Forms.PictureBox()
        Me.pnlBotones = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnSi = New System.Windows.Forms.Button()
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBotones.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCuerpo
        '
        Me.lblCuerpo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCuerpo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuerpo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.lblCuerpo.Location = New System.Drawing.Point(60, 0)
        Me.lblCuerpo.Name = "lblCuerpo"
        Me.lblCuerpo.Padding = New System.Windows.Forms.Padding(0, 5, 10, 5)
        Me.lblCuerpo.Size = New System.Drawing.Size(214, 106)
        Me.lblCuerpo.TabIndex = 0
        Me.lblCuerpo.Text = "Mensaje"
        Me.lblCuerpo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picIcono
        '
        Me.picIcono.Dock = System.Windows.Forms.DockStyle.Left
        Me.picIcono.Location = New System.Drawing.Point(0, 0)
        Me.picIcono.Name = "picIcono"
        Me.picIcono.Size = New System.Drawing.Size(60, 106)
        Me.picIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picIcono.TabIndex = 1
        Me.picIcono.TabStop = False
        '
        'pnlBotones
        '
        Me.pnlBotones.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.pnlBotones.Controls.Add(Me.btnAceptar)
        Me.pnlBotones.Controls.Add(Me.btnNo)
        Me.pnlBotones.Controls.Add(Me.btnSi)
        Me.pnlBotones.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBotones.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.pnlBotones.Location = New System.Drawing.Point(0, 106)
        Me.pnlBotones.Name = "pnlBotones"
        Me.pnlBotones.Padding = New System.Windows.Forms.Padding(5)
        Me.pnlBotones.Size = New System.Drawing.Size(274, 45)
        Me.pnlBotones.TabIndex = 2
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(90, 28)
        Me.btnAceptar.TabIndex = 0
        Me.btnAceptar.Text = "ACEPTAR"
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnNo
        '
        Me.btnNo.BackColor = System.Drawing.Color.White
        Me.btnNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(90, 28)
        Me.btnNo.TabIndex = 2
        Me.btnNo.Text = "NO"
        Me.btnNo.UseVisualStyleBackColor = False
        '
        'btnSi
        '
        Me.btnSi.BackColor = System.Drawing.Color.White
        Me.btnSi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(74, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.btnSi.Name = "btnSi"
        Me.btnSi.Size = New System.Drawing.Size(90, 28)
        Me.btnSi.TabIndex = 1
        Me.btnSi.Text = "SI"
        Me.btnSi.UseVisualStyleBackColor = False
        '
        'frmMsgbox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(274, 151)
        Me.Controls.Add(Me.lblCuerpo)
        Me.Controls.Add(Me.picIcono)
        Me.Controls.Add(Me.pnlBotones)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(290, 190)
        Me.Name = "frmMsgbox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mensaje"
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBotones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCuerpo As Label
    Friend WithEvents picIcono As PictureBox
    Friend WithEvents pnlBotones As FlowLayoutPanel
    Friend WithEvents btnAceptar As Button
    Friend WithEvents btnNo As Button
    Friend WithEvents btnSi As Button
End Class
