''' <summary>
''' Accepts an mm:ss time from datos: Enter on five characters with seconds below 60 copies it to
''' Contador.cuenta and closes, while larger seconds cut the text back to two characters; Escape
''' closes.
''' </summary>
Public Class MinSeg
    Private Sub datos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles datos.KeyDown
        Dim mSeg As String

        mSeg = datos.Text

        ' Aceptamos mm:ss
        If e.KeyData = Keys.Return And Len(mSeg) = 5 Then
            If CByte(Mid(mSeg, 4, 2)) < 60 Then
                Contador.cuenta.Text = datos.Text
                Me.Close()
            Else
                datos.Text = Microsoft.VisualBasic.Left(datos.Text, 2)
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
End Class
