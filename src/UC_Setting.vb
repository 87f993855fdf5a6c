''' <summary>
''' A settings screen that shows record counts, lets the user choose and save a directory path, and
''' clears all archives, users or logs. On load it fills the path box from c_entry.GetPath and calls
''' GetCount, which builds a new c_Setting and writes each count into its label. Each delete handler
''' asks for a Yes/No confirmation first. It then compares the returned string exactly with "Delete
''' Success", and only on that match does it write a log entry and refresh the counts. Any other
''' text is shown as an error. Save and Back both leave the screen through Clear.
''' </summary>
Public Class UC_Setting
    Public Sub GetCount()
        Dim Setting As New c_Setting

        lblCountArchive.Text = Setting.GetCount_Archive & " Archives"
        lblCountUser.Text = Setting.GetCount_User & " Users"
        lblCountLog.Text = Setting.GetCount_log & " Logs"
    End Sub
    Private Sub UC_Setting_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LBLTitle.Text = "Setting"

        Dim entry As New c_entry

        txtDirectory.Text = entry.GetPath

        GetCount()
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        ' Browsing only changes the text box, and nothing is stored until Save is clicked.
        ' Answering No, or cancelling the folder dialog, leaves the current path untouched.
        If MessageBox.Show("Change directory path take effect to archive directory. Are you sure want to continue ?" + vbNewLine + vbNewLine + "Please contact support@vendor.example if you want to change.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtDirectory.Text = FolderBrowserDialog1.SelectedPath
            End If
        End If
    End Sub

    Private Sub btnArchive_Click(sender As System.Object, e As System.EventArgs) Handles btnArchive.Click
        If MessageBox.Show("This action will delete all archives. Are you sure want to continue ?" + vbNewLine + vbNewLine + "Please contact support@vendor.example if you want to change.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            Dim Setting As New c_Setting

            Dim res As String = Setting.DeleteArchive

            ' Success is recognised only by this exact text. Any other result, even a differently
            ' worded success, is shown with the critical icon, and the counts are not refreshed.
            If res = "Delete Success" Then
                MsgBox(res, vbInformation, "")
                WriteLog("Setting", "Delete Archive Success")
                GetCount()
            Else
                MsgBox(res, vbCritical, "")
            End If
        End If
    End Sub

    Private Sub btnUser_Click(sender As System.Object, e As System.EventArgs) Handles btnUser.Click
        If MessageBox.Show("This action will delete all users. Are you sure want to continue ?" + vbNewLine + vbNewLine + "Please contact support@vendor.example if you want to change.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            Dim Setting As New c_Setting

            ' Unlike the archive and log deletes, this call passes an argument, the Username value
            ' held in My.Settings.
            Dim res As String = Setting.DeleteUser(My.Settings.Username)

            If res = "Delete Success" Then
                MsgBox(res, vbInformation, "")
                WriteLog("Setting", "Delete User Success")
                GetCount()
            Else
                MsgBox(res, vbCritical, "")
            End If
        End If
    End Sub

    Private Sub btnLog_Click(sender As System.Object, e As System.EventArgs) Handles btnLog.Click
        If MessageBox.Show("This action will delete all logs. Are you sure want to continue ?" + vbNewLine + vbNewLine + "Please contact support@vendor.example if you want to change.", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            Dim Setting As New c_Setting

            Dim res As String = Setting.DeleteLog

            If res = "Delete Success" Then
                MsgBox(res, vbInformation, "")
                WriteLog("Setting", "Delete Log Success")
                GetCount()
            Else
                MsgBox(res, vbCritical, "")
            End If
        End If
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        ' Only a completely empty box is rejected here. A path of just spaces still goes on to
        ' SaveSetting.
        If txtDirectory.Text = "" Then
            MsgBox("Directory is empty", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        Dim Setting As New c_Setting

        Dim res As String = Setting.SaveSetting(txtDirectory.Text)

        ' The success text for saving is "Saving Success", not "Delete Success". The counts are
        ' not refreshed, because Clear navigates away straight after.
        If res = "Saving Success" Then
            MsgBox(res, vbInformation, "")
            WriteLog("Setting", "Save Setting Success")
            Clear()
        Else
            MsgBox(res, vbCritical, "")
        End If
    End Sub

    Private Sub btnBack_Click(sender As System.Object, e As System.EventArgs) Handles btnBack.Click
        Clear()
    End Sub
    ''' <summary>
    ''' No fields are reset here. Instead this page is replaced with a new UC_MasterData through
    ''' gotoPage, so a saved or abandoned edit both end on that page.
    ''' </summary>
    Sub Clear()
        gotoPage(New UC_MasterData)
    End Sub
End Class
