''' <summary>The licence chosen at first start, checked at every start, shown on the License page.</summary>
<Collection("Program")>
Public Class LicenceTests
    ''' <summary>
    ''' Shared fixture from the "Program" collection; every test drives the application through it.
    ''' </summary>
    Private ReadOnly Fx As AppFixture

    Public Sub New(ByVal fx As AppFixture)
        Me.Fx = fx
        ' xUnit creates a new instance of the class for each test, so Reset runs through Run
        ' before every test here.
        fx.Run(AddressOf fx.Reset)
    End Sub

    <Fact>
    Public Sub FirstStart_Trial_MakesMachineLicence_Admin_Log_AndGoesToLogin()
        Fx.Run(Sub()
                   ' Clearing LIC makes start-up act as a first start: a licence is written, an
                   ' admin user exists and a "Trial Version" log line appears.
                   Fx.Settings.LIC = ""
                   Fx.StartToLogin()
                   ' The stored licence decrypts to '$'-separated fields; field 0 is the product
                   ' tag, field 3 the install date and field 4 the expiry, one month after install
                   ' for a trial.
                   Dim fields As String() = UC_License.DecryptString(Fx.Settings.LIC).Split("$"c)
                   Assert.Equal("Xpire-PriroRo", fields(0))
                   Assert.Equal(Today, CDate(fields(3)))
                   Assert.Equal(Today.AddMonths(1), CDate(fields(4)))
                   Assert.True(New c_User().CheckUser("admin"))
                   Assert.True(Fx.LogCount("Trial Version") > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub FullVersion_RefusesAnEmptyCode()
        Fx.Run(Sub()
                   Dim before As String = Fx.Settings.LIC
                   ' The handler is registered before ShowDialog because the modal dialog blocks;
                   ' it has to fill the form, click OK and close it so that ShowDialog returns.
                   Fx.Expect(Of License_12)(Sub(f)
                                                f.rb_Full.Checked = True
                                                f.TextBox1.Text = ""
                                                f.BTNOK.PerformClick()
                                                f.Close()
                                            End Sub)
                   Fx.Forms.License_12.ShowDialog()
                   Assert.Equal("Please fill license code", Fx.LastMessage())
                   ' A refused empty code must leave the stored licence exactly as it was.
                   Assert.Equal(before, Fx.Settings.LIC)
               End Sub)
    End Sub

    <Fact>
    Public Sub StoredCodeThatIsNoLicence_StopsBeforeLogin_WithTrialDisabled()
        Fx.Run(Sub()
                   ' The valid licence is kept so it can be restored at the end, along with
                   ' re-enabling rb_Trial, because later tests share these settings and forms.
                   Dim good As String = Fx.Settings.LIC
                   Dim trialEnabled As Boolean = True
                   Fx.Settings.LIC = "not a licence"
                   Fx.Expect(Of License_12)(Sub(f)
                                                trialEnabled = f.rb_Trial.Enabled
                                                f.Close()
                                            End Sub)
                   Dim splash As SPLASH = Fx.Forms.SPLASH
                   splash.Show()
                   ' Pump waits until the splash disposes itself; Login must then stay hidden
                   ' because the invalid code stops start-up.
                   Assert.True(Fx.Pump(Function() splash.IsDisposed))
                   Assert.False(Fx.Forms.Login.Visible)
                   Assert.Contains("invalid", Fx.LastMessage())
                   ' trialEnabled starts as True, so this passes only if the handler ran and read
                   ' a disabled trial option.
                   Assert.False(trialEnabled)
                   Fx.Forms.License_12.rb_Trial.Enabled = True
                   Fx.Settings.LIC = good
               End Sub)
    End Sub

    <Fact>
    Public Sub LicensePage_ShowsTrialDates_GetLicense_AndUpdateGoesBackThroughSplash()
        Fx.Run(Sub()
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   Dim good As String = Fx.Settings.LIC
                   Fx.Fire(main.LBLTool, "OnClick", EventArgs.Empty)
                   Fx.Page(Of UC_MasterData)().btnLicense.PerformClick()
                   Dim page As UC_License = Fx.Page(Of UC_License)()
                   ' Both dates use the "dd MMMM yyy" pattern after ": "; after a fresh trial
                   ' start they are today and one month later.
                   Assert.Equal(": " & Format(Today, "dd MMMM yyy"), page.lblInstallDate.Text)
                   Assert.Equal(": " & Format(Today.AddMonths(1), "dd MMMM yyy"), page.lblValidDate.Text)
                   Assert.Equal(": 2.0 - Trial Version", page.lblVersion.Text)
                   Dim shown As String = ""
                   Fx.Expect(Of Get_License_1)(Sub(f)
                                                   shown = f.txtLicense.Text
                                                   f.btnClose.PerformClick()
                                               End Sub)
                   ' The protected OnLinkClicked is raised with the first link; Get_License_1 must
                   ' then show the stored licence unchanged.
                   Fx.Fire(page.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(page.LinkLabel1.Links(0)))
                   Assert.Equal(good, shown)
                   ' Writing the same valid code back and updating routes the app through the
                   ' splash again until Login is visible, with the message "Success".
                   page.txtLicense.Text = good
                   page.btnUpdate.PerformClick()
                   Assert.True(Fx.Pump(Function() Fx.Forms.Login.Visible))
                   Assert.Equal("Success", Fx.LastMessage())
               End Sub)
    End Sub
End Class
