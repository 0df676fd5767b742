''' <summary>
''' Tests the settings dialog opened from the main window's options menu. The dialog must load the
''' module's current values into its fields. On Aceptar it must copy edited values back without
''' writing config.txt, and it must refuse empty minutes. On Cancelar it must leave everything
''' unchanged, apart from a font already accepted in the letter box. Each test runs on the Ui thread
''' through Ui.Ejecutar and first calls Ui.Principal to reset the forms. Modal boxes are driven with
''' Ui.ConDialogo, whose returned list names the boxes a test left open.
''' </summary>
Public Class ConfiguracionTests

    ''' <summary>
    ''' Aceptar in demo mode must leave this file uncreated; the values only change in memory.
    ''' </summary>
    Private Shared ReadOnly rutaConfig As String = Application.StartupPath & "\config.txt"

    <Fact>
    Sub AceptarCopiaLosAjustesAModuloYElSiguienteMarcadorLosUsa()
        ' Module values are set after Principal, so that its load does not overwrite them, and
        ' before the menu click, so the dialog shows them.
        Ui.Ejecutar(Sub()
                        Dim p = Ui.Principal()
                        Equipo1 = "Local FC"
                        direccion = 2
                        minutos = 30
                        ' A screen colour is stored as the text of its ARGB integer.
                        cPantalla = CStr(Color.Navy.ToArgb)
                        Dim conf = Programa.Forms.Configuracion
                        Dim nuevaLetra = New Font("Arial", 20, FontStyle.Italic)
                        ' The menu click shows the dialog modally; the second action runs inside
                        ' that dialog's message loop.
                        Dim abiertos = Ui.ConDialogo(Sub() p.menuOpciones.PerformClick(),
                                                     Sub()
                                                         Assert.Equal("Local FC", conf.confEquipo1.Text)
                                                         Assert.Equal("Equipo B", conf.confEquipo2.Text)
                                                         Assert.True(conf.atras.Checked)
                                                         Assert.Equal("30", conf.minutosDefec.Text)
                                                         ' The field shows only the font half of lEquipos,
                                                         ' the text before the '|'.
                                                         Assert.Equal(lEquipos.Split("|"c)(0), conf.letraEquipos.Text)
                                                         Assert.Equal(Color.Navy.ToArgb, conf.colorPantalla.BackColor.ToArgb)
                                                         conf.confEquipo1.Text = "Rojos"
                                                         conf.confEquipo2.Text = "Azules"
                                                         ' Checking adelante maps to direccion 1 and atras to
                                                         ' 2, as the asserts before and after show.
                                                         conf.adelante.Checked = True
                                                         conf.minutosDefec.Text = "20"
                                                         ' Setting the dialog's Font and Color directly
                                                         ' stands in for a user's choice without showing the
                                                         ' font box.
                                                         conf.DialogLetraEquipos.Font = nuevaLetra
                                                         conf.DialogLetraEquipos.Color = Color.Red
                                                         conf.DialogColorPantalla.Color = Color.Green
                                                         conf.BtAceptar.PerformClick()
                                                     End Sub)
                        ' An empty list means Aceptar closed the dialog itself, so ConDialogo had
                        ' nothing to abort.
                        Assert.Empty(abiertos)
                        Assert.False(conf.Visible)
                        Assert.Equal("Rojos", Equipo1)
                        Assert.Equal("Azules", Equipo2)
                        Assert.Equal(1, direccion)
                        Assert.Equal(20, minutos)
                        ' lEquipos is rebuilt as fontToString of the font, then '|', then the
                        ' colour's ARGB.
                        Assert.Equal(fontToString(nuevaLetra) & "|" & Color.Red.ToArgb, lEquipos)
                        Assert.Equal(CStr(Color.Green.ToArgb), cPantalla)
                        Assert.False(IO.File.Exists(rutaConfig))

                        ' The scoreboard started now reads the new values: 20 minutes shows as
                        ' 20:00, with the team label in size 20 red.
                        p.ToolStripMenuItem1.PerformClick()
                        Dim c = Programa.Forms.Contador
                        Assert.Equal("Rojos", c.lequipo1.Text)
                        Assert.Equal("20:00", c.cuenta.Text)
                        Assert.Equal(20, c.lequipo1.Font.Size)
                        Assert.Equal(Color.Red.ToArgb, c.lequipo1.ForeColor.ToArgb)
                        ' With direccion 1, Ctrl+R starts timerAdelante, so one tick turns 20:00
                        ' into 20:01.
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        Ui.Tic(c.timerAdelante)
                        Assert.Equal("20:01", c.cuenta.Text)
                    End Sub)
    End Sub

    <Fact>
    Sub MinutosVaciosMuestranElErrorYElCuadroSigueAbierto()
        Ui.Ejecutar(Sub()
                        Dim p = Ui.Principal()
                        Dim conf = Programa.Forms.Configuracion
                        Dim errores As List(Of String) = Nothing
                        Dim sigueAbierto As Boolean
                        Dim abiertos = Ui.ConDialogo(Sub() p.menuOpciones.PerformClick(),
                                                     Sub()
                                                         conf.minutosDefec.Text = ""
                                                         ' The nested ConDialogo catches the error box that
                                                         ' Aceptar shows; a count of one proves a single
                                                         ' message, which it then aborts.
                                                         errores = Ui.ConDialogo(Sub() conf.BtAceptar.PerformClick(), Sub() Return)
                                                         ' Visible is read inside the outer loop, before the
                                                         ' outer ConDialogo aborts the dialog.
                                                         sigueAbierto = conf.Visible
                                                     End Sub)
                        Assert.Equal(1, errores.Count)
                        Assert.True(sigueAbierto)
                        ' The outer list holding the dialog's caption means the dialog stayed open
                        ' until ConDialogo closed it.
                        Assert.Equal({"Configuración"}, abiertos)
                        Assert.Equal(0, minutos)
                    End Sub)
    End Sub

    <Fact>
    Sub CancelarNoCambiaNadaSalvoLoQueYaEligioUnCuadroDeLetra()
        Ui.Ejecutar(Sub()
                        Dim p = Ui.Principal()
                        Dim conf = Programa.Forms.Configuracion
                        ' This value is kept to show that Cancelar leaves the other styles
                        ' untouched.
                        Dim antes = lContador
                        Dim abiertos = Ui.ConDialogo(Sub() p.menuOpciones.PerformClick(),
                                                     Sub()
                                                         conf.confEquipo1.Text = "Otro"
                                                         conf.atras.Checked = True
                                                         conf.minutosDefec.Text = "10"
                                                         conf.DialogLetraEquipos.Font = New Font("Arial", 20, FontStyle.Italic)
                                                         conf.DialogLetraEquipos.Color = Color.Red
                                                         Dim cuadros = Ui.ConDialogo(Sub() conf.BtLetraEquipos.PerformClick(),
                                                                                     Sub()
                                                                                         ' The newest open form is taken to be the font box,
                                                                                         ' and clicking its accept button accepts the font
                                                                                         ' and colour set above.
                                                                                         Dim f = Application.OpenForms.Cast(Of Form).Last()
                                                                                         CType(f.AcceptButton, Button).PerformClick()
                                                                                     End Sub)
                                                         Assert.Empty(cuadros)
                                                         ' Once the font box is accepted, the field and
                                                         ' lEquipos hold the same font.
                                                         Assert.Equal(lEquipos.Split("|"c)(0), conf.letraEquipos.Text)
                                                         conf.Btcancelar.PerformClick()
                                                     End Sub)
                        Assert.Empty(abiertos)
                        Assert.False(conf.Visible)
                        Assert.Equal("Equipo A", Equipo1)
                        Assert.Equal(1, direccion)
                        Assert.Equal(0, minutos)
                        Assert.Equal(antes, lContador)
                        ' Only the style from the accepted font box survives Cancelar: size 20 and
                        ' red.
                        Dim letra = lEquipos.Split("|"c)
                        Assert.Equal(20, stringToFont(letra(0)).Size)
                        Assert.Equal(Color.Red.ToArgb.ToString(), letra(1))
                    End Sub)
    End Sub
End Class
