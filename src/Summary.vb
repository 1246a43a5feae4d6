''' <summary>
''' A form whose only coded behavior is closing itself when its close button is clicked.
''' </summary>
Public Class Summary


    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
