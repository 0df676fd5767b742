<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread, as the program runs on one: the default instances of My.Forms
''' belong to the thread that makes them.
''' </summary>
Module Ui
    Private ReadOnly cola As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly hilo As Thread = Arrancar()

    Private Function Arrancar() As Thread
        Dim h As New Thread(Sub()
                                For Each a In cola.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        h.IsBackground = True
        h.SetApartmentState(ApartmentState.STA)
        h.Start()
        Return h
    End Function

    Sub Ejecutar(accion As Action)
        Dim fallo As ExceptionDispatchInfo = Nothing
        Dim hecho As New ManualResetEventSlim()
        cola.Add(Sub()
                     Try
                         accion()
                     Catch ex As Exception
                         fallo = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     hecho.Set()
                 End Sub)
        If Not hecho.Wait(60000) Then Throw New TimeoutException("La prueba no terminó")
        If fallo IsNot Nothing Then fallo.Throw()
    End Sub

    ''' <summary>
    ''' Calls abrir, which shows a modal box, and runs mientras inside that box's loop. Any modal
    ''' box opened since abrir that mientras leaves open is closed; returns their captions.
    ''' </summary>
    Function ConDialogo(abrir As Action, mientras As Action) As List(Of String)
        Dim abiertos As New List(Of String)
        Dim fallo As ExceptionDispatchInfo = Nothing
        Dim ya = Application.OpenForms.Cast(Of Form).ToList()
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Try
                                   mientras()
                               Catch ex As Exception
                                   fallo = ExceptionDispatchInfo.Capture(ex)
                               End Try
                               For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not ya.Contains(x) AndAlso x.Modal AndAlso x.Visible AndAlso x.DialogResult = DialogResult.None).ToList()
                                   abiertos.Add(f.Text)
                                   f.DialogResult = DialogResult.Abort
                               Next
                           End Sub
        t.Start()
        abrir()
        t.Dispose()
        If fallo IsNot Nothing Then fallo.Throw()
        Return abiertos
    End Function

    ''' <summary>Raises a protected event method (OnKeyUp, OnTick...) as the control itself would.</summary>
    Sub Lanzar(objeto As Object, metodo As String, args As EventArgs)
        objeto.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(objeto, {args})
    End Sub

    Sub Tecla(f As Control, teclas As Keys)
        Lanzar(f, "OnKeyUp", New KeyEventArgs(teclas))
    End Sub

    Sub Tic(t As Windows.Forms.Timer, Optional veces As Integer = 1)
        For i = 1 To veces
            Lanzar(t, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Closes what earlier tests left open and opens a new main window, whose Load puts
    ''' the demo settings into Modulo.</summary>
    Function Principal() As principal
        With Programa.Forms
            .MinSeg = Nothing
            .Contador = Nothing
            .Configuracion = Nothing
            .principal = Nothing
            .principal.Show()
            Return .principal
        End With
    End Function
End Module
