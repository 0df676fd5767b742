Imports System.ComponentModel
Module Modulo
    Public Equipo1, Equipo2 As String
    ''' <summary>
    ''' Loaded by implicit conversion from tag text; a missing tag gives Nothing, which becomes 0.
    ''' </summary>
    Public direccion, minutos As Byte
    Public lEquipos, lMarcador, lPartes, lContador As String
    Public cPantalla, cMarcador As String
    ''' <summary>
    ''' Empty until LeerConfiguracion succeeds; writing from the empty string produces a file made
    ''' only of appended tags.
    ''' </summary>
    Public CadenaConfiguracion As String = ""
    Public EsDemo As Boolean

    Public Sub LeerConfiguracion()
        ' LEE LOS PARÁMETROS DEL .TXT Y EXTRAE LA MISCELÁNEA DE LA CONFIGURACIÓN

        Try
            ' If the file cannot be read, control goes straight to the message below and every
            ' field keeps its previous value.
            CadenaConfiguracion = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\config.txt")

            ' Extrae las cadenas válidas
            Equipo1 = ExtraeValorTag(CadenaConfiguracion, "Equipo1")
            Equipo2 = ExtraeValorTag(CadenaConfiguracion, "Equipo2")
            ' Text that is not a number from 0 to 255 raises an error here, so the tags after this
            ' one are left unread.
            direccion = ExtraeValorTag(CadenaConfiguracion, "direccion")
            minutos = ExtraeValorTag(CadenaConfiguracion, "minutos")
            lEquipos = ExtraeValorTag(CadenaConfiguracion, "lEquipos")
            lMarcador = ExtraeValorTag(CadenaConfiguracion, "lMarcador")
            cMarcador = ExtraeValorTag(CadenaConfiguracion, "cMarcador")
            lPartes = ExtraeValorTag(CadenaConfiguracion, "lPartes")
            lContador = ExtraeValorTag(CadenaConfiguracion, "lContador")
            cPantalla = ExtraeValorTag(CadenaConfiguracion, "cPantalla")
        Catch
            MsgBox("LeerConfiguracion - Error Nº: " & Err.Number & "  -  Descripción: " & Err.Description)
        End Try

    End Sub

    Public Sub EscribirConfiguracion()
        ' EDITA LOS CAMPOS NECESARIOS DEL .TXT Y LUEGO LO ESCRIBE

        Try
            ' Edita las cadenas usando los valores ya cargados en Modulo
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "Equipo1", Equipo1)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "Equipo2", Equipo2)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "direccion", direccion)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "minutos", minutos)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "lEquipos", lEquipos)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "lMarcador", lMarcador)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "cMarcador", cMarcador)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "lPartes", lPartes)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "lContador", lContador)
            CadenaConfiguracion = EditaValorTag(CadenaConfiguracion, "cPantalla", cPantalla)

            ' sobreescribe el archivo con la nueva configuración
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\config.txt", CadenaConfiguracion, False)
        Catch
            MsgBox("EscribirConfiguracion - Error Nº: " & Err.Number & "  -  Descripción: " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces only the first occurrence of the tag; with "&lt;minutos: 45&gt;" and value 20,
    ''' posIni is 11, posFin is 13, and the result is "&lt;minutos: 20&gt;".
    ''' </summary>
    Public Function EditaValorTag(ByVal CadenaTag As String, ByVal Etiqueta As String, ByVal ValorTag As String) As String
        'FUNCIÓN QUE EDITA EL CONTENIDO DE UNA ETIQUETA EN UNA BASE DE CODIFICACIÓN EN ETIQUETAS <ETIQUETA: VALOR> AL VALOR PROPORCIONADO
        Dim cadena As String
        Dim posIni, posFin As Integer
        Try
            cadena = "<" & Etiqueta & ": "
            If InStr(CadenaTag, cadena) > 0 Then
                posIni = InStr(CadenaTag, cadena) + cadena.Length
                posFin = InStr(posIni, CadenaTag, ">")
                If posFin = 0 Then
                    ' A tag with no ">" runs to the end of the text, and is closed here.
                    CadenaTag = CadenaTag & ">"
                    ' Pointing at the added ">" makes the Mid below keep only that bracket, so
                    ' everything after the label is replaced.
                    posFin = Len(CadenaTag)
                End If
                EditaValorTag = Left(CadenaTag, posIni - 1) & ValorTag & Mid(CadenaTag, posFin)
            Else
                EditaValorTag = CadenaTag & "<" & Etiqueta & ": " & ValorTag & ">"
            End If
        Catch
            EditaValorTag = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the text between the label and the next "&gt;"; for "&lt;Equipo1: Leones&gt;" posIni
    ''' is 11, posFin is 17 and Mid takes the 6 characters "Leones".
    ''' </summary>
    Public Function ExtraeValorTag(ByVal CadenaTag As String, ByVal Etiqueta As String) As Object
        'FUNCION QUE DEVUELVE EL VALOR DE UNA ETIQUETA EN UN CODIGO DE TIPO <ETIQUETA: VALOR>
        Dim cadena As String
        Dim posIni, posFin As Integer
        Try
            cadena = "<" & Etiqueta & ": "
            If InStr(CadenaTag, cadena) > 0 Then
                posIni = InStr(CadenaTag, cadena) + cadena.Length
                posFin = InStr(posIni, CadenaTag, ">")
                ' Without a closing ">" posFin is 0, the length goes negative, Mid raises an error
                ' and the Catch returns Nothing.
                ExtraeValorTag = Mid(CadenaTag, posIni, posFin - posIni)
            Else
                ExtraeValorTag = Nothing
            End If
        Catch
            ExtraeValorTag = Nothing
        End Try
    End Function

    Public Function fontToString(ByVal font As Font) As Object
        Dim converter As TypeConverter
        converter = TypeDescriptor.GetConverter(GetType(Font))
        fontToString = converter.ConvertToString(font)
        converter = Nothing
    End Function

    Public Function stringToFont(ByVal str As String) As Font
        Dim converter As TypeConverter
        converter = TypeDescriptor.GetConverter(GetType(Font))
        stringToFont = CType(converter.ConvertFromString(str), Font)
        converter = Nothing
    End Function

    Public Function GetColorNameFromColor(ByVal clr As Color, ByVal useSystemColors As Boolean) As String
        ' GetFields also returns the enum's value__ instance field; the IsLiteral test keeps just
        ' the named constants.
        Dim colors() As System.Reflection.FieldInfo = GetType(KnownColor).GetFields()

        For Each systemColor As System.Reflection.FieldInfo In colors
            If systemColor.IsLiteral Then
                ' KnownColor values 1 to 26 are system colors, so they are matched only when
                ' useSystemColors is True.
                If useSystemColors Or CType(systemColor.GetValue(Nothing), Integer) > 26 Then

                    Dim desktopColor As Color = Color.FromKnownColor(CType(systemColor.GetValue(Nothing), KnownColor))
                    ' Comparing ARGB values means the first known color in declaration order with
                    ' equal components wins.
                    If desktopColor.ToArgb = clr.ToArgb Then
                        Return systemColor.Name
                    End If

                End If

            End If
        Next
        Return clr.ToString
    End Function

    ''' <summary>
    ''' Writes each character code as at least three digits, padding codes below 100 with a zero, so
    ''' "Ad" becomes "065100" for CAsciiANombre to read back three digits at a time.
    ''' </summary>
    Public Function NombreACAscii(ByVal nombre As String) As String
        Dim i As Integer
        Dim codigoUI, codigoAscii As String
        NombreACAscii = ""
        For i = 0 To Len(nombre) - 1
            If Asc(nombre.Chars(i)) < 100 Then
                codigoUI = "0" & Asc(nombre.Chars(i))
            Else
                codigoUI = Asc(nombre.Chars(i))
            End If
            NombreACAscii = NombreACAscii & codigoUI
        Next
    End Function

    Private Function SplitOnLength(ByVal [record] As String, ByVal size As Integer) As String()
        Dim i As Integer, j As Integer
        ' The array gets CInt(length / size) + 1 slots; for "065100" and size 3 that is three, and
        ' the loop fills slot 0 with "065" and exits with i at 3.
        Dim results(CInt([record].Length / size)) As String, indice As Integer = 0
        For i = 0 To [record].Length - size - 1 Step size
          results(indice) = [record].Substring(i, size)
          indice = indice + 1
        Next
        ' The chunk from where the loop stopped is the final piece, here "100" in slot 1, leaving
        ' slot 2 as Nothing.
        results(indice) = [record].Substring(i, [record].Length - i)

        Return results
    End Function

    Public Function CAsciiANombre(ByVal codigo As String) As String
        Dim partes() As String
        Dim i As Integer
        CAsciiANombre = ""
        partes = SplitOnLength(codigo, 3)
        For i = 0 To partes.Length - 1
            If partes(i) IsNot Nothing Then
                ' Chr converts the digit text to its number, so "065" gives "A".
                CAsciiANombre = CAsciiANombre & Chr(partes(i))
            End If
        Next
    End Function

End Module
