''' <summary>
''' Shown by Print Labels when the copy is not licensed: how to licence it.
''' </summary>
Public Class Register

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
