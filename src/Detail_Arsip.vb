''' <summary>
''' Form that closes itself when its close button is clicked; loading runs no code.
''' </summary>
Public Class Detail_Arsip

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub Detail_Arsip_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
