''' <summary>
''' Runs every test on one thread, as the program runs its windows on one thread, so the
''' default instances of My.Forms are the ones the forms themselves reach.
''' </summary>
Friend Module Ui

    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly worker As New System.Threading.Thread(
        Sub()
            For Each item In work.GetConsumingEnumerable()
                item()
            Next
        End Sub) With {.IsBackground = True}

    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Using done As New System.Threading.ManualResetEventSlim()
            SyncLock work
                If Not worker.IsAlive Then worker.Start()
            End SyncLock
            work.Add(Sub()
                         Try
                             Index_Assistent.My.Settings.Reset()
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                 f.Close()
                             Next
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs the action, closes the message box it shows and returns that box's text, or Nothing
    ''' when none was shown. Reads the text of Mono's message box window.
    ''' </summary>
    Function Answer(action As Action) As String
        Dim text As String = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms
                        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If field IsNot Nothing Then
                            text = CStr(field.GetValue(f))
                            f.Close()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function

End Module
