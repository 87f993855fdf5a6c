''' <summary>
''' Main window of the application: clicking a label or the panel around it highlights that panel
''' and opens the matching page through gotoPage, a timer keeps a date and time label current, and
''' the command handlers log out, exit, open change password or show About. Each navigation click
''' first calls Kosongkan, which resets every panel's highlight and empties PNLUtama. Log out and
''' exit both clear and save the stored username.
''' </summary>
Public Class menu_utama

    ''' <summary>
    ''' Resets all three navigation panels before one is highlighted again, so only the clicked
    ''' panel stays coloured, and removes the previous page from PNLUtama.
    ''' </summary>
    Sub Kosongkan()
        PNLPencarian.BackColor = Color.Transparent
        PNLEnrtySurat.BackColor = Color.Transparent
        PNLTool.BackColor = Color.Transparent
        ControlRemove()
    End Sub

    Sub TampilPencarian()
        ' Each call builds a new page instance, so nothing typed on an earlier visit is kept.
        gotoPage(New UC_Pencarian)
    End Sub

    Sub TampilEntry()
        gotoPage(New UC_Entry)
    End Sub

    Sub TampilTool()
        gotoPage(New UC_MasterData)
    End Sub

    Sub ControlRemove()
        PNLUtama.Controls.Clear()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The pattern gives the weekday name, two-digit day, month name and year, then two spaces
        ' and the current time of day.
        LBLTimer.Text = Format(Today, "dddd, dd MMMM yyy") & Space(2) & TimeOfDay
    End Sub

   
    Private Sub menu_utama_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        Kosongkan()
        Login.Show()
        Me.Close()
        ' Blanking and saving the username keeps the logged-out user from being remembered at the
        ' next start.
        My.Settings.Username = ""
        My.Settings.Save()
    End Sub
    
    Private Sub menu_utama_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gotoMain()
    End Sub

    ''' <summary>
    ''' Labels and their panels have matching handlers, so clicking the text or the space around it
    ''' navigates the same way.
    ''' </summary>
    Private Sub LBLPencarian_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLPencarian.Click
        Kosongkan()
        PNLPencarian.BackColor = Color.FromArgb(200, 214, 228)
        TampilPencarian()
    End Sub

    Private Sub LBLEntrySurat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLEntrySurat.Click
        Kosongkan()
        PNLEnrtySurat.BackColor = Color.FromArgb(200, 214, 228)
        TampilEntry()
    End Sub

    Private Sub LBLTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBLTool.Click
        Kosongkan()
        PNLTool.BackColor = Color.FromArgb(200, 214, 228)
        TampilTool()
    End Sub


    Private Sub PNLPencarian_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PNLPencarian.MouseClick
        Kosongkan()
        PNLPencarian.BackColor = Color.FromArgb(200, 214, 228)
        TampilPencarian()
    End Sub

    Private Sub PNLEnrtySurat_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PNLEnrtySurat.MouseClick
        Kosongkan()
        PNLEnrtySurat.BackColor = Color.FromArgb(200, 214, 228)
        TampilEntry()
    End Sub

    Private Sub PNLTool_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PNLTool.MouseClick
        Kosongkan()
        PNLTool.BackColor = Color.FromArgb(200, 214, 228)
        TampilTool()
    End Sub

    Private Sub BTNTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ControlRemove()
    End Sub

    Private Sub btnLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogOut.Click
        Kosongkan()
        Login.Show()
        Me.Close()
        ' Saving right away writes the blank username to the stored settings.
        My.Settings.Username = ""
        My.Settings.Save()
    End Sub

    Private Sub cmd_Logout_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Logout.Execute
        Kosongkan()
        Login.Show()
        Me.Close()
        My.Settings.Username = ""
        My.Settings.Save()
    End Sub

    Private Sub cmd_Exit_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Exit.Execute
        ' Unlike log out, this closes Login instead of showing it, once this window's disposal
        ' has shown Login again.
        Kosongkan()
        Me.Close()
        Login.Close()
        My.Settings.Username = ""
        My.Settings.Save()
    End Sub

    Private Sub cmd_ChangePass_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_ChangePass.Execute
        ' One fixed account name is refused this dialog, and every other user gets it modally,
        ' owned by this window.
        If My.Settings.Username = "administratorWT99" Then
            MsgBox("Sorry you cannot access this menu", MsgBoxStyle.Exclamation, "Warning")
        Else
            Change_Password.ShowDialog(Me)
        End If
    End Sub

    Private Sub cmd_About_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_About.Execute
        ' Passing Me makes About modal to this window, which stays blocked until About closes.
        About.ShowDialog(Me)
    End Sub
End Class
