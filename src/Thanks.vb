''' <summary>
''' A form whose Cancel button only closes it.
''' </summary>
Public Class Thanks

    Dim intCheck As Integer

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
