''' <summary>
''' Tests the main window. It checks the demo settings put in place at startup, the modal about box,
''' and the demo's three-minute timer that closes the scoreboard and shows Prueba. It also checks
''' that the help PDFs are copied beside the program and that starting the scoreboard applies the
''' module's texts, fonts and colours.
''' </summary>
Public Class PrincipalTests

    ''' <summary>
    ''' A style is "font|argb": exactly two parts, with the font decoded by stringToFont and the
    ''' colour as integer text.
    ''' </summary>
    Private Shared Sub EsEstilo(estilo As String, tamaño As Single, argb As Integer)
        Dim partes = estilo.Split("|"c)
        Assert.Equal(2, partes.Length)
        Dim f = stringToFont(partes(0))
        Assert.Equal(tamaño, f.Size)
        ' Every demo style is expected to be bold.
        Assert.True(f.Bold)
        Assert.Equal(argb.ToString(), partes(1))
    End Sub

    <Fact>
    Sub PrincipalArrancaEnModoDemostracion()
        Ui.Ejecutar(Sub()
                        Dim p = Ui.Principal()
                        Assert.Equal("TS Marcador Fútbol", p.Text)
                        Assert.Equal("Versión Demostración", p.licencia.Text)
                        Assert.True(EsDemo)
                        Assert.Equal("Equipo A", Equipo1)
                        Assert.Equal("Equipo B", Equipo2)
                        Assert.Equal(1, direccion)
                        Assert.Equal(0, minutos)
                        ' Demo styles are yellow, at size 12 for teams and score, 11 for halves
                        ' and 22 for the clock.
                        EsEstilo(lEquipos, 12, Color.Yellow.ToArgb)
                        EsEstilo(lMarcador, 12, Color.Yellow.ToArgb)
                        EsEstilo(lPartes, 11, Color.Yellow.ToArgb)
                        EsEstilo(lContador, 22, Color.Yellow.ToArgb)
                        Assert.Equal(CStr(Color.Black.ToArgb), cPantalla)
                    End Sub)
    End Sub

    <Fact>
    Sub AcercaDeSeMuestraYAceptarLoCierra()
        Ui.Ejecutar(Sub()
                        Dim p = Ui.Principal()
                        Dim a = Programa.Forms.Acercade
                        Dim textos As String = ""
                        Dim modal As Boolean
                        Dim abiertos = Ui.ConDialogo(Sub() p.AcercaDeTSMarcadorFútbolToolStripMenuItem.PerformClick(),
                                                     Sub()
                                                         ' Read inside the box's loop, while it is still
                                                         ' shown.
                                                         modal = a.Visible AndAlso a.Modal
                                                         textos = String.Join("/", a.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                                         CType(a.AcceptButton, Button).PerformClick()
                                                     End Sub)
                        Assert.True(modal)
                        Assert.Contains("TS Marcador Fútbol 1.0", textos)
                        Assert.Contains("Versión para fútbol, balonmano y fútbol sala", textos)
                        Assert.Contains("marcador@empresa.example", textos)
                        ' An empty list means the accept button closed the about box by itself.
                        Assert.Empty(abiertos)
                        Assert.False(a.Visible)
                        Assert.True(p.Visible)
                    End Sub)
    End Sub

    <Fact>
    Sub LosTresMinutosDeLaDemoCierranElMarcadorYMuestranPrueba()
        Ui.Ejecutar(Sub()
                        Dim p = Ui.Principal()
                        p.ToolStripMenuItem1.PerformClick()
                        Dim c = Programa.Forms.Contador
                        Assert.True(c.timer3Minutos.Enabled)
                        ' 180000 ms is the demo's three minutes.
                        Assert.Equal(180000, c.timer3Minutos.Interval)
                        Dim texto As String = ""
                        Dim cerrado As Boolean
                        ' The tick is raised inside ConDialogo because its handler shows Prueba
                        ' modally and would otherwise block.
                        Dim abiertos = Ui.ConDialogo(Sub() Ui.Tic(c.timer3Minutos),
                                                     Sub()
                                                         Dim prueba = Programa.Forms.Prueba
                                                         ' The scoreboard is already disposed while Prueba is
                                                         ' showing.
                                                         cerrado = c.IsDisposed
                                                         Assert.True(prueba.Visible AndAlso prueba.Modal)
                                                         texto = prueba.Label1.Text
                                                         CType(prueba.AcceptButton, Button).PerformClick()
                                                     End Sub)
                        Assert.True(cerrado)
                        Assert.Contains("3 minutos", texto)
                        Assert.Contains("marcador@empresa.example", texto)
                        Assert.Empty(abiertos)
                        Assert.True(p.Visible)
                    End Sub)
    End Sub

    <Fact>
    Sub LosPdfDeAyudaEstanJuntoAlPrograma()
        ' CodeBase is turned into a local path to find the folder the program assembly came from.
        Dim carpeta = IO.Path.GetDirectoryName(New Uri(GetType(principal).Assembly.CodeBase).LocalPath)
        For Each nombre In {"Ayuda.pdf", "Caracteristicas.pdf"}
            Dim datos = IO.File.ReadAllBytes(IO.Path.Combine(carpeta, nombre))
            ' Each PDF must start with the "%PDF-" header.
            Assert.Equal("%PDF-", Text.Encoding.ASCII.GetString(datos, 0, 5))
        Next
    End Sub

    <Fact>
    Sub IniciarMarcadorAbreElContadorConLaConfiguracion()
        Ui.Ejecutar(Sub()
                        Dim p = Ui.Principal()
                        ' Values are set after Principal so its load does not replace them, and
                        ' before the click so the board reads them.
                        minutos = 45
                        lEquipos = fontToString(New Font("Arial", 14, FontStyle.Bold)) & "|" & Color.Red.ToArgb
                        lContador = fontToString(New Font("Arial", 30, FontStyle.Bold)) & "|" & Color.Lime.ToArgb
                        lMarcador = fontToString(New Font("Arial", 16, FontStyle.Bold)) & "|" & Color.Blue.ToArgb
                        lPartes = fontToString(New Font("Arial", 10, FontStyle.Bold)) & "|" & Color.White.ToArgb
                        cPantalla = CStr(Color.Navy.ToArgb)
                        p.ToolStripMenuItem1.PerformClick()
                        Dim c = Programa.Forms.Contador
                        Assert.True(c.Visible)
                        Assert.Equal("Equipo A", c.lequipo1.Text)
                        Assert.Equal("Equipo B", c.lequipo2.Text)
                        Assert.Equal("0", c.marcador1.Text)
                        Assert.Equal("0", c.marcador2.Text)
                        Assert.Equal("1ª Parte", c.partes.Text)
                        Assert.Equal("45:00", c.cuenta.Text)
                        ' Both team labels share the lEquipos style, so checking lequipo2 covers
                        ' the second label too.
                        Assert.Equal(14, c.lequipo2.Font.Size)
                        Assert.Equal(Color.Red.ToArgb, c.lequipo2.ForeColor.ToArgb)
                        Assert.Equal(30, c.cuenta.Font.Size)
                        Assert.Equal(Color.Lime.ToArgb, c.cuenta.ForeColor.ToArgb)
                        Assert.Equal(16, c.marcador2.Font.Size)
                        Assert.Equal(Color.Blue.ToArgb, c.marcador2.ForeColor.ToArgb)
                        Assert.Equal(10, c.partes.Font.Size)
                        Assert.Equal(Color.White.ToArgb, c.partes.ForeColor.ToArgb)
                        Assert.Equal(Color.Navy.ToArgb, c.BackColor.ToArgb)
                        ' The message starts visible and one 5000 ms tick of timerSegundos hides
                        ' it.
                        Assert.True(c.mensaje.Visible)
                        Assert.Equal(5000, c.timerSegundos.Interval)
                        Ui.Tic(c.timerSegundos)
                        Assert.False(c.mensaje.Visible)
                    End Sub)
    End Sub
End Class
