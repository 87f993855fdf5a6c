' Shows archive records in a paged grid and, for the record the user picks, lists its image files
' and lets the user view, preview, print or open their folder. The full or searched result is held
' in dtSource, and TampilGrid and LoadPage copy one page of it at a time into the grid. The fields
' pageSize, PageCount, currentPage, recNo and maxRec together hold the paging position, so the
' navigation buttons must keep them in step. A grid cell click fills the archive labels and the
' image list. A list click sets ImageSelected and PathSelected, which the print and preview
' buttons require.
Imports System.Math
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.IO

Public Class UC_Pencarian
    ''' <summary>
    ''' Holds every row of the current full list or search result; the grid only ever shows a page
    ''' copied from it.
    ''' </summary>
    Private dtSource As DataTable
    Private PageCount As Integer
    Private maxRec As Integer
    Private pageSize As Integer
    Private currentPage As Integer
    ''' <summary>
    ''' Index of the next row of dtSource to copy; after a load it equals the number of rows up to
    ''' the end of the shown page.
    ''' </summary>
    Private recNo As Integer

    ''' <summary>
    ''' Both are set from the clicked list item, and PathSelected is cleared when the file is
    ''' missing, so the print and preview buttons need both to be non-empty.
    ''' </summary>
    Private ImageSelected As String = ""
    Private PathSelected As String = ""

    Private WithEvents printDoc As New PrintDocument

    ''' <summary>
    ''' Calls Koneksi, then fills the shared DS through GetAll and keeps its first table as the
    ''' unfiltered source for paging.
    ''' </summary>
    Public Sub Initial_Load_Grid()
        Call Koneksi()

        Dim Action As New c_pencarian
        DS = Action.GetAll

        dtSource = DS.Tables(0)

    End Sub

    ''' <summary>
    ''' Recomputes the paging from the chosen page size and shows page 1; dtSource must already be
    ''' filled. Example: 25 rows with page size 10 gives 25 \ 10 = 2, plus one for the remainder 5,
    ''' so 3 pages.
    ''' </summary>
    Public Sub TampilGrid()
        pageSize = CInt(txtPageSize.Text)
        maxRec = dtSource.Rows.Count
        PageCount = maxRec \ pageSize
        If maxRec Mod pageSize > 0 Then
            PageCount = PageCount + 1
        End If
        currentPage = 1
        recNo = 0
        LoadPage()

    End Sub
    ''' <summary>
    ''' Copies the rows from recNo up to the end of the current page into a new table with the same
    ''' columns and binds it. The last page ends at maxRec; any other page ends at pageSize *
    ''' currentPage.
    ''' </summary>
    Private Sub LoadPage()
        Dim myRow As Integer
        Dim displayRows As Integer
        Dim firstRowIndex As Integer
        Dim dtPage As DataTable
        dtPage = dtSource.Clone
        ' For 25 rows and size 10, page 3 copies rows 20 to 24 and page 2 copies rows 10 to 19.
        ' With no rows, PageCount is 0, and the row-count check below leaves the page empty.
        If currentPage = PageCount Then
            displayRows = maxRec
        Else
            displayRows = pageSize * currentPage
        End If
        firstRowIndex = recNo
        If dtSource.Rows.Count > 0 Then
            For myRow = firstRowIndex To displayRows - 1
                dtPage.ImportRow(dtSource.Rows(myRow))
                recNo += 1
            Next
        End If
        DGVPencarian.DataSource = dtPage
        DisplayPageInfo()
    End Sub

    Private Sub btnNextPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextPage.Click

        ' pageSize stays 0 until TampilGrid has run, so paging is refused before then.
        If CheckFillButton() = False Then
            Return
        End If

        If pageSize = 0 Then
            MessageBox.Show("Set the Page Size, and then click the ""Fill Grid"" button!")
            Return
        End If
        ' No reset of recNo is needed, because LoadPage continues from the row after the page just
        ' shown. When already past the last page, recNo equals maxRec and the user is told.
        currentPage += 1
        If currentPage > PageCount Then
            currentPage = PageCount
            If recNo = maxRec Then
                MessageBox.Show("You are at the Last Page!")
                Return
            End If
        End If
        LoadPage()
    End Sub

    Private Sub btnPreviousPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreviousPage.Click
        If CheckFillButton() = False Then
            Return
        End If

        ' Stepping back must move recNo to the start of the earlier page, because after a load it
        ' points past the page just shown.
        If currentPage = PageCount And currentPage > 1 Then
            recNo = pageSize * (currentPage - 2)
        End If
        currentPage -= 1
        If currentPage < 1 Then
            MessageBox.Show("You are at the First Page!")
            currentPage = 1
            Return
        End If
        ' Example: size 10, leaving page 3 for page 2 sets recNo to 10, so LoadPage copies rows 10
        ' to 19.
        recNo = pageSize * (currentPage - 1)
        LoadPage()
    End Sub

    Private Sub btnFirstPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirstPage.Click

        If CheckFillButton() = False Then
            Return
        End If

        If currentPage = 1 Then
            MessageBox.Show("You are at the First Page!")
            Return
        End If
        currentPage = 1
        recNo = 0
        LoadPage()

    End Sub

    Private Sub btnLastPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLastPage.Click

        If CheckFillButton() = False Then
            Return
        End If

        ' recNo equals maxRec only when the last page is already loaded.
        If recNo = maxRec Then
            MessageBox.Show("You are at the Last Page!")
            Return
        End If
        currentPage = PageCount
        ' Example: 25 rows and size 10 start the last page at row 20.
        recNo = pageSize * (currentPage - 1)
        LoadPage()
    End Sub

    ''' <summary>
    ''' Builds the page label and the row range. The first shown row is (currentPage - 1) * page
    ''' size + 1, and the last shown row is recNo. For page 2 of 25 rows with size 10, this gives
    ''' "Showing 11 to 20 of 25".
    ''' </summary>
    Private Sub DisplayPageInfo()

        Dim idxFirst As Integer
        txtDisplayPageNo.Text = "Page " & currentPage.ToString & "/ " & PageCount.ToString
        If currentPage = 1 Then
            idxFirst = 1
        Else
            idxFirst = CInt((currentPage - 1) * Val(txtPageSize.Text) + 1)
        End If
        LBLShowing.Text = "Showing " & idxFirst & " to " & recNo & " of " & maxRec & ""

    End Sub

    Private Function CheckFillButton() As Boolean

        If pageSize = 0 Then
            MessageBox.Show("Set the Page Size, and then click the ""Fill Grid"" button!")
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Opens the view-mode menu under the View button; the menu commands below set how PictureBox1
    ''' sizes the chosen image.
    ''' </summary>
    Private Sub Open_ViewCMD_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles Open_ViewCMD.Execute
        Me.ViewContexMenu.Show(Me.btnView)
    End Sub

    Private Sub cmd_Normal_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Normal.Execute
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Normal
    End Sub

    Private Sub cmd_Zoom_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Zoom.Execute
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
    End Sub

    Private Sub cmd_Strech_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_Strech.Execute
        Me.PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' A selection counts only if LV_Click found the file, since it clears PathSelected otherwise;
    ''' EndPreview runs after the preview closes.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        If ImageSelected = "" Or PathSelected = "" Then
            MsgBox("Please select image first", vbOKOnly + vbExclamation)
            Exit Sub
        Else
            PrintPreviewDialog1Pencarian.Document = PrintDocument1Pencarian
            PrintPreviewDialog1Pencarian.ShowDialog(Me)
            EndPreview()
        End If
    End Sub

    ''' <summary>
    ''' Mono's preview leaves its controller on the document and its hidden status form open, so Print
    ''' would go nowhere and the program would not end.
    ''' </summary>
    Private Sub EndPreview()
        PrintDocument1Pencarian.PrintController = New StandardPrintController
        If Application.OpenForms("PrintingDialog") IsNot Nothing Then Application.OpenForms("PrintingDialog").Close()
    End Sub

    ''' <summary>
    ''' Draws the picture box image at its own size at the top-left corner of the page margins.
    ''' </summary>
    Private Sub PrintImage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles printDoc.PrintPage
        e.Graphics.DrawImage(PictureBox1.Image, e.MarginBounds.Left, e.MarginBounds.Top)
    End Sub

    ''' <summary>
    ''' Sets zero margins on the document's default page settings and draws the image unscaled from
    ''' the page's top-left corner.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1Pencarian.PrintPage
        ' set margin picture box
        Dim margin As New Printing.Margins
        margin.Left = 0
        margin.Right = 0
        margin.Top = 0
        margin.Bottom = 0
        PrintDocument1Pencarian.DefaultPageSettings.Margins = margin
        e.Graphics.DrawImage(PictureBox1.Image, 0, 0)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If ImageSelected = "" Or PathSelected = "" Then
            MsgBox("Please select image first", vbOKOnly + vbExclamation)
            Exit Sub
        Else
            ' The chosen printer settings are copied onto the document before printing, so
            ' printing uses the printer picked in the dialog.
            If PrintDialog1Pencarian.ShowDialog = Windows.Forms.DialogResult.OK Then
                PrintDocument1Pencarian.PrinterSettings = PrintDialog1Pencarian.PrinterSettings
                PrintDocument1Pencarian.Print()

            End If
        End If
    End Sub


    Private Sub btnOpenPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPath.Click
        If lblNoArsip.Text = "" Then
            MsgBox("Directory can not be opened", vbOKOnly + vbExclamation)
            Exit Sub
        Else
            Dim Action As New c_entry
            ' The archive folder is the base path from c_entry joined with the archive number
            ' shown in lblNoArsip.
            Dim folder As String = Action.GetPath & "\" & lblNoArsip.Text
            If IO.Directory.Exists(folder) Then
                Try
                    System.Diagnostics.Process.Start("explorer.exe", folder)
                Catch ex As Exception
                    MsgBox("Error : " & vbCrLf & ex.Message, vbOKOnly + vbExclamation)
                End Try
            Else
                MsgBox("Directory doesn't exixts", vbOKOnly + vbExclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: a page size must be chosen before TampilGrid reads it, and
    ''' Initial_Load_Grid must fill dtSource first. The image list starts with its columns and no
    ''' rows.
    ''' </summary>
    Private Sub UC_Pencarian_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LBLTitle.Text = "Search" 'text header
        txtPageSize.SelectedIndex = 0 'jml row dari grid
        Initial_Load_Grid()
        TampilGrid()
        CreateColumn_LV()
    End Sub

    Private Sub txtPageSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPageSize.SelectedIndexChanged
        ' With a search term in the box, dtSource already holds its results.
        If txtSearch.Text = "" Then Call Initial_Load_Grid()
        Call TampilGrid()
        Me.DGVPencarian.Focus()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' A non-empty search term replaces dtSource with the search result; clearing the box
        ' resets the page size and reloads the full list.
        If txtSearch.Text <> "" Then
            Dim Action As New c_pencarian
            DS = Action.GetSearch(txtSearch.Text)
            dtSource = DS.Tables(0)
            Call TampilGrid()
        Else
            txtPageSize.SelectedIndex = 0
            Call Initial_Load_Grid()
            Call TampilGrid()
        End If
    End Sub

    ''' <summary>
    ''' LV.Clear removes items and columns alike, so this must run before CreateRow_LV or the rows
    ''' of earlier archives would remain.
    ''' </summary>
    Public Sub CreateColumn_LV()
        LV.Clear()
        LV.Columns.Add("Filename", "File Name")
        LV.Columns.Add("Path", "Path")
        LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Reads the images of the archive in lblNoArsip through the shared reader DR. The list shows
    ''' the file name taken from nama_gambar and the full path from lokasi, then the shared
    ''' connection CONN is closed.
    ''' </summary>
    Public Sub CreateRow_LV()
        Dim Action As New c_entry
        DR = Action.GetAllImage(lblNoArsip.Text)
        While DR.Read
            With LV.Items.Add(System.IO.Path.GetFileName(DR("nama_gambar")))
                .SubItems.Add(DR("lokasi"))
            End With
        End While
        LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        CONN.Close()
    End Sub

    Private Sub DGVPencarian_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVPencarian.CellClick
        ' Errors raised below, such as on a header click where RowIndex is -1, are skipped, and
        ' the remaining lines still run.
        On Error Resume Next
        ' Cells 0, 2 and 3 supply the archive number, name and date, and the date is shown as "dd
        ' MMMM yyy".
        lblNoArsip.Text = DGVPencarian.Rows(e.RowIndex).Cells(0).Value
        lblName.Text = DGVPencarian.Rows(e.RowIndex).Cells(2).Value
        lblDate.Text = Format(DGVPencarian.Rows(e.RowIndex).Cells(3).Value, "dd MMMM yyy")

        Call CreateColumn_LV()
        Call CreateRow_LV()

    End Sub

    Private Sub btnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        If lblNoArsip.Text = "" Then
            MsgBox("Select archive first, please !", vbOKOnly + vbExclamation)
            Exit Sub
        Else
            Dim Action As New c_pencarian
            ' The detail result goes to a local dtSource, so the paged list stays as it is, and
            ' Rows(0) below expects at least one row.
            DS = Action.GetDetail(lblNoArsip.Text.Trim)
            Dim dtSource As DataTable = DS.Tables(0)

            With Detail_Arsip
                ' Each text field uses ToString, and only tgl_modified is checked for DBNull,
                ' shown as " - " when empty.
                .lblArsip.Text = dtSource.Rows(0)("no_arsip").ToString
                .lblDocNumb.Text = dtSource.Rows(0)("no_surat").ToString
                .lblDate.Text = Format(dtSource.Rows(0)("tgl_surat"), "dd MMMM yyy")
                .lblTitle.Text = dtSource.Rows(0)("judul_surat").ToString
                .lblInfo.Text = dtSource.Rows(0)("keterangan").ToString
                .lblCreate.Text = Format(dtSource.Rows(0)("tgl_created"), "dd MMMM yyy")
                If IsDBNull(dtSource.Rows(0)("tgl_modified")) Then
                    .lblModif.Text = " - "
                Else
                    .lblModif.Text = Format(dtSource.Rows(0)("tgl_modified"), "dd MMMM yyy")
                End If
                .ShowDialog(Me)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Uses the same detail query as btnDetail. The date is parsed back with CDate from its string
    ''' form, and the edit form's image list is filled the same way as CreateRow_LV.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lblNoArsip.Text = "" Then
            MsgBox("Select archive first, please !", vbOKOnly + vbExclamation)
            Exit Sub
        Else
            Dim Action As New c_pencarian
            DS = Action.GetDetail(lblNoArsip.Text.Trim)
            Dim dtSource As DataTable = DS.Tables(0)

            With Edit_Archive
                .txtArchiveCode.Text = dtSource.Rows(0)("no_arsip").ToString
                .txtDocNumber.Text = dtSource.Rows(0)("no_surat").ToString
                .DTP.Value = CDate(dtSource.Rows(0)("tgl_surat").ToString)
                .txtTitle.Text = dtSource.Rows(0)("judul_surat").ToString
                .txtInfo.Text = dtSource.Rows(0)("keterangan").ToString

                .LV.Clear()
                .LV.Columns.Add("Filename", "File Name")
                .LV.Columns.Add("Path", "Path")

                Dim Act As New c_entry
                DR = Act.GetAllImage(Me.lblNoArsip.Text)
                While DR.Read
                    With .LV.Items.Add(System.IO.Path.GetFileName(DR("nama_gambar")))
                        .SubItems.Add(DR("lokasi"))
                    End With
                End While
                .LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                CONN.Close()

                .ShowDialog(Me)
            End With
        End If
    End Sub

    Private Sub BTNTutup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNTutup.Click
        gotoMain() 'Tutup Function gotoMain
    End Sub

    ''' <summary>
    ''' Single click loads the picked image into PictureBox1 and stretches it to fit.
    ''' </summary>
    Private Sub LV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.Click
        With LV
            If .Items.Count = 0 Then Exit Sub
            ' SubItems(0) is the file name and SubItems(1) is the full path, as built in
            ' CreateRow_LV. A missing file clears the selection, as there is no image to open.
            ImageSelected = .FocusedItem.SubItems(0).Text
            PathSelected = .FocusedItem.SubItems(1).Text
            If System.IO.File.Exists(PathSelected) Then
                PictureBox1.ImageLocation = PathSelected
                PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            Else
                PathSelected = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Double click skips the picture box and opens the print preview directly when the file
    ''' exists, then runs EndPreview like btnOpen.
    ''' </summary>
    Private Sub LV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        With LV
            If .Items.Count = 0 Then Exit Sub
            ImageSelected = .FocusedItem.SubItems(0).Text
            PathSelected = .FocusedItem.SubItems(1).Text
            If System.IO.File.Exists(PathSelected) Then
                PrintPreviewDialog1Pencarian.Document = PrintDocument1Pencarian
                PrintPreviewDialog1Pencarian.ShowDialog(Me)
                EndPreview()
            Else
                PathSelected = ""
            End If
        End With
    End Sub

End Class
