Imports System.IO

''' <summary>The activity log, the Setting page and the log line each action writes.</summary>
<Collection("Program")>
Public Class ToolTests
    Private ReadOnly Fx As AppFixture

    Public Sub New(ByVal fx As AppFixture)
        Me.Fx = fx
        ' xUnit creates a new instance for each test, so Reset runs through Run before every test.
        fx.Run(AddressOf fx.Reset)
    End Sub

    ''' <summary>
    ''' The grid must be bound to a DataTable, or DirectCast throws; the rows are copied to an array
    ''' so they can be checked after the view changes.
    ''' </summary>
    Private Function Rows(ByVal grid As DataGridView) As DataRow()
        Return DirectCast(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().ToArray()
    End Function

    <Fact>
    Public Sub LogPage_ShowsADay_ARange_AndSearchText()
        Fx.Run(Sub()
                   ' Emptying the log first means the only entries are today's login and the line
                   ' written below, so every row is dated today.
                   Call New c_Setting().DeleteLog()
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   WriteLog("Archive", "Printed letter")
                   gotoPage(New UC_Log)
                   Dim page As UC_Log = Fx.Page(Of UC_Log)()
                   Dim logged As DataRow() = Rows(page.DGV)
                   ' "Modul", "Author", "Action Log" and "Date" are the column names of the log
                   ' table bound to the grid.
                   Assert.Contains(logged, Function(r) CStr(r("Modul")) = "Login" AndAlso CStr(r("Author")) = "admin" AndAlso CStr(r("Action Log")) = "Login Success")
                   Assert.All(logged, Sub(r) Assert.Equal(Today, CDate(r("Date")).Date))
                   Assert.Equal(logged.Length & " Items", page.LBLShowing.Text)
                   ' Typing in the search box filters at once, without Filter, and ignores case:
                   ' "printed" matches "Printed letter".
                   page.txtSearch.Text = "printed"
                   Assert.Equal({"Printed letter"}, Rows(page.DGV).Select(Function(r) CStr(r("Action Log"))).ToArray())
                   ' Yesterday has no entries because the log was just cleared.
                   page.DTP_Date.Value = Today.AddDays(-1)
                   page.btnFilter.PerformClick()
                   Assert.Empty(Rows(page.DGV))
                   page.rb_Range.Checked = True
                   ' Choosing a range disables gb_select, the single-day group.
                   Assert.False(page.gb_select.Enabled)
                   ' Three days ago to yesterday still leaves out today; moving the end to today
                   ' brings back every row seen at first.
                   page.DTP_from.Value = Today.AddDays(-3)
                   page.DTP_until.Value = Today.AddDays(-1)
                   page.btnFilter.PerformClick()
                   Assert.Empty(Rows(page.DGV))
                   page.DTP_until.Value = Today
                   page.btnFilter.PerformClick()
                   Assert.Equal(logged.Length, Rows(page.DGV).Length)
                   ' The search text also filters the range result, so only "Login Success" rows
                   ' remain.
                   page.txtSearch.Text = "Login S"
                   Assert.Equal({"Login Success"}, Rows(page.DGV).Select(Function(r) CStr(r("Action Log"))).Distinct().ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingPage_SavesTheFolder_CountsAndDeletes()
        Fx.Run(Sub()
                   ' An extra user and one archive are added so the counts exceed their minimum
                   ' and the deletes below visibly change them.
                   Call New c_User().SaveUser("sari", "Sari", "User", "s")
                   Dim data As New c_entry
                   data.InitialSaveArchive(data.AutoCode(), "D", "T", "01/02/2025", "I")
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   gotoPage(New UC_Setting)
                   Dim page As UC_Setting = Fx.Page(Of UC_Setting)()
                   Dim c As New c_Setting
                   ' Each label shows the c_Setting count followed by "Archives", "Users" or
                   ' "Logs".
                   Assert.Equal({c.GetCount_Archive & " Archives", c.GetCount_User & " Users", c.GetCount_log & " Logs"}, {page.lblCountArchive.Text, page.lblCountUser.Text, page.lblCountLog.Text})
                   Assert.NotEqual("0 Archives", page.lblCountArchive.Text)
                   page.txtDirectory.Text = ""
                   page.btnSave.PerformClick()
                   Assert.Equal("Directory is empty", Fx.LastMessage())
                   ' The folder sits under the fixture's data directory; saving returns to the
                   ' Tools page and GetPath reads the same folder back.
                   Dim folder As String = Path.Combine(Fx.DataDir, "setting")
                   page.txtDirectory.Text = folder
                   page.btnSave.PerformClick()
                   Assert.Equal("Saving Success", Fx.LastMessage())
                   Assert.IsType(Of UC_MasterData)(Fx.Page(Of Control)())
                   Assert.Equal(folder, New c_entry().GetPath())
                   gotoPage(New UC_Setting)
                   page = Fx.Page(Of UC_Setting)()
                   Assert.Equal(folder, page.txtDirectory.Text)
                   ' Answer sets the reply to the next confirmation prompt before the button that
                   ' asks it is clicked.
                   Fx.Answer(DialogResult.Yes)
                   page.btnArchive.PerformClick()
                   Assert.Equal("0 Archives", page.lblCountArchive.Text)
                   ' Deleting archives sets the count to zero but leaves the folder in place.
                   Assert.True(Directory.Exists(folder))
                   Fx.Answer(DialogResult.Yes)
                   page.btnUser.PerformClick()
                   ' Only admin survives deleting users, so the label reads "1 Users".
                   Assert.Equal("1 Users", page.lblCountUser.Text)
                   Assert.True(New c_User().CheckUser("admin"))
                   ' Answering No leaves the log alone; answering Yes clears it down to one entry,
                   ' the "Delete Log Success" line that the deletion itself writes.
                   Fx.Answer(DialogResult.No)
                   page.btnLog.PerformClick()
                   Assert.NotEqual("1 Logs", page.lblCountLog.Text)
                   Fx.Answer(DialogResult.Yes)
                   page.btnLog.PerformClick()
                   Assert.Equal("1 Logs", page.lblCountLog.Text)
                   Assert.Equal(1, Fx.LogCount("Delete Log Success"))
               End Sub)
    End Sub
End Class
