''' <summary>
''' Each button creates a new page control on every click and passes it to gotoPage: UC_User,
''' UC_Log, UC_Setting or UC_License.
''' </summary>
Public Class UC_MasterData

    Private Sub btnUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUser.Click
        gotoPage(New UC_User)
    End Sub

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        gotoPage(New UC_Log)
    End Sub

    Private Sub btnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetting.Click
        gotoPage(New UC_Setting)
    End Sub

    Private Sub btnLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLicense.Click
        gotoPage(New UC_License)
    End Sub
End Class
