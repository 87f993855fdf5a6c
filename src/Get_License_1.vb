''' <summary>
''' Shows the licence string stored in settings in a text box when loaded; the button only closes
''' the form.
''' </summary>
Public Class Get_License_1

    Private Sub Get_License_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtLicense.Text = My.Settings.LIC
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
