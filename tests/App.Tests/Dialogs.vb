''' <summary>
''' Runs an action that may show message boxes, closes each one as it appears and hands back
''' what they said, as "caption: text" (Mono keeps the text in the box's msgbox_text field).
''' </summary>
Module Dialogs
    Function Answered(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType().Name.Contains("MessageBox") Then
                        Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen.Add(f.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(f))))
                        f.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Shows the settings dialog, lets a test set its controls, then presses OK.</summary>
    Function Confirm(ByVal setUp As Action(Of DoDeletePage.Setting)) As List(Of String)
        Dim dlg As New DoDeletePage.Setting()
        dlg.Show()
        setUp(dlg)
        Dim seen = Answered(Sub() dlg.btnOk.PerformClick())
        dlg.Dispose()
        Return seen
    End Function
End Module
