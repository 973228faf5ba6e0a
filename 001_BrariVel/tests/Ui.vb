Imports System.Reflection

' Helpers shared by the tests of both programs: user actions and timers reach the forms' own
' handlers through the controls' protected On... methods, as Windows Forms raises them.
Module Ui

    Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    ' Runs the action, closes the modal message box it opens and returns what the box said
    ' (Mono's message box keeps its text in msgbox_text).
    Function Answer(ByVal action As Action) As String
        Dim said As String = Nothing
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                        said = CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box))
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        action()
        closer.Dispose()
        Return said
    End Function

End Module
