<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Contador
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.components = New System.ComponentModel.Container()
        Me.partes = New System.Windows.Forms.Label()
        Me.cuenta = New System.Windows.Forms.Label()
        Me.lequipo1 = New System.Windows.Forms.Label()
        Me.marcador1 = New System.Windows.Forms.Label()
        Me.lequipo2 = New System.Windows.Forms.Label()
        Me.marcador2 = New System.Windows.Forms.Label()
        Me.timerAdelante = New System.Windows.Forms.Timer(Me.components)
        Me.timerAtras = New System.Windows.Forms.Timer(Me.components)
        Me.timerSegundos = New System.Windows.Forms.Timer(Me.components)
        Me.mensaje = New System.Windows.Forms.Label()
        Me.timer3Minutos = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'partes
        '
        Me.partes.AutoSize = True
        Me.partes.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partes.ForeColor = System.Drawing.Color.Yellow
        Me.partes.Location = New System.Drawing.Point(31, 20)
        Me.partes.Name = "partes"
        Me.partes.Size = New System.Drawing.Size(78, 18)
        Me.partes.TabIndex = 0
        Me.partes.Text = "1ª Parte"
        '
        'cuenta
        '
        Me.cuenta.AutoSize = True
        Me.cuenta.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cuenta.ForeColor = System.Drawing.Color.Yellow
        Me.cuenta.Location = New System.Drawing.Point(26, 48)
        Me.cuenta.Name = "cuenta"
        Me.cuenta.Size = New System.Drawing.Size(111, 35)
        Me.cuenta.TabIndex = 1
        Me.cuenta.Text = "00:00"
        '
        'lequipo1
        '
        Me.lequipo1.AutoSize = True
        Me.lequipo1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lequipo1.ForeColor = System.Drawing.Color.Yellow
        Me.lequipo1.Location = New System.Drawing.Point(30, 101)
        Me.lequipo1.Name = "lequipo1"
        Me.lequipo1.Size = New System.Drawing.Size(112, 18)
        Me.lequipo1.TabIndex = 2
        Me.lequipo1.Text = "Real Madrid"
        '
        'marcador1
        '
        Me.marcador1.AutoSize = True
        Me.marcador1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.marcador1.ForeColor = System.Drawing.Color.Yellow
        Me.marcador1.Location = New System.Drawing.Point(159, 101)
        Me.marcador1.Name = "marcador1"
        Me.marcador1.Size = New System.Drawing.Size(19, 18)
        Me.marcador1.TabIndex = 3
        Me.marcador1.Text = "0"
        '
        'lequipo2
        '
        Me.lequipo2.AutoSize = True
        Me.lequipo2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lequipo2.ForeColor = System.Drawing.Color.Yellow
        Me.lequipo2.Location = New System.Drawing.Point(205, 101)
        Me.lequipo2.Name = "lequipo2"
        Me.lequipo2.Size = New System.Drawing.Size(135, 18)
        Me.lequipo2.TabIndex = 5
        Me.lequipo2.Text = "F.C. Barcelona"
        '
        'marcador2
        '
        Me.marcador2.AutoSize = True
        Me.marcador2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.marcador2.ForeColor = System.Drawing.Color.Yellow
        Me.marcador2.Location = New System.Drawing.Point(359, 101)
        Me.marcador2.Name = "marcador2"
        Me.marcador2.Size = New System.Drawing.Size(19, 18)
        Me.marcador2.TabIndex = 6
        Me.marcador2.Text = "0"
        '
        'timerAdelante
        '
        Me.timerAdelante.Enabled = True
        Me.timerAdelante.Interval = 1000
        '
        'timerAtras
        '
        Me.timerAtras.Enabled = True
        Me.timerAtras.Interval = 1000
        '
        'timerSegundos
        '
        Me.timerSegundos.Interval = 5000
        '
        'mensaje
        '
        Me.mensaje.AutoSize = True
        Me.mensaje.BackColor = System.Drawing.Color.White
        Me.mensaje.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mensaje.Location = New System.Drawing.Point(29, 669)
        Me.mensaje.Name = "mensaje"
        Me.mensaje.Size = New System.Drawing.Size(354, 18)
        Me.mensaje.TabIndex = 7
        Me.mensaje.Text = "Versión Demostración de TS Marcador Fútbol"
        '
        'timer3Minutos
        '
        Me.timer3Minutos.Interval = 180000
        '
        'Contador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(886, 693)
        Me.Controls.Add(Me.mensaje)
        Me.Controls.Add(Me.marcador2)
        Me.Controls.Add(Me.lequipo2)
        Me.Controls.Add(Me.marcador1)
        Me.Controls.Add(Me.lequipo1)
        Me.Controls.Add(Me.cuenta)
        Me.Controls.Add(Me.partes)
        Me.Name = "Contador"
        Me.Text = "Contador"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents partes As System.Windows.Forms.Label
    Friend WithEvents cuenta As System.Windows.Forms.Label
    Friend WithEvents lequipo1 As System.Windows.Forms.Label
    Friend WithEvents marcador1 As System.Windows.Forms.Label
    Friend WithEvents lequipo2 As System.Windows.Forms.Label
    Friend WithEvents marcador2 As System.Windows.Forms.Label
    Friend WithEvents timerAdelante As System.Windows.Forms.Timer
    Friend WithEvents timerAtras As System.Windows.Forms.Timer
    Friend WithEvents timerSegundos As System.Windows.Forms.Timer
    Friend WithEvents mensaje As System.Windows.Forms.Label
    Friend WithEvents timer3Minutos As System.Windows.Forms.Timer
End Class
