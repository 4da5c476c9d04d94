Namespace PRIMA
''' <summary>
''' Runs a call that shows message boxes, closing each box it shows so that the call returns.
''' </summary>
Module Boxes
    ''' <summary>
    ''' Runs action on the calling thread while a background thread checks every 50 ms and closes
    ''' each open form it has not closed yet. shown is set in the Finally block, so it holds the
    ''' count of closed forms even when action throws.
    ''' </summary>
    Function CloseBoxes(Of T)(ByVal action As Func(Of T), ByRef shown As Integer) As T
        Dim closed As New HashSet(Of Form)
        Dim done As Boolean = False
        Dim closer As New Threading.Thread(
            Sub()
                Do Until done
                    Try
                        ' The ToArray snapshot lets forms close without disturbing the loop. An
                        ' InvalidOperationException during a pass is caught, and that pass is
                        ' retried after the sleep.
                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                            If Not closed.Contains(f) AndAlso f.IsHandleCreated Then
                                f.Invoke(New MethodInvoker(AddressOf f.Close))
                                closed.Add(f)
                            End If
                        Next
                    Catch ex As InvalidOperationException
                    End Try
                    Threading.Thread.Sleep(50)
                Loop
            End Sub)
        closer.Start()
        Try
            Return action()
        Finally
            ' done must be set before Join, or the closer loop never ends. Join makes closed final
            ' before it is counted.
            done = True
            closer.Join()
            shown = closed.Count
        End Try
    End Function
End Module
End Namespace
