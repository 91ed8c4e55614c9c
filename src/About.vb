''' <summary>
''' A window that closes itself when its OK button is clicked.
''' </summary>
Public Class About

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Me.Close()
    End Sub

End Class
