Public Class SPLASH

    Private Sub SPLASH_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If My.Settings.LIC = "" Then
            License_12.ShowDialog(Me)
            If Not Timer.Enabled Then Close()
        Else
            Timer.Start()
        End If
    End Sub

    ''' <summary>
    ''' A stored licence passes when it decrypts, its first three fields are this machine's as a trial
    ''' licence made here now would hold them, and its end date is "4ever" or not yet past.
    ''' </summary>
    Function CheckLicense() As Boolean
        Try
            Dim LIC As String = UC_License.DecryptString(My.Settings.LIC)
            Dim machine As New License_12
            machine.Trial_License()
            Dim here As String = UC_License.DecryptString(machine.str_license)
            machine.Dispose()
            For i As Int16 = 1 To 3
                If UC_License.Get_License(i, LIC) <> UC_License.Get_License(i, here) Then Return False
            Next
            Dim tgl_selesai As String = UC_License.Get_License(5, LIC)
            Return tgl_selesai = "4ever" OrElse CDate(tgl_selesai) >= Today
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Timer.Stop()
        If CheckLicense() Then
            Login.Show()
            Hide()
        Else
            MsgBox("Your license is invalid or has expired", MsgBoxStyle.Critical, "License")
            License_12.rb_Trial.Enabled = False
            License_12.ShowDialog(Me)
            If Not Timer.Enabled Then Close()
        End If
    End Sub
End Class
