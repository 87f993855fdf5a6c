''' <summary>Login, the main window, the Tools page, user management and Change Password.</summary>
<Collection("Program")>
Public Class UserTests
    Private ReadOnly Fx As AppFixture

    Public Sub New(ByVal fx As AppFixture)
        Me.Fx = fx
        ' xUnit creates a new instance for each test, so Reset runs through Run before every test.
        fx.Run(AddressOf fx.Reset)
    End Sub

    ''' <summary>
    ''' Fills every User_Entry field and clicks Save, so one handler can try several inputs in turn
    ''' on the same open form.
    ''' </summary>
    Private Sub Save(ByVal f As User_Entry, ByVal user As String, ByVal name As String, ByVal level As String, ByVal pwd As String, ByVal confirm As String)
        f.txtUsername.Text = user
        f.txtName.Text = name
        f.cb_Level.SelectedItem = level
        f.txtPassword.Text = pwd
        f.txtConfirm.Text = confirm
        f.btnSave.PerformClick()
    End Sub

    Private Function RowOf(ByVal page As UC_User, ByVal user As String) As Integer
        ' Finds the grid row whose first cell holds the username; First throws if there is none.
        Return page.DGV.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = user).Index
    End Function

    ''' <summary>A right click on the user's row, then the item of the menu it opens.</summary>
    Private Sub RowMenu(ByVal page As UC_User, ByVal user As String, ByVal item As ToolStripMenuItem)
        ' A right-button mouse-up at (5,5) on column 1 of the user's row opens the row menu; the
        ' menu is then closed and PerformClick runs the item's handler without the menu being
        ' shown.
        Fx.Fire(page.DGV, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(1, RowOf(page, user), 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
        page.ContextMenuStrip1.Close()
        item.PerformClick()
    End Sub

    <Fact>
    Public Sub Login_RefusesWrongPassword_HidesToolsForUserLevel_AndWaitsForBothFields()
        Fx.Run(Sub()
                   ' The clerk account has the "User" level, which is why the tools panel is
                   ' hidden after sign-in.
                   Call New c_User().SaveUser("clerk", "Clerk One", "User", "pw1")
                   Fx.StartToLogin()
                   Dim login As Login = Fx.Forms.Login
                   login.TXTName.Text = "clerk"
                   login.TXTPass.Text = ""
                   ' Login stays disabled until both the name and the password hold text.
                   Assert.False(login.btnLogin.Enabled)
                   login.TXTPass.Text = "wrong"
                   Assert.True(login.btnLogin.Enabled)
                   login.btnLogin.PerformClick()
                   Assert.Equal("Incorrect username or password", Fx.LastMessage())
                   ' Main() gives Nothing while no main window is open; neither a wrong password
                   ' nor an unknown username opens one.
                   Assert.Null(Fx.Main())
                   login.TXTName.Text = "nobody"
                   login.TXTPass.Text = "pw1"
                   login.btnLogin.PerformClick()
                   Assert.Null(Fx.Main())
                   Dim main As menu_utama = Fx.SignIn("clerk", "pw1")
                   Assert.Equal("Clerk One", main.LBLNamaUser.Text)
                   Assert.False(main.PNLTool.Visible)
                   ' After sign-in the Username setting holds the login name, while the label
                   ' shows the display name.
                   Assert.Equal("clerk", Fx.Settings.Username)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainWindow_Clock_Highlight_About_ChangePasswordRefusal_LogOut_AndExit()
        Fx.Run(Sub()
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   ' The clock label is updated later, so Pump waits until it starts with the long
                   ' date "dddd, dd MMMM yyy".
                   Assert.True(Fx.Pump(Function() main.LBLTimer.Text.StartsWith(Format(Today, "dddd, dd MMMM yyy"))))
                   Fx.Fire(main.LBLPencarian, "OnClick", EventArgs.Empty)
                   ' Clicking a menu label highlights its panel in RGB 200,214,228 and loads that
                   ' page as the first control of PNLUtama.
                   Assert.Equal(Color.FromArgb(200, 214, 228), main.PNLPencarian.BackColor)
                   Assert.IsType(Of UC_Pencarian)(main.PNLUtama.Controls(0))
                   Dim version As String = ""
                   Fx.Expect(Of About)(Sub(f)
                                           version = f.lblVersion.Text
                                           f.btnClose.PerformClick()
                                       End Sub)
                   Fx.MenuItem(main.btnLogOut.KryptonContextMenu, "About").PerformClick()
                   ' The About box must show "Version " followed by the program assembly's
                   ' version.
                   Assert.Equal("Version " & GetType(About).Assembly.GetName().Version.ToString, version)
                   ' With Username set to this value, Change Password is refused with a message
                   ' instead of opening.
                   Fx.Settings.Username = "administratorWT99"
                   Fx.MenuItem(main.btnLogOut.KryptonContextMenu, "Change Password").PerformClick()
                   Assert.Equal("Sorry you cannot access this menu", Fx.LastMessage())
                   ' Logging out disposes the main window, shows Login and clears Username; the
                   ' "Log Out" menu item does the same, so a new SignIn comes before each further
                   ' step.
                   main.btnLogOut.PerformClick()
                   Assert.True(main.IsDisposed)
                   Assert.True(Fx.Forms.Login.Visible)
                   Assert.Equal("", Fx.Settings.Username)
                   main = Fx.SignIn("admin", "admin")
                   Fx.MenuItem(main.btnLogOut.KryptonContextMenu, "Log Out").PerformClick()
                   Assert.True(Fx.Forms.Login.Visible)
                   main = Fx.SignIn("admin", "admin")
                   Fx.MenuItem(main.btnLogOut.KryptonContextMenu, "Exit").PerformClick()
                   ' Exit must leave no visible form open.
                   Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible))
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolsPage_OpensEachPage_AndEachBackReturnsToIt()
        Fx.Run(Sub()
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   Fx.Fire(main.LBLTool, "OnClick", EventArgs.Empty)
                   Assert.Equal(Color.FromArgb(200, 214, 228), main.PNLTool.BackColor)
                   ' Each entry pairs a Tools button picker with the page type it must load; the
                   ' Tools page is fetched again on each pass because Back is what put it in the
                   ' panel.
                   Dim opens As New Dictionary(Of Func(Of UC_MasterData, Button), Type) From {
                       {Function(t) t.btnUser, GetType(UC_User)}, {Function(t) t.btnLog, GetType(UC_Log)},
                       {Function(t) t.btnSetting, GetType(UC_Setting)}, {Function(t) t.btnLicense, GetType(UC_License)}}
                   For Each open In opens
                       open.Key(Fx.Page(Of UC_MasterData)()).PerformClick()
                       Dim page As Control = Fx.Page(Of Control)()
                       Assert.IsType(open.Value, page)
                       ' Exactly one control in PNLUtama shows that opening a page replaces the
                       ' current one rather than adding to it.
                       Assert.Equal(1, main.PNLUtama.Controls.Count)
                       ' The Back button is read through reflection from the private field
                       ' _btnBack, which each of these pages must have.
                       DirectCast(page.GetType().GetField("_btnBack", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(page), Button).PerformClick()
                       Assert.IsType(Of UC_MasterData)(Fx.Page(Of Control)())
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub UserPage_Lists_Searches_Adds_Edits_AndDeletes()
        Fx.Run(Sub()
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   gotoPage(New UC_User)
                   Dim page As UC_User = Fx.Page(Of UC_User)()
                   Assert.Contains(page.DGV.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells(0).Value) = "admin")
                   ' On one dialog: an empty username, an existing username, a mismatched
                   ' confirmation, then a valid save; Messages must hold exactly these four
                   ' replies in this order.
                   Fx.Expect(Of User_Entry)(Sub(f)
                                                Save(f, "", "Nina", "User", "a", "a")
                                                Save(f, "admin", "Nina", "User", "a", "a")
                                                Save(f, "nina", "Nina", "User", "a", "b")
                                                Save(f, "nina", "Nina Putri", "User", "a", "a")
                                            End Sub)
                   page.btnAdd.PerformClick()
                   Assert.Equal({"Please fill all field first", "Username is already exixst", "Password Error", "Saving Success"}, Fx.Messages.ToArray())
                   ' The page is fetched again after saving rather than relying on the earlier
                   ' instance.
                   page = Fx.Page(Of UC_User)()
                   page.txtSearch.Text = "putri"
                   ' "putri" matches the name "Nina Putri" regardless of case; the grid's
                   ' placeholder new row is skipped.
                   Assert.Equal({"nina"}, page.DGV.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
                   Fx.Expect(Of User_Entry)(Sub(f)
                                                ' In edit mode the username is locked and the
                                                ' current name is already filled in.
                                                Assert.False(f.txtUsername.Enabled)
                                                Assert.Equal("Nina Putri", f.txtName.Text)
                                                Save(f, "nina", "Nina P", "Administrator", "b", "b")
                                            End Sub)
                   RowMenu(page, "nina", page.EditToolStripMenuItem)
                   Assert.Equal("Update Success", Fx.LastMessage())
                   Dim detail As DataRow = New c_User().GetDetail("nina").Tables(0).Rows(0)
                   ' The stored row must hold the new name, level and password exactly as entered.
                   Assert.Equal({"Nina P", "Administrator", "b"}, {detail("nama_login"), detail("level_akses"), detail("pwd")})
                   page = Fx.Page(Of UC_User)()
                   RowMenu(page, "nina", page.DeleteToolStripMenuItem)
                   Assert.Equal("Delete Success", Fx.LastMessage())
                   Assert.False(New c_User().CheckUser("nina"))
                   ' Deleting a user also writes a "Delete User Success" log line.
                   Assert.True(Fx.LogCount("Delete User Success") > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChangePassword_ChecksOldAndConfirm_ThenSendsBackToLogin()
        Fx.Run(Sub()
                   Call New c_User().SaveUser("budi", "Budi", "User", "old")
                   Dim main As menu_utama = Fx.SignIn("budi", "old")
                   ' A wrong old password fails, then the right old password with a mismatched
                   ' confirmation also fails; both give "Incorrect Password", and only the third
                   ' save succeeds.
                   Fx.Expect(Of Change_Password)(Sub(f)
                                                     f.txtOld.Text = "bad"
                                                     f.txtNew.Text = "new"
                                                     f.txtConfirm.Text = "new"
                                                     f.btnSave.PerformClick()
                                                     f.txtOld.Text = "old"
                                                     f.txtConfirm.Text = "other"
                                                     f.btnSave.PerformClick()
                                                     f.txtConfirm.Text = "new"
                                                     f.btnSave.PerformClick()
                                                 End Sub)
                   Fx.MenuItem(main.btnLogOut.KryptonContextMenu, "Change Password").PerformClick()
                   Assert.Equal({"Incorrect Password", "Incorrect Password", "Change Password Success"}, Fx.Messages.ToArray())
                   ' Success closes the main window and goes back to Login, where the new password
                   ' works and the display name is unchanged.
                   Assert.True(main.IsDisposed)
                   Assert.True(Fx.Forms.Login.Visible)
                   Assert.Equal("Budi", Fx.SignIn("budi", "new").LBLNamaUser.Text)
               End Sub)
    End Sub
End Class
