''' <summary>
''' Answers the modal dialogs and message boxes that a test's action opens: each modal form that
''' shows is handed to the next answer, in order; one that no answer is left for is cancelled.
''' </summary>
Friend Module Modal

    ''' <summary>Runs action on the UI thread and returns the modal forms it showed, by type name.</summary>
    Function Answer(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Dim timers As New List(Of Timer)
        Dim watch As Action = Nothing
        ' A timer does not tick again while its own Tick runs, so each answer is watched over by a
        ' new timer that answers the modal forms it opens in turn.
        watch = Sub()
                    Dim timer As New Timer With {.Interval = 100}
                    timers.Add(timer)
                    AddHandler timer.Tick,
                        Sub()
                            For Each f As Form In Application.OpenForms
                                If f.Modal AndAlso f.Visible AndAlso handled.Add(f) Then
                                    seen.Add(f.GetType().Name)
                                    ' A dialog shown again (default instances are reused) is answered again.
                                    Dim shown As Form = f
                                    Dim forget As EventHandler = Nothing
                                    forget = Sub()
                                                 handled.Remove(shown)
                                                 RemoveHandler shown.VisibleChanged, forget
                                             End Sub
                                    AddHandler f.VisibleChanged, forget
                                    timer.Stop()
                                    watch()
                                    If queue.Count > 0 Then
                                        queue.Dequeue()(f)
                                    Else
                                        f.DialogResult = DialogResult.Cancel
                                    End If
                                    Exit For
                                End If
                            Next
                        End Sub
                    timer.Start()
                End Sub
        watch()
        action()
        For Each timer As Timer In timers
            timer.Dispose()
        Next
        Application.DoEvents()
        Return seen
    End Function

    ''' <summary>Types a path into a file dialog and accepts it.</summary>
    Function FileName(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Dim box As ComboBox = Controls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   box.Text = path
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Every control on a form, nested ones included.</summary>
    Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>The text of a message box (Mono draws it itself and keeps it in a field).</summary>
    Function MessageText(ByVal f As Form) As String
        Return CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
    End Function

    ''' <summary>Closes a message box with the given answer.</summary>
    Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

End Module
