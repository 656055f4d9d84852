<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConsola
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
        Me.rtbConsola = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rtbConsola
        '
        Me.rtbConsola.BackColor = System.Drawing.Color.Black
        Me.rtbConsola.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbConsola.Font = New System.Drawing.Font("Consolas", 9.0!)
        Me.rtbConsola.ForeColor = System.Drawing.Color.White
        Me.rtbConsola.Location = New System.Drawing.Point(0, 0)
        Me.rtbConsola.Name = "rtbConsola"
        Me.rtbConsola.ReadOnly = True
        Me.rtbConsola.Size = New System.Drawing.Size(700, 400)
        Me.rtbConsola.TabIndex = 0
        Me.rtbConsola.Text = ""
        '
        'frmConsola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.rtbConsola)
        Me.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "frmConsola"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consola"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtbConsola As RichTextBox
End Class
