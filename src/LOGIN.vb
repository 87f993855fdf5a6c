''' <summary>
''' Runs the login window, where the user types a name and password and the login button is enabled
''' only while both boxes hold text. Enter in the name box moves to the password box, and Enter in
''' the password box or a button click runs Buttonlogin. Buttonlogin checks the fixed superadmin
''' name against a literal password, and any other name against the tb_user row found by username.
''' On success it saves the username to My.Settings, hides this form, fills and shows menu_utama and
''' closes SPLASH. On failure it shows a message, writes a log entry and clears the boxes.
''' </summary>
Public Class Login

    Public Sub Kosongkan()
        btnLogin.Enabled = False
    End Sub
    Public Sub Aktif()
        btnLogin.Enabled = True
    End Sub
    Public Sub Bersihkan()
        TXTName.Clear()
        TXTPass.Clear()
    End Sub

    Private Sub login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Both boxes start empty, so the button starts disabled until the TextChanged handlers
        ' enable it.
        Kosongkan()

    End Sub
    Public Sub Buttonlogin()
        ' The superadmin name is checked before any database access, so it can log in without a
        ' tb_user row. A wrong password here clears only the password box and keeps the name.
        If TXTName.Text = "superadmin" Then
            If TXTPass.Text = "<SUPER_ADMIN_PASSWORD>" Then
                My.Settings.Username = "superadmin"
                My.Settings.Save()
                Me.Visible = False
                menu_utama.LBLNamaUser.Text = "You're login as Super Admin"
                menu_utama.Show()
                SPLASH.Close()
            Else
                MsgBox("Incorrect username or password", MsgBoxStyle.Critical, "Error")
                WriteLog("Login", "Incorrect username or password")
                TXTPass.Clear()
                TXTPass.Focus()
            End If
        Else
            Try
                Dim UsernameX, PasswordX, LevelAksesX As String
                Koneksi()
                ' The username goes in as a parameter rather than being joined into the SQL text.
                ' The password is compared in code afterwards.
                CMD = New System.Data.SqlClient.SqlCommand("select * from tb_user where username=@username", CONN)
                CMD.Parameters.AddWithValue("@username", TXTName.Text)
                DR = CMD.ExecuteReader
                ' Read is called once, so only the first matching row is used. An unknown name
                ' gives no rows and ends in the same message as a wrong password.
                DR.Read()
                If DR.HasRows Then
                    UsernameX = DR.Item("username")
                    PasswordX = DR.Item("pwd")
                    LevelAksesX = DR.Item("level_akses")
                    If TXTPass.Text = PasswordX Then
                        ' Only the level "User" hides PNLTool. Any other level leaves the panel as
                        ' it was.
                        If LevelAksesX = "User" Then
                            menu_utama.PNLTool.Visible = False
                        End If
                        My.Settings.Username = UsernameX
                        My.Settings.Save()
                        Me.Visible = False
                        ' The display name is read before CONN is closed below, while the reader
                        ' can still return it.
                        menu_utama.LBLNamaUser.Text = DR.Item("Nama_Login")
                        menu_utama.Show()
                        SPLASH.Close()
                        CONN.Close()
                        WriteLog("Login", "Login Success")
                    Else
                        MsgBox("Incorrect username or password", MsgBoxStyle.Critical, "Error")
                        WriteLog("Login", "Incorrect username or password")
                        TXTName.Clear()
                        TXTPass.Clear()
                        TXTName.Focus()
                        CONN.Close()

                    End If
                Else
                    MsgBox("Incorrect username or password", MsgBoxStyle.Critical, "Error")
                    WriteLog("Login", "Incorrect username or password")
                    TXTName.Clear()
                    TXTPass.Clear()
                    TXTName.Focus()
                    CONN.Close()
                End If
            Catch ex As Exception
                ' Any failure in the lookup, such as a missing column, shows and logs the
                ' exception message instead of propagating.
                MsgBox("Error : " & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
                WriteLog("Login", ex.Message)
                CONN.Close()
            End Try
        End If

    End Sub
    Private Sub TXTPass_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTPass.KeyPress
        ' Enter runs the login directly, whether or not btnLogin is enabled at that moment.
        If e.KeyChar = ControlChars.Cr Then
            Buttonlogin()
        End If
    End Sub
    Private Sub TXTPass_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTPass.TextChanged
        If TXTName.Text <> "" Then
            Aktif()
        End If
        ' The empty check runs after the enable step, so an empty box wins. With the name "a",
        ' clearing the password skips the enable step because the name is not empty, then the
        ' button is disabled.
        If TXTPass.Text = "" Then
            Kosongkan()
        End If
    End Sub

    Private Sub TXTName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTName.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            TXTPass.Focus()
        End If
    End Sub

    Private Sub TXTName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTName.TextChanged
        If TXTPass.Text <> "" Then
            Aktif()
        End If
        ' Same order as the password handler. With the password "x", clearing the name first
        ' enables the button, then disables it.
        If TXTName.Text = "" Then
            Kosongkan()
        End If
    End Sub

    Private Sub picboxClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picboxClose.Click
        ' SPLASH is closed as well, as after a successful login.
        Me.Close()
        SPLASH.Close()
    End Sub

    Private Sub picboxClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picboxClose.MouseDown
        picboxClose.Image = My.Resources.Resources.picboxClose_Leave
    End Sub

    Private Sub picboxClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picboxClose.MouseEnter
        picboxClose.Image = My.Resources.Resources.picboxClose_Enter
    End Sub

    Private Sub picboxClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picboxClose.MouseLeave
        picboxClose.Image = My.Resources.Resources.picboxClose_Down
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Buttonlogin()
    End Sub
End Class
