' Lets the user drag the form by holding the left mouse button on its header, so the form follows
' the cursor.
Partial Public Class Konfig
    Inherits System.Windows.Forms.Form

    Private Sub SetupHeader_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SetupHeader.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Dim tmp As Point = Windows.Forms.Control.MousePosition
            ' Control.MousePosition is in screen coordinates, so shifting it by mouseOffset gives
            ' the form's new top-left Location.
            tmp.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = tmp
        End If
    End Sub

End Class
