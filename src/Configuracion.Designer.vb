<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Configuracion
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
        Me.BtAceptar = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.confEquipo2 = New System.Windows.Forms.TextBox()
        Me.confEquipo1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.minutosDefec = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.atras = New System.Windows.Forms.RadioButton()
        Me.adelante = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.letraPartes = New System.Windows.Forms.Label()
        Me.letraMarcador = New System.Windows.Forms.Label()
        Me.letraContador = New System.Windows.Forms.Label()
        Me.letraEquipos = New System.Windows.Forms.Label()
        Me.BtLetraPartes = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtLetraMarcador = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtLetraContador = New System.Windows.Forms.Button()
        Me.BtLetraEquipos = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DialogLetraEquipos = New System.Windows.Forms.FontDialog()
        Me.DialogColorPantalla = New System.Windows.Forms.ColorDialog()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.colorPantalla = New System.Windows.Forms.Label()
        Me.BtColorPantalla = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DialogLetraContador = New System.Windows.Forms.FontDialog()
        Me.DialogLetraMarcador = New System.Windows.Forms.FontDialog()
        Me.DialogLetraPartes = New System.Windows.Forms.FontDialog()
        Me.Btcancelar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtAceptar
        '
        Me.BtAceptar.Location = New System.Drawing.Point(422, 555)
        Me.BtAceptar.Name = "BtAceptar"
        Me.BtAceptar.Size = New System.Drawing.Size(96, 27)
        Me.BtAceptar.TabIndex = 4
        Me.BtAceptar.Text = "Aceptar"
        Me.BtAceptar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.confEquipo2)
        Me.GroupBox1.Controls.Add(Me.confEquipo1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(21, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(497, 131)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Equipos"
        '
        'confEquipo2
        '
        Me.confEquipo2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confEquipo2.Location = New System.Drawing.Point(104, 79)
        Me.confEquipo2.Name = "confEquipo2"
        Me.confEquipo2.Size = New System.Drawing.Size(374, 23)
        Me.confEquipo2.TabIndex = 7
        '
        'confEquipo1
        '
        Me.confEquipo1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.confEquipo1.Location = New System.Drawing.Point(104, 38)
        Me.confEquipo1.Name = "confEquipo1"
        Me.confEquipo1.Size = New System.Drawing.Size(374, 23)
        Me.confEquipo1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Visitante:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Local:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.minutosDefec)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.atras)
        Me.GroupBox2.Controls.Add(Me.adelante)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(21, 159)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(497, 106)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Contador"
        '
        'minutosDefec
        '
        Me.minutosDefec.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.minutosDefec.Location = New System.Drawing.Point(178, 63)
        Me.minutosDefec.MaxLength = 2
        Me.minutosDefec.Name = "minutosDefec"
        Me.minutosDefec.Size = New System.Drawing.Size(26, 22)
        Me.minutosDefec.TabIndex = 10
        Me.minutosDefec.Text = "45"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(13, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Minutos por defecto:"
        '
        'atras
        '
        Me.atras.AutoSize = True
        Me.atras.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atras.Location = New System.Drawing.Point(354, 33)
        Me.atras.Name = "atras"
        Me.atras.Size = New System.Drawing.Size(96, 18)
        Me.atras.TabIndex = 8
        Me.atras.Text = "Hacia atrás"
        Me.atras.UseVisualStyleBackColor = True
        '
        'adelante
        '
        Me.adelante.AutoSize = True
        Me.adelante.Checked = True
        Me.adelante.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adelante.Location = New System.Drawing.Point(206, 32)
        Me.adelante.Name = "adelante"
        Me.adelante.Size = New System.Drawing.Size(119, 18)
        Me.adelante.TabIndex = 7
        Me.adelante.TabStop = True
        Me.adelante.Text = "Hacia adelante"
        Me.adelante.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(13, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Dirección del contador:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.letraPartes)
        Me.GroupBox3.Controls.Add(Me.letraMarcador)
        Me.GroupBox3.Controls.Add(Me.letraContador)
        Me.GroupBox3.Controls.Add(Me.letraEquipos)
        Me.GroupBox3.Controls.Add(Me.BtLetraPartes)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.BtLetraMarcador)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.BtLetraContador)
        Me.GroupBox3.Controls.Add(Me.BtLetraEquipos)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox3.Location = New System.Drawing.Point(21, 283)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(497, 183)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tipos de letra"
        '
        'letraPartes
        '
        Me.letraPartes.Location = New System.Drawing.Point(203, 137)
        Me.letraPartes.Name = "letraPartes"
        Me.letraPartes.Size = New System.Drawing.Size(194, 15)
        Me.letraPartes.TabIndex = 22
        Me.letraPartes.Text = "Partes"
        '
        'letraMarcador
        '
        Me.letraMarcador.Location = New System.Drawing.Point(203, 103)
        Me.letraMarcador.Name = "letraMarcador"
        Me.letraMarcador.Size = New System.Drawing.Size(194, 15)
        Me.letraMarcador.TabIndex = 21
        Me.letraMarcador.Text = "Marcador"
        '
        'letraContador
        '
        Me.letraContador.Location = New System.Drawing.Point(203, 67)
        Me.letraContador.Name = "letraContador"
        Me.letraContador.Size = New System.Drawing.Size(194, 15)
        Me.letraContador.TabIndex = 20
        Me.letraContador.Text = "Contador"
        '
        'letraEquipos
        '
        Me.letraEquipos.Location = New System.Drawing.Point(203, 32)
        Me.letraEquipos.Name = "letraEquipos"
        Me.letraEquipos.Size = New System.Drawing.Size(194, 15)
        Me.letraEquipos.TabIndex = 19
        Me.letraEquipos.Text = "Equipo"
        '
        'BtLetraPartes
        '
        Me.BtLetraPartes.Location = New System.Drawing.Point(403, 133)
        Me.BtLetraPartes.Name = "BtLetraPartes"
        Me.BtLetraPartes.Size = New System.Drawing.Size(75, 23)
        Me.BtLetraPartes.TabIndex = 18
        Me.BtLetraPartes.Text = "Cambiar"
        Me.BtLetraPartes.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(13, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(154, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Tipo de letra Partes:"
        '
        'BtLetraMarcador
        '
        Me.BtLetraMarcador.Location = New System.Drawing.Point(403, 99)
        Me.BtLetraMarcador.Name = "BtLetraMarcador"
        Me.BtLetraMarcador.Size = New System.Drawing.Size(75, 23)
        Me.BtLetraMarcador.TabIndex = 15
        Me.BtLetraMarcador.Text = "Cambiar"
        Me.BtLetraMarcador.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(13, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Tipo de letra Marcador:"
        '
        'BtLetraContador
        '
        Me.BtLetraContador.Location = New System.Drawing.Point(403, 65)
        Me.BtLetraContador.Name = "BtLetraContador"
        Me.BtLetraContador.Size = New System.Drawing.Size(75, 23)
        Me.BtLetraContador.TabIndex = 12
        Me.BtLetraContador.Text = "Cambiar"
        Me.BtLetraContador.UseVisualStyleBackColor = True
        '
        'BtLetraEquipos
        '
        Me.BtLetraEquipos.Location = New System.Drawing.Point(403, 30)
        Me.BtLetraEquipos.Name = "BtLetraEquipos"
        Me.BtLetraEquipos.Size = New System.Drawing.Size(75, 23)
        Me.BtLetraEquipos.TabIndex = 11
        Me.BtLetraEquipos.Text = "Cambiar"
        Me.BtLetraEquipos.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(174, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Tipo de letra Contador:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Tipo de letra Equipos:"
        '
        'DialogLetraEquipos
        '
        Me.DialogLetraEquipos.ShowApply = True
        Me.DialogLetraEquipos.ShowColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.colorPantalla)
        Me.GroupBox4.Controls.Add(Me.BtColorPantalla)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox4.Location = New System.Drawing.Point(21, 482)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(497, 56)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pantalla"
        '
        'colorPantalla
        '
        Me.colorPantalla.AutoSize = True
        Me.colorPantalla.Location = New System.Drawing.Point(203, 23)
        Me.colorPantalla.Name = "colorPantalla"
        Me.colorPantalla.Size = New System.Drawing.Size(163, 15)
        Me.colorPantalla.TabIndex = 22
        Me.colorPantalla.Text = "                                       "
        '
        'BtColorPantalla
        '
        Me.BtColorPantalla.Location = New System.Drawing.Point(403, 19)
        Me.BtColorPantalla.Name = "BtColorPantalla"
        Me.BtColorPantalla.Size = New System.Drawing.Size(75, 23)
        Me.BtColorPantalla.TabIndex = 21
        Me.BtColorPantalla.Text = "Cambiar"
        Me.BtColorPantalla.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(13, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 16)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Color Pantalla:"
        '
        'DialogLetraContador
        '
        Me.DialogLetraContador.ShowApply = True
        Me.DialogLetraContador.ShowColor = True
        '
        'DialogLetraMarcador
        '
        Me.DialogLetraMarcador.ShowApply = True
        Me.DialogLetraMarcador.ShowColor = True
        '
        'DialogLetraPartes
        '
        Me.DialogLetraPartes.ShowApply = True
        Me.DialogLetraPartes.ShowColor = True
        '
        'Btcancelar
        '
        Me.Btcancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btcancelar.Location = New System.Drawing.Point(24, 555)
        Me.Btcancelar.Name = "Btcancelar"
        Me.Btcancelar.Size = New System.Drawing.Size(96, 27)
        Me.Btcancelar.TabIndex = 9
        Me.Btcancelar.Text = "Cancelar"
        Me.Btcancelar.UseVisualStyleBackColor = True
        '
        'Configuracion
        '
        Me.AcceptButton = Me.BtAceptar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btcancelar
        Me.ClientSize = New System.Drawing.Size(539, 594)
        Me.Controls.Add(Me.Btcancelar)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtAceptar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Configuracion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuración"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtAceptar As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents confEquipo2 As System.Windows.Forms.TextBox
    Friend WithEvents confEquipo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents atras As System.Windows.Forms.RadioButton
    Friend WithEvents adelante As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents minutosDefec As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtLetraContador As System.Windows.Forms.Button
    Friend WithEvents BtLetraEquipos As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DialogLetraEquipos As System.Windows.Forms.FontDialog
    Friend WithEvents BtLetraPartes As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtLetraMarcador As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DialogColorPantalla As System.Windows.Forms.ColorDialog
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtColorPantalla As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DialogLetraContador As System.Windows.Forms.FontDialog
    Friend WithEvents DialogLetraMarcador As System.Windows.Forms.FontDialog
    Friend WithEvents DialogLetraPartes As System.Windows.Forms.FontDialog
    Friend WithEvents letraEquipos As System.Windows.Forms.Label
    Friend WithEvents letraPartes As System.Windows.Forms.Label
    Friend WithEvents letraMarcador As System.Windows.Forms.Label
    Friend WithEvents letraContador As System.Windows.Forms.Label
    Friend WithEvents colorPantalla As System.Windows.Forms.Label
    Friend WithEvents Btcancelar As System.Windows.Forms.Button
End Class
