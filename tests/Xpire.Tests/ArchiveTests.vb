Imports System.IO

''' <summary>Entering, searching, showing, printing, opening and editing archives.</summary>
<Collection("Program")>
Public Class ArchiveTests
    ''' <summary>
    ''' The shared fixture of the "Program" collection. Each test body runs inside Fx.Run on the
    ''' fixture's single UI thread, where the dialog timer can answer message boxes.
    ''' </summary>
    Private ReadOnly Fx As AppFixture
    ''' <summary>
    ''' Archive storage folder inside the fixture's data folder. The constructor hands it to
    ''' c_Setting, and the image paths asserted below must lie under it.
    ''' </summary>
    Private ReadOnly Folder As String

    ''' <summary>
    ''' Runs before every test. It closes what the last test left open and clears queued answers,
    ''' then writes a 40x30 all-red picture as the one page every scan returns.
    ''' </summary>
    Public Sub New(ByVal fx As AppFixture)
        Me.Fx = fx
        Folder = Path.Combine(fx.DataDir, "arsip")
        Dim scan As String = Path.Combine(fx.DataDir, "scan.png")
        fx.Run(Sub()
                   fx.Reset()
                   Using page As New Bitmap(40, 30)
                       Graphics.FromImage(page).Clear(Color.Red)
                       page.Save(scan)
                   End Using
                   ' Twain32.Acquire reads this variable, so each scan from now on loads this
                   ' single file as one page.
                   Environment.SetEnvironmentVariable("XPIRE_SCAN_FILE", scan)
                   Call New c_Setting().SaveSetting(Folder)
               End Sub)
    End Sub

    ''' <summary>Only the given archives, entered through c_entry as the entry page does.</summary>
    Private Sub Archives(ByVal count As Integer)
        ' Clears the archives first so that totals such as "of 12" count only the archives made
        ' here.
        Call New c_Setting().DeleteArchive()
        For i As Integer = 1 To count
            Dim data As New c_entry
            ' AutoCode is asked before each save, so the codes run on, ending 0001, 0002 and so
            ' on.
            Dim code As String = data.AutoCode()
            ' Every archive gets the date "03/05/2024", which the pages show as "05 March 2024"
            ' (month first), plus numbered document, title and info texts by which a test can
            ' recognise archive i.
            data.InitialSaveArchive(code, "DOC-" & i, "Title " & i, "03/05/2024", "Info " & i)
        Next
    End Sub

    ''' <summary>The archive's next image, stored as a scan is, with the scanned file's content.</summary>
    Private Function StoreImage(ByVal code As String) As String
        Dim data As New c_entry
        ' The archive's folder is made first, because File.Copy needs the target directory to
        ' exist.
        data.CreateFolder(code)
        Dim image As String = data.SaveImage(code, data.CreateImageName(code))
        ' The scan file is copied straight to the path SaveImage gave, so an image exists without
        ' going through the scanner dialog.
        File.Copy(Environment.GetEnvironmentVariable("XPIRE_SCAN_FILE"), image)
        Return image
    End Function

    Private Function SearchPage(ByVal main As menu_utama) As UC_Pencarian
        ' A label has no PerformClick, so the menu label's click is raised through its OnClick
        ' method, which opens the search page as control 0 of the main panel.
        Fx.Fire(main.LBLPencarian, "OnClick", EventArgs.Empty)
        Return Fx.Page(Of UC_Pencarian)()
    End Function

    ''' <summary>Clicks the row of the grid, then the first image of its list.</summary>
    Private Sub SelectArchive(ByVal page As UC_Pencarian, ByVal row As Integer)
        ' Column 0 of the given row, as a user's click on that row would report it.
        Fx.Fire(page.DGVPencarian, "OnCellClick", New DataGridViewCellEventArgs(0, row))
        If page.LV.Items.Count > 0 Then
            ' The first item gets focus before the click, so the click concerns the first image.
            page.LV.Items(0).Focused = True
            Fx.Fire(page.LV, "OnClick", EventArgs.Empty)
        End If
    End Sub

    <Fact>
    Public Sub EntryPage_SavesTwoArchivesWithConsecutiveCodes_WithTheScannedImage()
        Fx.Run(Sub()
                   ' With no archives stored, the first code ends in 0001.
                   Call New c_Setting().DeleteArchive()
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   Fx.Fire(main.LBLEntrySurat, "OnClick", EventArgs.Empty)
                   Dim page As UC_Entry = Fx.Page(Of UC_Entry)()
                   Dim first As String = page.txtArchiveCode.Text
                   ' A code is today's date as MMddyyy, which gives four year digits (for example
                   ' 0305 2024), followed by a four-digit running number, so 5 March 2024 gives
                   ' "030520240001".
                   Assert.Equal(Format(Today, "MMddyyy") & "0001", first)
                   Assert.True(page.txtArchiveCode.ReadOnly)
                   page.btnSave.PerformClick()
                   ' Saving with no image is refused. LastMessage is the text of the newest
                   ' message box the fixture's timer caught.
                   Assert.Equal("Warning :" & vbCrLf & "Cannot saving archive cause image is empty", Fx.LastMessage())
                   page.btnScan.PerformClick()
                   ' Sub-item 1 holds the stored path: the code's folder and the code plus a
                   ' three-digit image number and ".jpg".
                   Dim image As String = page.LV.Items(0).SubItems(1).Text
                   Assert.Equal(Path.Combine(Folder, first, first & "001.jpg"), image)
                   ' A red pixel proves the stored file holds the scanned picture.
                   Assert.Equal(Color.Red.ToArgb(), New Bitmap(image).GetPixel(1, 1).ToArgb())
                   page.txtTitle.Text = "Tax letter"
                   Fx.Answer(DialogResult.OK)
                   page.btnSave.PerformClick()
                   Assert.Equal("Saving Success", Fx.LastMessage())
                   ' After a successful save the page moves on to the next code and empties its
                   ' image list.
                   Assert.Equal(Format(Today, "MMddyyy") & "0002", page.txtArchiveCode.Text)
                   Assert.Equal(0, page.LV.Items.Count)
                   page.txtDocNumber.Text = "B-2"
                   page.txtTitle.Text = "Bank letter"
                   page.txtInfo.Text = "second"
                   page.btnSave.PerformClick()
                   Dim search As UC_Pencarian = SearchPage(main)
                   Dim rows As DataTable = DirectCast(search.DGVPencarian.DataSource, DataTable)
                   Assert.Equal({first, "Tax letter"}, {rows.Rows(0)(0), rows.Rows(0)(2)})
                   ' The first eight characters are the date part of the code, so the second row
                   ' must hold the same date with running number 0002. Grid columns are 0 code, 1
                   ' document number, 2 title and 4 info.
                   Assert.Equal({page.txtArchiveCode.Text.Substring(0, 8) & "0002", "B-2", "Bank letter", "second"}, {rows.Rows(1)(0), rows.Rows(1)(1), rows.Rows(1)(2), rows.Rows(1)(4)})
                   ' At least two, because earlier runs on the same day also write to today's log.
                   Assert.True(Fx.LogCount("Save Archive Success") >= 2)
                   ' A code from last December keeps the running number going in the new year.
                   Call New c_Setting().DeleteArchive()
                   Dim data As New c_entry
                   data.InitialSaveArchive("1231" & (Today.Year - 1) & "0001", "D", "Old", "12/31/" & (Today.Year - 1), "")
                   data.InitialSaveArchive(data.AutoCode(), "N", "New", "01/02/" & Today.Year, "")
                   ' Worked case on 2 January 2025: the December code 123120240001 is stored, the
                   ' next code is 010220250002, and the next is 010220250003. The running number
                   ' is not reset by the date prefix.
                   Assert.Equal(Format(Today, "MMddyyy") & "0003", data.AutoCode())
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchPage_PagesSearches_SelectsPreviewsAndSwitchesView()
        Fx.Run(Sub()
                   Archives(12)
                   Dim main As menu_utama = Fx.SignIn("admin", "admin")
                   Dim page As UC_Pencarian = SearchPage(main)
                   ' Twelve archives with the default page size show ten rows on page 1.
                   Assert.Equal("Showing 1 to 10 of 12", page.LBLShowing.Text)
                   page.btnNextPage.PerformClick()
                   Assert.Equal("Showing 11 to 12 of 12", page.LBLShowing.Text)
                   ' The grid's new-row placeholder is left out of the count, leaving the two
                   ' archives of page 2.
                   Assert.Equal(2, page.DGVPencarian.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                   page.btnNextPage.PerformClick()
                   ' Paging past the end only shows a message and keeps page 2.
                   Assert.Equal("You are at the Last Page!", Fx.LastMessage())
                   page.btnPreviousPage.PerformClick()
                   Assert.Equal("Showing 1 to 10 of 12", page.LBLShowing.Text)
                   page.btnLastPage.PerformClick()
                   Assert.Equal("Page 2/ 2", page.txtDisplayPageNo.Text)
                   page.btnFirstPage.PerformClick()
                   Assert.Equal("Showing 1 to 10 of 12", page.LBLShowing.Text)
                   page.txtPageSize.SelectedIndex = 1
                   ' Index 1 of the page-size list is a size that fits all twelve on one page.
                   Assert.Equal("Showing 1 to 12 of 12", page.LBLShowing.Text)
                   ' The search matches "Title 12" despite the lower case. It does not match
                   ' "Title 1" or "Title 10", because neither contains the whole text.
                   page.txtSearch.Text = "title 12"
                   Assert.Equal("Showing 1 to 1 of 1", page.LBLShowing.Text)
                   page.txtPageSize.SelectedIndex = 2
                   Assert.Equal("Showing 1 to 1 of 1", page.LBLShowing.Text)
                   ' With a single page, both Previous and Next report being at the edge.
                   page.btnPreviousPage.PerformClick()
                   Assert.Equal("You are at the First Page!", Fx.LastMessage())
                   page.btnNextPage.PerformClick()
                   Assert.Equal("You are at the Last Page!", Fx.LastMessage())
                   Dim code As String = CStr(page.DGVPencarian.Rows(0).Cells(0).Value)
                   ' The image is stored before the row is selected, so the preview finds it.
                   Dim image As String = StoreImage(code)
                   SelectArchive(page, 0)
                   ' Labels show the code, the title and the stored month-first date spelled out.
                   Assert.Equal({code, "Title 12", "05 March 2024"}, {page.lblNoArsip.Text, page.lblName.Text, page.lblDate.Text})
                   Assert.Equal(image, page.PictureBox1.ImageLocation)
                   Assert.NotNull(page.PictureBox1.Image)
                   page.btnView.PerformClick()
                   ' btnView's drop-down items are found by their text. Zoom and Normal set the
                   ' preview's SizeMode.
                   Fx.MenuItem(page.ViewContexMenu, "Zoom").PerformClick()
                   Assert.Equal(PictureBoxSizeMode.Zoom, page.PictureBox1.SizeMode)
                   Fx.MenuItem(page.ViewContexMenu, "Normal").PerformClick()
                   Assert.Equal(PictureBoxSizeMode.Normal, page.PictureBox1.SizeMode)
                   page.txtSearch.Text = ""
                   ' Clearing the search brings all twelve back, paged by ten.
                   Assert.Equal("Showing 1 to 10 of 12", page.LBLShowing.Text)
                   page.BTNTutup.PerformClick()
                   ' Closing the page removes it from the main panel.
                   Assert.Equal(0, main.PNLUtama.Controls.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub DetailDialog_ShowsTheArchive()
        Fx.Run(Sub()
                   Archives(11)
                   Dim page As UC_Pencarian = SearchPage(Fx.SignIn("admin", "admin"))
                   page.btnDetail.PerformClick()
                   ' Asking for details before any row is selected only gives a message.
                   Assert.Equal("Select archive first, please !", Fx.LastMessage())
                   SelectArchive(page, 0)
                   Dim shown As String() = Nothing
                   ' The detail dialog is modal. The labels are read once its own message loop
                   ' runs, and closing it lets btnDetail's click return.
                   Fx.Expect(Of Detail_Arsip)(Sub(f)
                                                  shown = {f.lblDocNumb.Text, f.lblTitle.Text, f.lblDate.Text, f.lblInfo.Text, f.lblCreate.Text, f.lblModif.Text}
                                                  f.btnClose.PerformClick()
                                              End Sub)
                   page.btnDetail.PerformClick()
                   ' Row 0 is archive 1. The created date is today, because InitialSaveArchive
                   ' stores it, and an archive never modified shows " - ".
                   Assert.Equal({"DOC-1", "Title 1", "05 March 2024", "Info 1", Format(Today, "dd MMMM yyy"), " - "}, shown)
                   page.btnNextPage.PerformClick()
                   ' After the dialog closes the page still pages: eleven archives leave one row
                   ' on page 2.
                   Assert.Equal("Showing 11 to 11 of 11", page.LBLShowing.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewAndPrint_TheSelectedImage_LeaveAPdf()
        Fx.Run(Sub()
                   Archives(1)
                   Dim page As UC_Pencarian = SearchPage(Fx.SignIn("admin", "admin"))
                   SelectArchive(page, 0)
                   ' No image has been stored yet, so Open only complains.
                   page.btnOpen.PerformClick()
                   Dim image As String = StoreImage(page.lblNoArsip.Text)
                   ' The image is stored and then moved aside, so the list can name it while the
                   ' file is missing.
                   File.Move(image, image & ".away")
                   SelectArchive(page, 0)
                   page.btnOpen.PerformClick()
                   ' Both attempts give the same message: with no image at all, and with the
                   ' image's file missing.
                   Assert.Equal({"Please select image first", "Please select image first"}, Fx.Messages.ToArray())
                   File.Move(image & ".away", image)
                   SelectArchive(page, 0)
                   Dim drawn As Integer = 0
                   ' Counting PrintPage calls proves the preview really drew the page.
                   AddHandler page.PrintDocument1Pencarian.PrintPage, Sub() drawn += 1
                   Fx.Expect(Of PrintPreviewDialog)(Sub(f)
                                                        ' The preview is closed only after it has drawn the
                                                        ' page, or after Pump's 20-second limit.
                                                        Fx.Pump(Function() drawn > 0)
                                                        f.Close()
                                                    End Sub)
                   page.btnOpen.PerformClick()
                   ' One image gives exactly one printed page.
                   Assert.Equal(1, drawn)
                   Application.DoEvents()
                   Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f Is PrintPreviewDialog OrElse f.Name = "PrintingDialog"))
                   ' Printing counts as done once a new file appears in the PDF folder under the
                   ' user profile. The folder is created so the count before printing can be
                   ' taken.
                   Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                   Directory.CreateDirectory(pdfs)
                   Dim before As Integer = Directory.GetFiles(pdfs).Length
                   ' The print dialog is matched by its caption and accepted through its
                   ' AcceptButton.
                   Fx.Expect(Function(f) f.Text = "Print", Sub(f) f.AcceptButton.PerformClick())
                   page.btnPrint.PerformClick()
                   Assert.True(Fx.Pump(Function() Directory.GetFiles(pdfs).Length > before), "no PDF was printed")
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenPath_ShowsTheArchiveFolderInExplorer()
        Fx.Run(Sub()
                   Archives(1)
                   Dim page As UC_Pencarian = SearchPage(Fx.SignIn("admin", "admin"))
                   SelectArchive(page, 0)
                   page.btnOpenPath.PerformClick()
                   ' The archive's folder does not exist yet, so only a message is shown.
                   Assert.Equal("Directory doesn't exixts", Fx.LastMessage())
                   Call New c_entry().CreateFolder(page.lblNoArsip.Text)
                   ' Messages is cleared, so the Empty check covers only the second click.
                   Fx.Messages.Clear()
                   page.btnOpenPath.PerformClick()
                   Assert.Empty(Fx.Messages)
                   Dim explorer As Process = Nothing
                   ' Waits up to 20 seconds for a process whose command line names explorer.exe.
                   ' The fixture put an Explorer folder first on PATH.
                   Assert.True(Fx.Pump(Function()
                                           explorer = Process.GetProcesses().FirstOrDefault(Function(p) IsExplorer(p))
                                           Return explorer IsNot Nothing
                                       End Function))
                   ' Killed so that it does not outlive the test.
                   explorer.Kill()
               End Sub)
    End Sub

    Private Function IsExplorer(ByVal p As Process) As Boolean
        Try
            ' Reads the command line from /proc, so this only works on Linux.
            Return File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("explorer.exe")
        Catch ex As Exception
            ' A process that has ended, or an unreadable entry, counts as not found, so the poll
            ' goes on.
            Return False
        End Try
    End Function

    <Fact>
    Public Sub EditDialog_Scans_ShowsPages_Deletes_Saves_AndDeletesTheArchive()
        Fx.Run(Sub()
                   Archives(11)
                   Koneksi()
                   ' Every archive's created date is set to 2 January 2020 (month first), so the
                   ' test can check later that editing keeps it.
                   Dim created As New SqlClient.SqlCommand("update tb_arsip set tgl_created = @date", Conn)
                   created.Parameters.AddWithValue("@date", "01/02/2020")
                   created.ExecuteNonQuery()
                   Dim page As UC_Pencarian = SearchPage(Fx.SignIn("admin", "admin"))
                   SelectArchive(page, 0)
                   Dim code As String = page.lblNoArsip.Text
                   ' The first edit is closed at once, to show that paging still works after the
                   ' dialog.
                   Fx.Expect(Of Edit_Archive)(Sub(f) f.Close())
                   page.btnEdit.PerformClick()
                   page.btnNextPage.PerformClick()
                   Assert.Equal("Showing 11 to 11 of 11", page.LBLShowing.Text)
                   page.btnFirstPage.PerformClick()
                   Fx.Expect(Of Edit_Archive)(Sub(f)
                                                  ' With the variable empty, Twain32.Acquire throws
                                                  ' "No paper in the scanner", which the dialog shows
                                                  ' after "Error :". The variable is restored before
                                                  ' the next scans.
                                                  Environment.SetEnvironmentVariable("XPIRE_SCAN_FILE", "")
                                                  f.btnScan.PerformClick()
                                                  Environment.SetEnvironmentVariable("XPIRE_SCAN_FILE", Path.Combine(Fx.DataDir, "scan.png"))
                                                  Assert.StartsWith("Error :" & vbCrLf & "No paper in the scanner", Fx.LastMessage())
                                                  f.btnScan.PerformClick()
                                                  f.btnScan.PerformClick()
                                                  f.btnScan.PerformClick()
                                                  ' Three scans give three list items, three navigator
                                                  ' pages and files numbered 001 to 003.
                                                  Assert.Equal(3, f.LV.Items.Count)
                                                  Assert.Equal(3, f.KryptonNavigator1.Pages.Count)
                                                  Assert.True(File.Exists(Path.Combine(Folder, code, code & "003.jpg")))
                                                  f.txtTitle.Text = ""
                                                  ' Saving with an empty title and answering Cancel to
                                                  ' its message box leaves the dialog open, with the
                                                  ' archive's data and all three images.
                                                  Fx.Answer(DialogResult.Cancel)
                                                  f.btnSave.PerformClick()
                                                  Assert.Equal({code, "Info 1"}, {f.txtArchiveCode.Text, f.txtInfo.Text})
                                                  Assert.Equal(3, f.LV.Items.Count)
                                                  f.LV.Items(0).Focused = True
                                                  ' A double-click on the focused first item selects
                                                  ' the navigator page whose picture shows that same
                                                  ' file.
                                                  Fx.Fire(f.LV, "OnDoubleClick", EventArgs.Empty)
                                                  Assert.Equal(f.LV.Items(0).SubItems(1).Text, DirectCast(f.KryptonNavigator1.SelectedPage.Controls(0), PictureBox).ImageLocation)
                                                  Fx.Fire(f.LV, "OnClick", EventArgs.Empty)
                                                  Fx.Answer(DialogResult.OK)
                                                  ' The confirmed delete removes the focused first
                                                  ' image. The others keep their numbers 002 and 003,
                                                  ' and the 001 file is gone.
                                                  f.btnDelete.PerformClick()
                                                  Assert.Equal({code & "002", code & "003"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
                                                  Assert.False(File.Exists(Path.Combine(Folder, code, code & "001.jpg")))
                                                  Fx.Answer(DialogResult.OK)
                                                  ' Delete All, confirmed with OK, empties both the
                                                  ' list and the archive's folder, but the folder
                                                  ' itself remains.
                                                  Fx.MenuItem(f.btnDelete.KryptonContextMenu, "Delete All").PerformClick()
                                                  Assert.Equal(0, f.LV.Items.Count)
                                                  Assert.Empty(Directory.GetFiles(Path.Combine(Folder, code)))
                                                  f.txtTitle.Text = "Changed"
                                                  ' Saving with a title closes the dialog, so
                                                  ' btnEdit's click returns and the next assert reads
                                                  ' the save message.
                                                  f.btnSave.PerformClick()
                                              End Sub)
                   page.btnEdit.PerformClick()
                   Assert.Equal("Saving Success", Fx.LastMessage())
                   Dim row As DataRow = New c_pencarian().GetDetail(code).Tables(0).Rows(0)
                   Assert.Equal("Changed", row("judul_surat"))
                   Assert.Equal(Today, row("tgl_modified"))
                   ' The edit changes the title and sets the modified date to today, but keeps the
                   ' created date set above.
                   Assert.Equal(#1/2/2020#, row("tgl_created"))
                   page = Fx.Page(Of UC_Pencarian)()
                   SelectArchive(page, 0)
                   Fx.Expect(Of Edit_Archive)(Sub(f)
                                                  Fx.Answer(DialogResult.OK)
                                                  ' Deleting the archive from the dialog, confirmed
                                                  ' with OK, removes its record, its folder and writes
                                                  ' a log line.
                                                  f.btnDeleteArchive.PerformClick()
                                              End Sub)
                   page.btnEdit.PerformClick()
                   Assert.False(New c_entry().CheckArchiveCode(code))
                   Assert.False(Directory.Exists(Path.Combine(Folder, code)))
                   Assert.True(Fx.LogCount("Delete Archive Success") > 0)
               End Sub)
    End Sub
End Class
