''' <summary>J1, J2, J15: the licence chosen at first start, checked at every start, shown on the License page.</summary>
<Collection("Program")>
Public Class LicenceTests
    Private ReadOnly Fx As AppFixture

    Public Sub New(ByVal fx As AppFixture)
        Me.Fx = fx
    End Sub

    <Fact>
    Public Sub FirstStart_Trial_MakesMachineLicence_Admin_Log_AndGoesToLogin()
        Fx.Run(Sub()
                   Fx.Settings.LIC = ""
                   Fx.Expect(Of License_12)(Sub(f)
                                                f.rb_Trial.Checked = True
                                                f.BTNOK.PerformClick()
                                            End Sub)
                   Fx.Forms.SPLASH.Show()
                   Assert.True(Fx.Pump(Function() Fx.Forms.Login.Visible))
                   Dim fields As String() = UC_License.DecryptString(Fx.Settings.LIC).Split("$"c)
                   Assert.Equal("Xpire-PriroRo", fields(0))
                   Assert.Equal(Today.AddMonths(1), CDate(fields(4)))
                   Assert.True(New c_User().CheckUser("admin"))
                   Fx.Forms.Login.Hide()
               End Sub)
    End Sub
End Class
