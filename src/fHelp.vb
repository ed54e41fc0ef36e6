''' <summary>
''' Read-only help on using the label generator.
''' </summary>
Public Class fHelp

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
