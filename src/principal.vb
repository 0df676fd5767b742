''' <summary>
''' Sets up a football scoreboard when the main form loads and lets its menu open the other forms
''' and help files. Load either fills state kept outside this class with fixed demo values or,
''' outside demo mode, reads config.txt from the program folder and copies team names, direction and
''' minutes into the Contador and Configuracion forms. EsDemo is set True at the start of Load, so
''' only the demo branch runs here. Each menu handler opens a form or document, or exits.
''' </summary>
Public Class principal

    Private Sub principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EsDemo = True
        Dim width As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim height As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Only a primary screen exactly 1280 pixels wide moves these six controls 130 pixels
        ' right. Any other width keeps the designer layout.
        If width = 1280 Then
            PictureBox3.Left = PictureBox3.Left + 130
            PictureBox1.Left = PictureBox1.Left + 130
            Label1.Left = Label1.Left + 130
            PictureBox2.Left = PictureBox2.Left + 130
            Label3.Left = Label3.Left + 130
            licencia.Left = licencia.Left + 130
        End If

        'comprobacion de configuracion
        If Not (EsDemo) Then
            Dim ruta As String = Application.StartupPath + "\config.txt"
            Contador.timerAdelante.Stop()
            Contador.timerAtras.Stop()
            ' Without config.txt a message is shown and End stops the whole application at once,
            ' so nothing after this in Load runs.
            If Not (IO.File.Exists(ruta)) Then
                MsgBox("Falta el fichero config.txt, por favor, póngase en contacto con nosotros en el email: marcador@empresa.example para pedirnos el fichero")
                End
            Else
                ' LeerConfiguracion is called before Equipo1, Equipo2, cMarcador, direccion and
                ' minutos are read below.
                LeerConfiguracion()
                Contador.lequipo1.Text = Equipo1
                Contador.lequipo2.Text = Equipo2
                MsgBox(CAsciiANombre(cMarcador))
                licencia.Text = "Licencia otorgada a " + CAsciiANombre(cMarcador)
                With Configuracion
                    ' A direccion of 1 checks adelante and 2 checks atras. Any other value leaves
                    ' both buttons as they were.
                    If direccion = 1 Then
                        .adelante.Checked = True
                    End If
                    If direccion = 2 Then
                        .atras.Checked = True
                    End If
                    .minutosDefec.Text = minutos
                End With
                ' Each style string is "font|ARGB colour", as built in the demo branch below; index 0
                ' is the font part.
                Dim divisiones() As String = lEquipos.Split("|")
                Dim divisiones2() As String = lContador.Split("|")
                Dim divisiones3() As String = lMarcador.Split("|")
                Dim divisiones4() As String = lPartes.Split("|")
                Dim f1 As Drawing.Font = stringToFont(divisiones(0))
                Dim f2 As Drawing.Font = stringToFont(divisiones2(0))
                Dim f3 As Drawing.Font = stringToFont(divisiones3(0))
                Dim f4 As Drawing.Font = stringToFont(divisiones4(0))
            End If
        Else
            licencia.Text = "Versión Demostración"
            Equipo1 = "Equipo A"
            Equipo2 = "Equipo B"
            ' The name is kept in the form that CAsciiANombre turns back into text above.
            cMarcador = NombreACAscii("Demostración")
            ' Demo fonts are all bold Verdana: 12 for team and score text, 11 for periods and 22
            ' for the timer.
            Dim fuente2 As New FontFamily("Verdana")
            Dim fontTextos As New Font(fuente2, 12, FontStyle.Bold)
            Dim fontParte As New Font(fuente2, 11, FontStyle.Bold)
            Dim fontContador As New Font(fuente2, 22, FontStyle.Bold)
            Dim colorFuente As Color = Color.Yellow
            Dim colorFondo As Color = Color.Black
            direccion = 1
            minutos = 0
            ' The colour is stored as its signed ARGB integer, so yellow gives "...|-256".
            lEquipos = fontToString(fontTextos) & "|" & colorFuente.ToArgb
            lMarcador = fontToString(fontTextos) & "|" & colorFuente.ToArgb
            lPartes = fontToString(fontParte) & "|" & colorFuente.ToArgb
            lContador = fontToString(fontContador) & "|" & colorFuente.ToArgb
            ' cPantalla holds only the background colour as ARGB text, so black gives "-16777216".
            cPantalla = CStr(colorFondo.ToArgb)
        End If


    End Sub

    Private Sub menuOpciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuOpciones.Click
        ' ShowDialog blocks this form until Configuracion closes, unlike Contador.Show below.
        Configuracion.ShowDialog()
    End Sub

    Private Sub AcercaDeTSMarcadorFútbolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeTSMarcadorFútbolToolStripMenuItem.Click
        Acercade.ShowDialog()
    End Sub

    Private Sub AyudaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaToolStripMenuItem1.Click
        ' The PDF is looked up in the program's own folder and opened through Process.Start.
        System.Diagnostics.Process.Start(Application.StartupPath + "/Ayuda.pdf", 1)
    End Sub

    Private Sub CaracterísticasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaracterísticasToolStripMenuItem.Click
        System.Diagnostics.Process.Start(Application.StartupPath + "/Caracteristicas.pdf", 1)
    End Sub

    Private Sub menuSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSalir.Click
        ' Application.Exit closes every open form, including Contador, not just this one.
        Application.Exit()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Contador opens modelessly, so the menu stays usable while it is shown.
        Contador.Show()
    End Sub
End Class
