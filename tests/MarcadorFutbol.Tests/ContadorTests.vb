''' <summary>
''' Tests the scoreboard's clock and keys. Ctrl+R starts a timer chosen by direccion: timerAdelante
''' counts up from minutos with seconds wrapping at 60, and timerAtras counts down and stops at
''' zero. Ctrl+P pauses and resumes from the shown time, and Ctrl+C stops the clock and opens MinSeg
''' to type a new time. Ctrl+1 and Ctrl+2 set the half, letter keys change goals, and Ctrl+S closes
''' the board. Keys and ticks are raised directly through Ui.Tecla and Ui.Tic, so no real time
''' passes.
''' </summary>
Public Class ContadorTests

    ''' <summary>Opens the scoreboard from the main window's menu with the given clock settings.</summary>
    Private Shared Function Abrir(dir As Byte, min As Byte) As Contador
        Dim p = Ui.Principal()
        ' These must be set after Principal, whose load would otherwise replace them with demo
        ' values.
        direccion = dir
        minutos = min
        p.ToolStripMenuItem1.PerformClick()
        Return Programa.Forms.Contador
    End Function

    <Fact>
    Sub HaciaAdelanteCuentaDesdeLosMinutosYPasaDe59AlMinutoSiguiente()
        Ui.Ejecutar(Sub()
                        Dim c = Abrir(1, 5)
                        ' Opening the board does not start the clock; it waits for Ctrl+R.
                        Assert.False(c.timerAdelante.Enabled)
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        Assert.Equal("05:00", c.cuenta.Text)
                        Assert.True(c.timerAdelante.Enabled)
                        Assert.False(c.timerAtras.Enabled)
                        Ui.Tic(c.timerAdelante)
                        Assert.Equal("05:01", c.cuenta.Text)
                        ' 58 ticks from 05:01 reach 05:59, and the next tick carries into 06:00.
                        Ui.Tic(c.timerAdelante, 58)
                        Assert.Equal("05:59", c.cuenta.Text)
                        Ui.Tic(c.timerAdelante)
                        Assert.Equal("06:00", c.cuenta.Text)
                        Ui.Tic(c.timerAdelante)
                        Assert.Equal("06:01", c.cuenta.Text)
                    End Sub)
    End Sub

    <Fact>
    Sub HaciaAtrasCuentaDesdeLosMinutosYSeParaEnCero()
        Ui.Ejecutar(Sub()
                        Dim c = Abrir(2, 1)
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        Assert.Equal("01:00", c.cuenta.Text)
                        Assert.True(c.timerAtras.Enabled)
                        Assert.False(c.timerAdelante.Enabled)
                        Ui.Tic(c.timerAtras)
                        Assert.Equal("00:59", c.cuenta.Text)
                        ' 59 ticks from 00:59 reach 00:00; a further tick keeps 00:00 and disables
                        ' the timer.
                        Ui.Tic(c.timerAtras, 59)
                        Assert.Equal("00:00", c.cuenta.Text)
                        Ui.Tic(c.timerAtras)
                        Assert.Equal("00:00", c.cuenta.Text)
                        Assert.False(c.timerAtras.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Sub CtrlPPausaYReanudaDesdeElTiempoMostrado()
        Ui.Ejecutar(Sub()
                        Dim c = Abrir(1, 0)
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        Ui.Tic(c.timerAdelante, 3)
                        Assert.Equal("00:03", c.cuenta.Text)
                        Ui.Tecla(c, Keys.Control Or Keys.P)
                        ' Raising OnTick on a stopped timer still runs its handler, so the
                        ' unchanged 00:03 shows the handler itself honours the pause.
                        Ui.Tic(c.timerAdelante)
                        Assert.Equal("00:03", c.cuenta.Text)
                        Assert.False(c.timerAdelante.Enabled)
                        Ui.Tecla(c, Keys.Control Or Keys.P)
                        Assert.True(c.timerAdelante.Enabled)
                        Ui.Tic(c.timerAdelante)
                        Assert.Equal("00:04", c.cuenta.Text)

                        ' Minutes are not limited to two digits: 99:00 plus 61 seconds shows as
                        ' 100:01.
                        c = Abrir(1, 99)
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        Ui.Tic(c.timerAdelante, 61)
                        Assert.Equal("100:01", c.cuenta.Text)
                        ' Pausing and resuming back to back resumes from 100:01.
                        Ui.Tecla(c, Keys.Control Or Keys.P)
                        Ui.Tecla(c, Keys.Control Or Keys.P)
                        Ui.Tic(c.timerAdelante)
                        Assert.Equal("100:02", c.cuenta.Text)

                        c = Abrir(2, 10)
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        ' Counting down from 10:00, two ticks leave 09:58 at the pause.
                        Ui.Tic(c.timerAtras, 2)
                        Ui.Tecla(c, Keys.Control Or Keys.P)
                        Assert.False(c.timerAtras.Enabled)
                        Assert.Equal("09:58", c.cuenta.Text)
                        Ui.Tecla(c, Keys.Control Or Keys.P)
                        Ui.Tic(c.timerAtras)
                        Assert.Equal("09:57", c.cuenta.Text)
                    End Sub)
    End Sub

    <Fact>
    Sub CtrlCPideElTiempoYElRelojSigueDesdeEl()
        Ui.Ejecutar(Sub()
                        Dim c = Abrir(2, 45)
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        ' One tick from 45:00 leaves 44:59.
                        Ui.Tic(c.timerAtras)
                        Ui.Tecla(c, Keys.Control Or Keys.C)
                        Assert.False(c.timerAtras.Enabled)
                        Dim m = Programa.Forms.MinSeg
                        Assert.True(m.Visible)
                        ' 75 seconds is out of range, so Return keeps 44:59 on the board, keeps
                        ' the box open and drops the 75 from the field.
                        m.datos.Text = "12:75"
                        Ui.Lanzar(m.datos, "OnKeyDown", New KeyEventArgs(Keys.Return))
                        Assert.Equal("44:59", c.cuenta.Text)
                        Assert.StartsWith("12", m.datos.Text)
                        Assert.DoesNotContain("75", m.datos.Text)
                        Assert.True(m.Visible)
                        m.datos.Text = "12:30"
                        Ui.Lanzar(m.datos, "OnKeyDown", New KeyEventArgs(Keys.Return))
                        Assert.Equal("12:30", c.cuenta.Text)
                        Assert.True(m.IsDisposed)
                        ' Ctrl+R restarts from the entered 12:30, not from minutos, so one tick
                        ' gives 12:29.
                        Ui.Tecla(c, Keys.Control Or Keys.R)
                        Ui.Tic(c.timerAtras)
                        Assert.Equal("12:29", c.cuenta.Text)

                        Ui.Tecla(c, Keys.Control Or Keys.C)
                        m = Programa.Forms.MinSeg
                        m.datos.Text = "20:00"
                        ' Escape closes the box without applying 20:00.
                        Ui.Lanzar(m.datos, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                        Assert.True(m.IsDisposed)
                        Assert.Equal("12:29", c.cuenta.Text)
                        ' The clock stopped by Ctrl+C is resumed by Ctrl+P from 12:29.
                        Ui.Tecla(c, Keys.Control Or Keys.P)
                        Ui.Tic(c.timerAtras)
                        Assert.Equal("12:28", c.cuenta.Text)
                    End Sub)
    End Sub

    <Fact>
    Sub TeclasDeParteGolesYCierre()
        Ui.Ejecutar(Sub()
                        Dim c = Abrir(1, 0)
                        Ui.Tecla(c, Keys.Control Or Keys.D2)
                        Assert.Equal("2ª Parte", c.partes.Text)
                        Ui.Tecla(c, Keys.Control Or Keys.D1)
                        Assert.Equal("1ª Parte", c.partes.Text)
                        ' Q adds a goal to team 1, A takes one away and O adds one to team 2:
                        ' Q,Q,A,O gives 1 to 1.
                        For Each k In {Keys.Q, Keys.Q, Keys.A, Keys.O}
                            Ui.Tecla(c, k)
                        Next
                        Assert.Equal("1", c.marcador1.Text)
                        Assert.Equal("1", c.marcador2.Text)
                        ' Scores stop at zero: A,A takes 1 to 0 and holds it there, and L,L does
                        ' the same for team 2.
                        For Each k In {Keys.A, Keys.A, Keys.L, Keys.L}
                            Ui.Tecla(c, k)
                        Next
                        Assert.Equal("0", c.marcador1.Text)
                        Assert.Equal("0", c.marcador2.Text)
                        Ui.Tecla(c, Keys.Control Or Keys.S)
                        Assert.True(c.IsDisposed)
                    End Sub)
    End Sub
End Class
