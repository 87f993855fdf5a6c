''' <summary>
''' Changes the password in steps: all three boxes must be filled, c_Setting.CheckPassword must
''' return "OK" for the old password, and the new and confirm boxes must match before ChangePassword
''' runs; success logs, reopens Login with cleared boxes, and closes this form and menu_utama.
''' </summary>
Public Class Change_Password
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtConfirm.Text = "" Or txtNew.Text = "" Or txtOld.Text = "" Then
            MsgBox("Please Complete the field", MsgBoxStyle.Exclamation, "Warning")
        Else
            Dim cPass As New c_Setting
            Dim HasilCheck As String = cPass.CheckPassword(txtOld.Text)
            ' Any result other than exactly "OK" shows the same "Incorrect Password" message as a
            ' new/confirm mismatch.
            If HasilCheck = "OK" Then
                If txtNew.Text <> txtConfirm.Text Then
                    MsgBox("Incorrect Password", MsgBoxStyle.Exclamation, "Warning")
                Else
                    Dim hasil As String = cPass.ChangePassword(txtNew.Text)
                    ' Success is recognised only by this exact returned text; any other text is
                    ' shown as a warning and the forms stay open.
                    If hasil = "Change Password Success" Then
                        MsgBox(hasil, MsgBoxStyle.Information, "")
                        Call WriteLog("Change Password", "Change Password Success")
                        Login.Show()
                        Login.TXTName.Clear()
                        Login.TXTPass.Clear()
                        Me.Close()
                        menu_utama.Close()
                    Else
                        MsgBox(hasil, MsgBoxStyle.Exclamation, "Warning")
                    End If
                End If
            Else
                MsgBox("Incorrect Password", MsgBoxStyle.Exclamation, "Warning")
            End If
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
