''' <summary>
''' Form for adding or editing a user account: strUser equal to "add" selects add mode, and any
''' other value, including the default empty string, selects edit mode. Set strUser before the form
''' loads, because Load reads it. Save checks that every field is filled and that the confirmation
''' matches the password, then calls c_User to save or update. On the expected success text it
''' writes a log entry and calls Clear.
''' </summary>
Public Class User_Entry
    Public strUser As String = ""
    ''' <summary>
    ''' Clear does not empty the fields; it calls gotoPage with a new UC_User and then closes this
    ''' form.
    ''' </summary>
    Sub Clear()
        gotoPage(New UC_User)
        Me.Close()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Or evaluates every condition rather than stopping at the first; any one empty field or
        ' no chosen level blocks saving.
        If txtUsername.Text = "" Or txtName.Text = "" Or txtPassword.Text = "" Or txtConfirm.Text = "" Or cb_Level.SelectedIndex = -1 Then
            MsgBox("Please fill all field first", MsgBoxStyle.Exclamation, "")
        Else
            If strUser = "add" Then
                Dim User As New c_User
                ' The existence check runs only when adding.
                Dim isExist As Boolean = User.CheckUser(txtUsername.Text)
                If isExist = True Then
                    MsgBox("Username is already exixst", MsgBoxStyle.Exclamation, "")
                    txtUsername.Focus()
                    txtUsername.SelectAll()
                    Exit Sub
                End If
                If txtConfirm.Text <> txtPassword.Text Then
                    MsgBox("Password Error", MsgBoxStyle.Exclamation, "")
                    Exit Sub
                End If
                Dim strRes As String = User.SaveUser(txtUsername.Text, txtName.Text, cb_Level.SelectedItem, txtPassword.Text)
                ' Success is detected by exact text match, so any other returned text, including
                ' different wording, is shown as an error.
                If strRes = "Saving Success" Then
                    MsgBox(strRes, MsgBoxStyle.Information, "")
                    WriteLog("User", "Add User Success")
                    Clear()
                Else
                    MsgBox("Error : " & vbNewLine & strRes, MsgBoxStyle.Exclamation, "")
                End If
            Else
                ' Edit mode skips the existence check.
                If txtConfirm.Text <> txtPassword.Text Then
                    MsgBox("Password Error", MsgBoxStyle.Exclamation, "")
                    Exit Sub
                End If
                Dim User As New c_User
                Dim strRes As String = User.EditUser(txtUsername.Text, txtName.Text, cb_Level.SelectedItem, txtPassword.Text)
                If strRes = "Update Success" Then
                    MsgBox(strRes, MsgBoxStyle.Information, "")
                    WriteLog("Edit User", "Update User Success")
                    Clear()
                Else
                    MsgBox("Error : " & vbNewLine & strRes, MsgBoxStyle.Exclamation, "")
                End If
            End If
        End If
    End Sub
    Private Sub User_Entry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If strUser <> "add" Then
            txtUsername.Enabled = False
        Else
            txtConfirm.Clear()
            txtName.Clear()
            txtPassword.Clear()
            txtUsername.Clear()
            txtUsername.Enabled = True
            ' An index of -1 leaves no level chosen, so Save refuses until one is picked.
            cb_Level.SelectedIndex = -1
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
