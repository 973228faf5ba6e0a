''' <summary>
''' Lets the left mouse button drag the borderless bar.
''' </summary>
Public Class WindowDragHandler

    Private _grip As Point

    Public Sub HookMouseEvents()
        AddHandler Barre.MouseDown, AddressOf Grip
        AddHandler Barre.MouseMove, AddressOf Drag
    End Sub

    Private Sub Grip(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then _grip = e.Location
    End Sub

    Private Sub Drag(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            Barre.Location = New Point(Barre.Left + e.X - _grip.X, Barre.Top + e.Y - _grip.Y)
        End If
    End Sub

End Class
