''' <summary>
''' Edits match settings held in shared variables: the two team names, a direction flag, default
''' minutes, four font-and-colour strings and a screen colour. On load it reads the stored
''' configuration (skipped in demo mode) and copies the shared values into the text boxes, radio
''' buttons, dialogs and preview labels. Each font setting is kept as "font text|ARGB integer",
''' split on the bar into a font half and a colour half. The font buttons rewrite their shared
''' string as soon as a dialog returns OK, while Accept copies every control back and saves unless
''' in demo mode.
''' </summary>
Public Class Configuracion

    Public fo1 As Font
    ''' <summary>
    ''' Each array holds a split setting: index 0 is the font text and index 1 is the colour as an
    ''' ARGB integer in text form.
    ''' </summary>
    Public aEquipos() As String
    Public aContador() As String
    Public aMarcador() As String
    Public aPartes() As String



    ''' <summary>
    ''' Fonts rebuilt from index 0 of the matching arrays: f for teams, f1 for counter, f2 for
    ''' scoreboard, f3 for parts.
    ''' </summary>
    Public f, f1, f2, f3 As Font


    ''' <summary>
    ''' Copies every control back into the shared settings, saves them outside demo mode, then
    ''' closes the form.
    ''' </summary>
    Private Sub BtAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtAceptar.Click
        Try

            Equipo1 = confEquipo1.Text
            Equipo2 = confEquipo2.Text

            ' If neither radio button is checked, direccion keeps its previous value.
            If adelante.Checked = True Then
                direccion = 1
            End If
            If atras.Checked = True Then
                direccion = 2
            End If

            ' The text is converted implicitly, so a non-numeric entry throws and jumps to the
            ' Catch before anything is saved or closed.
            minutos = minutosDefec.Text

            ' Builds the stored form, for example font text, a bar, then -16777216 for opaque
            ' black.
            lEquipos = fontToString(DialogLetraEquipos.Font) & "|" & DialogLetraEquipos.Color.ToArgb
            lMarcador = fontToString(DialogLetraMarcador.Font) & "|" & DialogLetraMarcador.Color.ToArgb
            lPartes = fontToString(DialogLetraPartes.Font) & "|" & DialogLetraPartes.Color.ToArgb
            lContador = fontToString(DialogLetraContador.Font) & "|" & DialogLetraContador.Color.ToArgb

            cPantalla = DialogColorPantalla.Color.ToArgb

            If Not EsDemo Then
                EscribirConfiguracion()
            End If

            Me.Close()
        Catch
            ' On any error the form stays open; settings assigned before the failing line are
            ' already changed.
            MsgBox("BtAceptar_Click - Error Nº: " & Err.Number & "  -  Descripción: " & Err.Description)
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds lEquipos from the chosen font and colour, then parses it back so the dialog and
    ''' preview label show exactly what was stored.
    ''' </summary>
    Private Sub BtLetraEquipos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLetraEquipos.Click
        ' Show the dialog to the user. 
        If DialogLetraEquipos.ShowDialog() = Windows.Forms.DialogResult.OK Then

            lEquipos = fontToString(DialogLetraEquipos.Font) & "|" & DialogLetraEquipos.Color.ToArgb

            ' Cancel does not undo this, because the shared string is changed at once.
            aEquipos = lEquipos.Split("|")

            f = stringToFont(aEquipos(0))

            DialogLetraEquipos.Font = f
            DialogLetraEquipos.Color = Color.FromArgb(aEquipos(1))

            letraEquipos.Text = aEquipos(0)
            letraEquipos.ForeColor = DialogLetraEquipos.Color

        End If

    End Sub


    ''' <summary>
    ''' Same round trip as the team font button, for the counter font in lContador.
    ''' </summary>
    Private Sub BtLetraContador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLetraContador.Click

        ' Show the dialog to the user. 
        If DialogLetraContador.ShowDialog() = Windows.Forms.DialogResult.OK Then

            lContador = fontToString(DialogLetraContador.Font) & "|" & DialogLetraContador.Color.ToArgb

            aContador = lContador.Split("|")

            f1 = stringToFont(aContador(0))

            DialogLetraContador.Font = f1
            DialogLetraContador.Color = Color.FromArgb(aContador(1))

            letraContador.Text = aContador(0)
            letraContador.ForeColor = DialogLetraContador.Color

        End If

    End Sub

    ''' <summary>
    ''' Same round trip, for the scoreboard font in lMarcador.
    ''' </summary>
    Private Sub BtLetraMarcador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLetraMarcador.Click
        ' Show the dialog to the user. 
        If DialogLetraMarcador.ShowDialog() = Windows.Forms.DialogResult.OK Then

            lMarcador = fontToString(DialogLetraMarcador.Font) & "|" & DialogLetraMarcador.Color.ToArgb

            aMarcador = lMarcador.Split("|")

            f2 = stringToFont(aMarcador(0))

            DialogLetraMarcador.Font = f2
            DialogLetraMarcador.Color = Color.FromArgb(aMarcador(1))

            letraMarcador.Text = aMarcador(0)
            letraMarcador.ForeColor = DialogLetraMarcador.Color
        End If

    End Sub

    ''' <summary>
    ''' Same round trip, for the parts font in lPartes.
    ''' </summary>
    Private Sub BtLetraPartes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtLetraPartes.Click
        ' Show the dialog to the user. 
        If DialogLetraPartes.ShowDialog() = Windows.Forms.DialogResult.OK Then

            lPartes = fontToString(DialogLetraPartes.Font) & "|" & DialogLetraPartes.Color.ToArgb

            aPartes = lPartes.Split("|")

            f3 = stringToFont(aPartes(0))

            DialogLetraPartes.Font = f3
            DialogLetraPartes.Color = Color.FromArgb(aPartes(1))

            letraPartes.Text = aPartes(0)
            letraPartes.ForeColor = DialogLetraPartes.Color
        End If

    End Sub


    Private Sub BtColorPantalla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtColorPantalla.Click
        ' Show the dialog to the user. 
        If DialogColorPantalla.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Stored at once, like the font strings, so closing with Cancel keeps it.
            cPantalla = DialogColorPantalla.Color.ToArgb

            colorPantalla.BackColor = DialogColorPantalla.Color
        End If

    End Sub

    ''' <summary>
    ''' Loads saved settings unless in demo mode, then shows them in the controls and seeds each
    ''' dialog so it opens on the current choice.
    ''' </summary>
    Private Sub Configuracion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If Not EsDemo Then
                LeerConfiguracion()
            End If


            confEquipo1.Text = Equipo1
            confEquipo2.Text = Equipo2

            If direccion = 1 Then
                adelante.Checked = True
            End If
            If direccion = 2 Then
                atras.Checked = True
            End If

            minutosDefec.Text = minutos

            ' A string without a bar gives a one-element array, so the later index 1 read throws
            ' and the Catch leaves the rest of the controls unfilled.
            aEquipos = lEquipos.Split("|")

            aContador = lContador.Split("|")

            aMarcador = lMarcador.Split("|")

            aPartes = lPartes.Split("|")

            f = stringToFont(aEquipos(0))
            f1 = stringToFont(aContador(0))
            f2 = stringToFont(aMarcador(0))
            f3 = stringToFont(aPartes(0))

            DialogLetraEquipos.Font = f
            ' The colour half is text, converted implicitly to Integer before FromArgb turns it
            ' back into a Color.
            DialogLetraEquipos.Color = Color.FromArgb(aEquipos(1))

            DialogLetraContador.Font = f1
            DialogLetraContador.Color = Color.FromArgb(aContador(1))

            DialogLetraMarcador.Font = f2
            DialogLetraMarcador.Color = Color.FromArgb(aMarcador(1))

            DialogLetraPartes.Font = f3
            DialogLetraPartes.Color = Color.FromArgb(aPartes(1))

            DialogColorPantalla.Color = Color.FromArgb(cPantalla)

            letraEquipos.Text = aEquipos(0)
            letraContador.Text = aContador(0)
            letraMarcador.Text = aMarcador(0)
            letraPartes.Text = aPartes(0)

            letraEquipos.ForeColor = DialogLetraEquipos.Color
            letraContador.ForeColor = DialogLetraContador.Color
            letraMarcador.ForeColor = DialogLetraMarcador.Color
            letraPartes.ForeColor = DialogLetraPartes.Color

            colorPantalla.BackColor = DialogColorPantalla.Color

        Catch
            MsgBox("Configuracion_Load - Error Nº: " & Err.Number & "  -  Descripción: " & Err.Description)
        End Try


    End Sub


    ''' <summary>
    ''' Closes without copying team names, direction or minutes back; font and screen colour choices
    ''' were already stored by their buttons.
    ''' </summary>
    Private Sub Btcancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btcancelar.Click
        Me.Close()
    End Sub
End Class
