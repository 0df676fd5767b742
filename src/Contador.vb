''' <summary>
''' A full-screen scoreboard form that shows a mm:ss clock, two team names with their scores, and a
''' half label, all driven by keyboard shortcuts in KeyUp. The clock counts up in modo 1, ticking
''' with timerAdelante, and down in modo 2 with timerAtras. Its state lives in conMinutos and
''' conSegundos and their two-digit strings. pausar snapshots those strings, and Reiniciar restores
''' the clock from that snapshot, from the label text or from the configured minutes before
''' restarting the right timer. Load applies the configuration and lays out the labels, then calls
''' iniciar, which only displays the starting time; the clock does not run until Ctrl+R.
''' </summary>
Public Class Contador
    Public iniciado As Boolean = False
    Public pausado As Boolean = False
    Public pulsado As Boolean = False
    Public pulsadaC As Boolean = False
    ''' <summary>
    ''' When True, the next Reiniciar reads the clock back from the cuenta label instead of the
    ''' configured minutes, then clears the flag.
    ''' </summary>
    Public datosRecogidos As Boolean = False
    ''' <summary>
    ''' Set by Ctrl+R so Reiniciar skips the paused-snapshot branch; Reiniciar clears it again.
    ''' </summary>
    Public reiniciado As Boolean = False
    ''' <summary>
    ''' Byte limits the range to 0 to 255, so subtracting below zero raises an overflow, which
    ''' decrementa relies on at 00:00.
    ''' </summary>
    Public conMinutos As Byte
    Public conSegundos As Byte
    Public minutosCadena As String
    Public segundosCadena As String
    ''' <summary>
    ''' Two-digit strings captured by pausar; Reiniciar converts them back to Byte implicitly.
    ''' </summary>
    Public minutosParado As String
    Public segundosParado As String
    Public cadena As String
    ''' <summary>
    ''' Compared with the numbers 1 (count up) and 2 (count down) through implicit conversion; Load
    ''' copies it from direccion.
    ''' </summary>
    Public modo As String

    Public Sub New()

        ' La llamada a InitializeComponent() es necesaria para el Diseñador de Windows Forms.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Each If is tested independently. The Ctrl shortcuts are S to close, R to restart, P to
    ''' toggle pause, C to pause and open MinSeg, and 1 or 2 for the half. Q/A and O/L ignore
    ''' modifiers and adjust the scores.
    ''' </summary>
    Private Sub Contador_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.S And e.Modifiers = Keys.Control Then
            Me.Close()
        End If
        ' pausado is cleared and reiniciado set first, so Reiniciar starts from the configured
        ' minutes unless datosRecogidos is still set.
        If e.KeyCode = Keys.R And e.Modifiers = Keys.Control Then
            reiniciado = True
            pausado = False
            Reiniciar()
        End If
        ' Resuming goes through reanudar, which leaves reiniciado False so Reiniciar restores the
        ' paused snapshot.
        If e.KeyCode = Keys.P And e.Modifiers = Keys.Control Then
            If pausado Then
                reanudar()
            Else
                pausado = True
                pausar()
            End If
        End If
        ' datosRecogidos makes the next Reiniciar take the clock from whatever cuenta.Text holds
        ' at that moment.
        If e.KeyCode = Keys.C And e.Modifiers = Keys.Control Then
            pausado = True
            datosRecogidos = True
            pausar()
            MinSeg.Show()
        End If
        If e.KeyCode = Keys.D1 And e.Modifiers = Keys.Control Then
            partes.Text = "1ª Parte"
        End If
        If e.KeyCode = Keys.D2 And e.Modifiers = Keys.Control Then
            partes.Text = "2ª Parte"
        End If
        If e.KeyCode = Keys.Q Then

            marcador1.Text = CInt(marcador1.Text) + 1

        End If
        ' Scores exist only as label text, parsed with CInt each time; decrementing stops at zero.
        If e.KeyCode = Keys.A Then
            If CInt(marcador1.Text) > 0 Then
                marcador1.Text = CInt(marcador1.Text) - 1
            End If
        End If
        If e.KeyCode = Keys.O Then

            marcador2.Text = CInt(marcador2.Text) + 1

        End If
        If e.KeyCode = Keys.L Then
            If CInt(marcador2.Text) > 0 Then
                marcador2.Text = CInt(marcador2.Text) - 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the configured minutes zero-padded with "00" seconds, e.g. minutosConf "5" gives
    ''' "05:00". It starts no timer.
    ''' </summary>
    Public Sub iniciar()
        If modo = 1 Then
            conMinutos = minutosConf
            conSegundos = 0
            If conMinutos < 10 Then
                minutosCadena = "0" & conMinutos
            Else
                minutosCadena = conMinutos
            End If
            cuenta.Text = minutosCadena & ":" & "00"
        End If
        If modo = 2 Then
            conMinutos = minutosConf
            conSegundos = 60
            timerAtras.Stop()

            If conMinutos < 10 Then
                minutosCadena = "0" & conMinutos
            Else
                minutosCadena = conMinutos
            End If
            cuenta.Text = minutosCadena & ":" & "00"
        End If
    End Sub

    ''' <summary>
    ''' When resuming from a pause, the snapshot branch also sets datosRecogidos. The label branch
    ''' below then overwrites the restored values by re-reading cuenta.Text, e.g. "03:07" gives 3
    ''' and 7.
    ''' </summary>
    Public Sub Reiniciar()
        If pausado And Not reiniciado Then
            conSegundos = segundosParado
            conMinutos = minutosParado
            pausado = False
            datosRecogidos = True
        Else
            ' Clearing reiniciado here lets a later pause and resume use the snapshot again.
            reiniciado = False
        End If
        If Not datosRecogidos Then
            If modo = 1 Then
                conMinutos = minutosConf
                conSegundos = 0
                cuenta.Text = minutosCadena & ":" & "00"

            End If
            ' Seconds start at 0, so the first decrementa borrows a minute: 05:00 becomes 4 and
            ' 60, then 59, shown as "04:59".
            If modo = 2 Then
                conMinutos = minutosConf
                conSegundos = 0
                If conMinutos < 10 Then
                    minutosCadena = "0" & conMinutos
                Else
                    minutosCadena = conMinutos
                End If
                cuenta.Text = minutosCadena & ":" & "00"
            End If
        Else

            ' The clock is read back from the label's "mm:ss" text, split at the colon. "12:34"
            ' gives 12 minutes and 34 seconds, and "100:05" gives 100 and 5.
            conSegundos = Mid(cuenta.Text, InStr(cuenta.Text, ":") + 1, 2)
            conMinutos = Mid(cuenta.Text, 1, InStr(cuenta.Text, ":") - 1)
            datosRecogidos = False
        End If
        ' incrementa runs once immediately so the label moves before the first tick. Stop then
        ' Start restarts the timer's interval.
        If modo = 1 Then
            incrementa()
            timerAdelante.Stop()
            timerAdelante.Start()
        End If
        If modo = 2 Then

            timerAtras.Stop()
            timerAtras.Start()
        End If
    End Sub

    ''' <summary>
    ''' Formats the current values first and increments afterwards, so the label always shows the
    ''' value from before this call. With 2:59 it shows "02:59" and stores 60. The next call sees
    ''' 60, rolls over to 0 and minute 3, shows "03:00", and stores 1.
    ''' </summary>
    Public Sub incrementa()
        If conMinutos < 10 Then
            minutosCadena = "0" & conMinutos
        Else
            minutosCadena = conMinutos
        End If
        If conSegundos < 10 Then
            segundosCadena = "0" & conSegundos
        Else
            segundosCadena = conSegundos
        End If
        If conSegundos = 60 Then
            conSegundos = 0
            segundosCadena = "00"
            conMinutos = conMinutos + 1
            If conMinutos < 10 Then
                minutosCadena = "0" & conMinutos
            Else
                minutosCadena = conMinutos
            End If
        End If
        conSegundos = conSegundos + 1

        cuenta.Text = minutosCadena & ":" & segundosCadena

    End Sub
    ''' <summary>
    ''' At zero seconds with minutes left, a minute is borrowed as 60 seconds, then reduced to 59
    ''' below: 01:00 becomes "00:59". At 00:00 the timer stops.
    ''' </summary>
    Public Sub decrementa()
        If conSegundos = 0 Then
            If conMinutos > 0 Then
                conSegundos = 60
                conMinutos = conMinutos - 1

                If conMinutos < 10 Or conSegundos = 60 Then
                    minutosCadena = "0" & conMinutos
                Else
                    minutosCadena = conMinutos
                End If
            End If
            If conMinutos = 0 And conSegundos = 0 Then
                timerAtras.Stop()
                minutosCadena = conMinutos
            End If
        End If

        ' At 00:00 the Byte subtraction overflows before assignment, so conSegundos stays 0, the
        ' Catch stops the timer, and the label stays "00:00".
        Try
            conSegundos = conSegundos - 1
            minutosCadena = conMinutos
        Catch
            timerAtras.Stop()
        End Try
        If conMinutos < 10 Then
            minutosCadena = "0" & conMinutos
        Else
            minutosCadena = conMinutos
        End If
        If conSegundos < 10 Then
            segundosCadena = "0" & conSegundos
        Else
            segundosCadena = conSegundos
        End If

        cuenta.Text = minutosCadena & ":" & segundosCadena

    End Sub

    ''' <summary>
    ''' Only timerAtras is stopped here; timerAdelante stops itself on its next tick when it sees
    ''' pausado. The snapshot is the last formatted strings, which is what the label shows.
    ''' </summary>
    Public Sub pausar()
        timerAtras.Enabled = False

        timerAtras.Stop()

        segundosParado = segundosCadena

        minutosParado = minutosCadena

    End Sub
    Public Sub reanudar()
        ' Setting pausado makes Reiniciar take the snapshot branch, provided reiniciado is False.
        pausado = True

        Reiniciar()
    End Sub


    ''' <summary>
    ''' While paused the timer halts itself; otherwise each tick advances the clock and resets
    ''' Interval to 1000 ms.
    ''' </summary>
    Private Sub timerAdelante_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerAdelante.Tick
        If pausado Then
            timerAdelante.Stop()
        Else
            incrementa()

            timerAdelante.Interval = 1000
        End If
    End Sub


    Private Sub timerAtras_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerAtras.Tick

        decrementa()

    End Sub

    ''' <summary>
    ''' Removes the minimise and maximise buttons and the border, then maximises, giving a
    ''' full-screen window. Any error in the Try shows its number and description in a MsgBox, and
    ''' the timer and flag reset after it still runs.
    ''' </summary>
    Private Sub Contador_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ni botón minimizar ni maximizar
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' Pantalla completa
        Me.FormBorderStyle =
                System.Windows.Forms.FormBorderStyle.None
        Me.WindowState =
                System.Windows.Forms.FormWindowState.Maximized

        Try
            If Not EsDemo Then
                LeerConfiguracion()
                timerSegundos.Enabled = False
                timer3Minutos.Enabled = False
                mensaje.Visible = False
            Else
                timerSegundos.Enabled = True
                timerSegundos.Start()
                timer3Minutos.Enabled = True
                timer3Minutos.Start()
                mensaje.Visible = True
            End If
            lequipo1.Text = Equipo1
            lequipo2.Text = Equipo2
            modo = direccion
            minutosConf = minutos

            Dim Equipos() As String
            Dim aContador() As String
            Dim aMarcador() As String
            Dim aPartes() As String
            Dim fuenteEquipos As Drawing.Font
            Dim fuenteContador As Drawing.Font
            Dim fuenteMarcador As Drawing.Font
            Dim fuentePartes As Drawing.Font
            ' Each style string is split on "|": element 0 goes through stringToFont and element 1
            ' through Color.FromArgb.
            Equipos = lEquipos.Split("|")
            aContador = lContador.Split("|")
            aMarcador = lMarcador.Split("|")
            aPartes = lPartes.Split("|")
            fuenteEquipos = stringToFont(Equipos(0))
            fuenteContador = stringToFont(aContador(0))
            fuenteMarcador = stringToFont(aMarcador(0))
            fuentePartes = stringToFont(aPartes(0))
            lequipo1.Font = fuenteEquipos
            lequipo2.Font = fuenteEquipos
            lequipo1.ForeColor = Drawing.Color.FromArgb(Equipos(1))
            lequipo2.ForeColor = Drawing.Color.FromArgb(Equipos(1))
            cuenta.Font = fuenteContador
            cuenta.ForeColor = Drawing.Color.FromArgb(aContador(1))
            marcador1.Font = fuenteMarcador
            marcador2.Font = fuenteMarcador
            marcador1.ForeColor = Drawing.Color.FromArgb(aMarcador(1))
            marcador2.ForeColor = Drawing.Color.FromArgb(aMarcador(1))
            partes.Font = fuentePartes
            partes.ForeColor = Drawing.Color.FromArgb(aPartes(1))
            Me.BackColor = Drawing.Color.FromArgb(cPantalla)
            marcador1.Left = lequipo1.Width + 4 + lequipo1.Left
            ' For example, marcador1.Left 200 and Width 100 put lequipo2 at 340.
            lequipo2.Left = marcador1.Left * 1.2 + marcador1.Width
            marcador2.Left = lequipo2.Width + 4 + lequipo2.Left
            ' The rows stack downward with 7-pixel gaps: partes on top, then cuenta, then the team
            ' and score row.
            cuenta.Top = partes.Height + 7 + partes.Top
            lequipo1.Top = cuenta.Height + 7 + cuenta.Top
            lequipo2.Top = cuenta.Height + 7 + cuenta.Top
            marcador1.Top = cuenta.Height + 7 + cuenta.Top
            marcador2.Top = cuenta.Height + 7 + cuenta.Top

        Catch
            MsgBox("Contador_Load - Error Nº: " & Err.Number & "  -  Descripción: " & Err.Description)
        End Try
        timerAdelante.Stop()
        timerAtras.Stop()
        timerAdelante.Enabled = False
        timerAtras.Enabled = False
        ncar = 0
        ' Six elements, indices 0 to 5.
        ReDim caracteres(5)
        pausado = False
        datosRecogidos = False
        iniciar()
    End Sub

    ''' <summary>
    ''' Minutes kept as text; iniciar and Reiniciar convert it implicitly when assigning to the Byte
    ''' conMinutos.
    ''' </summary>
    Public minutosConf As String
    Public ncar As Byte
    Public caracteres() As String

    ''' <summary>
    ''' Hides the demo message on the first tick and stops, so it fires once.
    ''' </summary>
    Private Sub timerSegundos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerSegundos.Tick
        mensaje.Visible = False
        timerSegundos.Stop()
        timerSegundos.Enabled = False

    End Sub

    ''' <summary>
    ''' Closes the form and then shows Prueba modally; the timer is disabled only after that dialog
    ''' returns.
    ''' </summary>
    Private Sub timer3Minutos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer3Minutos.Tick
        Me.Close()
        Prueba.ShowDialog()
        timer3Minutos.Enabled = False
    End Sub
End Class
