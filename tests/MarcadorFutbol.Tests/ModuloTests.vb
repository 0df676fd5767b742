''' <summary>
''' Tests the configuration module. It checks writing and reading config.txt in licensed mode and
''' the "&lt;name: value&gt;" tag helpers. It also checks the conversion between names and runs of
''' three-digit character codes.
''' </summary>
Public Class ModuloTests

    <Fact>
    Sub ConfigTxtSeEscribeYSeLeeEnElModoConLicencia()
        Ui.Ejecutar(Sub()
                        Ui.Principal()
                        Dim ruta = Application.StartupPath & "\config.txt"
                        ' Licensed mode enables the file; Finally deletes the file and restores
                        ' demo mode so later tests start as usual.
                        EsDemo = False
                        Try
                            ' The minutos tag already in the string is rewritten to 40, and
                            ' missing tags are appended after it.
                            CadenaConfiguracion = "Marcador <minutos: 90> fin"
                            Equipo1 = "Casa"
                            Equipo2 = "Fuera"
                            direccion = 2
                            minutos = 40
                            cMarcador = ""
                            EscribirConfiguracion()
                            Dim texto = IO.File.ReadAllText(ruta)
                            Assert.StartsWith("Marcador <minutos: 40> fin<Equipo1: Casa><Equipo2: Fuera><direccion: 2>", texto)
                            ' The styles are kept, cleared and compared after reading to show that
                            ' the file restores them too.
                            Dim estilos = {lEquipos, lMarcador, lPartes, lContador, cPantalla}
                            Equipo1 = Nothing
                            Equipo2 = Nothing
                            direccion = 0
                            minutos = 0
                            lEquipos = Nothing
                            lMarcador = Nothing
                            lPartes = Nothing
                            lContador = Nothing
                            cPantalla = Nothing
                            LeerConfiguracion()
                            Assert.Equal("Casa", Equipo1)
                            Assert.Equal("Fuera", Equipo2)
                            Assert.Equal(2, direccion)
                            Assert.Equal(40, minutos)
                            Assert.Equal(estilos, {lEquipos, lMarcador, lPartes, lContador, cPantalla})

                            IO.File.Delete(ruta)
                            ' With the file gone, reading shows exactly one error box and leaves
                            ' the values as they were.
                            Dim errores = Ui.ConDialogo(AddressOf LeerConfiguracion, Sub() Return)
                            Assert.Equal(1, errores.Count)
                            Assert.Equal("Casa", Equipo1)
                        Finally
                            IO.File.Delete(ruta)
                            EsDemo = True
                        End Try
                    End Sub)
    End Sub

    <Fact>
    Sub EtiquetasSeLeenYSeEditan()
        Dim cadena = "<Equipo1: Casa><minutos: 45>"
        Assert.Equal("45", ExtraeValorTag(cadena, "minutos"))
        Assert.Null(ExtraeValorTag(cadena, "Equipo2"))
        ' A tag without its closing '>' is not found.
        Assert.Null(ExtraeValorTag("<minutos: 45", "minutos"))
        Assert.Equal("<Equipo1: Casa><minutos: 40>", EditaValorTag(cadena, "minutos", "40"))
        Assert.Equal(cadena & "<Equipo2: Fuera>", EditaValorTag(cadena, "Equipo2", "Fuera"))
        ' Editing an unclosed tag replaces it with a complete one.
        Assert.Equal("<minutos: 40>", EditaValorTag("<minutos: 45", "minutos", "40"))
    End Sub

    <Fact>
    Sub NombresEnCodigosDeTresCifras()
        ' Each character becomes its ASCII code padded to three digits: 'A' is 065 and 'b' is 098.
        Assert.Equal("065098", NombreACAscii("Ab"))
        Assert.Equal("080101112101032122", NombreACAscii("Pepe z"))
        Assert.Equal("Ab", CAsciiANombre("065098"))
        Assert.Equal("Pepe z", CAsciiANombre(NombreACAscii("Pepe z")))
    End Sub
End Class
