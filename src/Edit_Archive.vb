' Edits an existing archive record: its text fields, its date and the images filed under its
' archive code, which appear as rows in the list LV and as zoomable tabs in KryptonNavigator1.
' Images arrive either from a TWAIN scan, which is saved when the AcquireCompleted event fires, or
' by copying files chosen in OpenFileDialog1. Every data and file operation goes through a fresh
' c_entry instance, keyed by txtArchiveCode.Text. Clicking a list row stores its name and path in
' two fields, which the delete handlers then read.
Imports Saraff.Twain
Imports System.IO
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Toolkit

Public Class Edit_Archive
    ''' <summary>
    ''' Name and path of the last clicked list row, set by LV_Click; an empty value means nothing is
    ''' selected, and both delete handlers refuse to run.
    ''' </summary>
    Private ImageSelected As String = ""
    Private PathSelected As String = ""

    ''' <summary>
    ''' Resets every input and tab, calls gotoPage with a new UC_Pencarian, then closes this form,
    ''' so any caller that runs Clear also ends the edit session.
    ''' </summary>
    Public Sub Clear()
        With Me
            txtArchiveCode.Clear()
            txtDocNumber.Clear()
            txtInfo.Clear()
            txtTitle.Clear()
            DTP.Value = Today
            LV.Items.Clear()

            .KryptonNavigator1.Pages.Clear()

            gotoPage(New UC_Pencarian)
            .Close()
        End With
    End Sub

    ''' <summary>
    ''' The save counts as successful only when UpdateArchive returns exactly "Saving Success"; any
    ''' other string is shown to the user as an error and the form stays open.
    ''' </summary>
    Public Sub SaveArchive()
        Dim Data As New c_entry
        ' The date is passed as text, month first, then day, then year.
        Dim msg As String = Data.UpdateArchive(txtArchiveCode.Text, txtDocNumber.Text, txtTitle.Text, Format(DTP.Value, "MM/dd/yyy"), txtInfo.Text)

        If msg = "Saving Success" Then
            MsgBox(msg, MsgBoxStyle.Information, "")
            WriteLog("Edit Archive", "Update Archive Success")
            Clear()
        Else
            MsgBox(msg, MsgBoxStyle.Critical, "Error")
        End If
    End Sub

    ''' <summary>
    ''' ListView.Clear removes columns as well as items, so the two columns are added back here, and
    ''' CreateRow_LV must run afterwards to fill the rows.
    ''' </summary>
    Public Sub CreateColumn_LV()
        With Me
            LV.Clear()
            LV.Columns.Add("Filename", "File Name")
            LV.Columns.Add("Path", "Path")

            LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        End With
    End Sub

    ''' <summary>
    ''' Shows an image in a new tab and selects that tab; the image is also written to ImagePath
    ''' before the tab is added, so if the save throws, no tab appears.
    ''' </summary>
    Public Sub addPage(ByVal filename As String, ByVal sourceImage As Object, ByVal ImagePath As String)
        Dim p As KryptonPage = New KryptonPage
        Dim pic As PictureBox = New PictureBox

        p.Text = filename
        pic.BorderStyle = System.Windows.Forms.BorderStyle.None
        pic.Dock = System.Windows.Forms.DockStyle.Fill
        p.Controls.Add(pic)
        pic.Image = sourceImage
        pic.SizeMode = PictureBoxSizeMode.Zoom
        pic.Image.Save(ImagePath)

        With Me
            .KryptonNavigator1.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {p})
            .KryptonNavigator1.SelectedPage = p
        End With
    End Sub

    ''' <summary>
    ''' Unlike addPage, this writes nothing: the PictureBox loads the picture itself from the file
    ''' at ImagePath.
    ''' </summary>
    Public Sub OpenPage(ByVal filename As String, ByVal ImagePath As String)
        Dim p As KryptonPage = New KryptonPage
        Dim pic As PictureBox = New PictureBox

        p.Text = filename
        pic.BorderStyle = System.Windows.Forms.BorderStyle.None
        pic.Dock = System.Windows.Forms.DockStyle.Fill
        p.Controls.Add(pic)
        pic.ImageLocation = ImagePath
        pic.SizeMode = PictureBoxSizeMode.Zoom

        With Me
            .KryptonNavigator1.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {p})
            .KryptonNavigator1.SelectedPage = p
        End With
    End Sub

    ''' <summary>
    ''' Appends one row per record from GetAllImage, with the bare file name taken from nama_gambar
    ''' and the full path from lokasi; it never clears LV, so callers run CreateColumn_LV first to
    ''' avoid duplicate rows.
    ''' </summary>
    Public Sub CreateRow_LV()
        With Me
            Dim Data As New c_entry
            DR = Data.GetAllImage(txtArchiveCode.Text)

            While DR.Read
                .LV.Items.Add(Path.GetFileName(DR("nama_gambar"))).SubItems.Add(DR("lokasi"))
            End While

            .LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            ' The shared connection is closed only after the reader has been fully read.
            CONN.Close()
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtArchiveCode.Text = "" Then
            MsgBox("Error :" & vbCrLf & "Cannot saving archive cause Archive Code is empty", MsgBoxStyle.Critical, "")
            Exit Sub
        End If

        ' If any text field is empty, saving needs at least one image plus a confirmation; for
        ' example, an empty title with two listed images brings up the OK/Cancel prompt. If every
        ' field is filled, it saves at once, even with no images.
        If txtDocNumber.Text = "" Or txtInfo.Text = "" Or txtTitle.Text = "" Then
            If LV.Items.Count = 0 Then
                MsgBox("Warning :" & vbCrLf & "Cannot saving archive cause image is empty", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
            End If

            If MessageBox.Show("There are empty field, are you sure want to save ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                SaveArchive()
            End If
        Else
            SaveArchive()
        End If
    End Sub

    ''' <summary>
    ''' Runs after the scanner finishes. The folder and a new image name are created first, and then
    ''' SaveImage supplies the path that addPage writes to. Only the first acquired image, index 0,
    ''' is used. Any failure is shown and logged, and no list row is added.
    ''' </summary>
    Private Sub _twain32_AcquireCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _twain32.AcquireCompleted
        Try
            Dim Data As New c_entry
            Data.CreateFolder(txtArchiveCode.Text)

            Dim filename As String = Data.CreateImageName(txtArchiveCode.Text)
            Dim ImagePath As String = Data.SaveImage(txtArchiveCode.Text, filename)

            addPage(filename, _twain32.GetImage(0), ImagePath)
            LV.Items.Add(filename).SubItems.Add(ImagePath)

            LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ex.GetType().Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteLog("Edit Archive", ex.Message)
        End Try
    End Sub

    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        Try
            Dim Data As New c_entry
            ' When CheckArchiveCode returns False, the record is first inserted with the current
            ' field values so that scanned images have an archive to attach to; either way the
            ' user then picks a TWAIN source and acquisition starts, which later raises
            ' AcquireCompleted.
            Dim b As Boolean = Data.CheckArchiveCode(txtArchiveCode.Text)

            If b = False Then
                Data.InitialSaveArchive(txtArchiveCode.Text, txtDocNumber.Text, txtTitle.Text, Format(DTP.Value, "MM/dd/yyy"), txtInfo.Text)

                _twain32.SelectSource()
                _twain32.Acquire()
            Else
                _twain32.SelectSource()
                _twain32.Acquire()
            End If
        Catch ex As Exception
            MsgBox("Error :" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub LV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.Click
        With Me.LV
            If .Items.Count = 0 Then
                Exit Sub
            End If

            ' Sub-item 0 holds the file name and sub-item 1 the full path, matching the column
            ' order from CreateColumn_LV.
            ImageSelected = .FocusedItem.SubItems(0).Text
            PathSelected = .FocusedItem.SubItems(1).Text
        End With
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        With Me.LV
            If .Items.Count = 0 Then
                Exit Sub
            End If

            ' Opens a new tab on every double-click, so opening the same row twice gives two tabs.
            OpenPage(.FocusedItem.SubItems(0).Text, .FocusedItem.SubItems(1).Text)
        End With
    End Sub

    Private Sub btnOpenPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPath.Click
        If txtArchiveCode.Text = "" Then
            MsgBox("Directory can not be opened", MsgBoxStyle.Exclamation)
        Else
            Dim Data As New c_entry
            ' The folder is built as the base path, a backslash and the archive code; for example,
            ' base X and code A01 give X\A01.
            Dim folder As String = Data.GetPath() & "\" & txtArchiveCode.Text

            If Directory.Exists(folder) Then
                Try
                    Process.Start("explorer.exe", folder)
                Catch ex As Exception
                    MsgBox("Error : " & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
                End Try
            Else
                MsgBox("Directory doesn't exixts", MsgBoxStyle.Exclamation, "Warning")
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If ImageSelected = "" Or PathSelected = "" Then
            MsgBox("Please select image first", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show("Are you sure want to delete ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim data As New c_entry
            ' DeleteSelected returns an empty string on success and error text otherwise; on
            ' success the list is rebuilt from the stored records rather than edited in place.
            Dim msg As String = data.DeleteSelected(txtArchiveCode.Text, ImageSelected, PathSelected)

            If msg <> "" Then
                MsgBox("Error :" & vbCrLf & msg, MsgBoxStyle.Critical, "Error")
            Else
                WriteLog("Edit Archive", "Delete Image Success")

                CreateColumn_LV()
                CreateRow_LV()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same work as btnDelete_Click, for the command bound to cmd_DeleteSelect.
    ''' </summary>
    Private Sub cmd_DeleteSelect_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_DeleteSelect.Execute
        If ImageSelected = "" Or PathSelected = "" Then
            MsgBox("Please select image first", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show("Are you sure want to delete ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim data As New c_entry
            Dim msg As String = data.DeleteSelected(txtArchiveCode.Text, ImageSelected, PathSelected)

            If msg <> "" Then
                MsgBox("Error :" & vbCrLf & msg, MsgBoxStyle.Critical, "Error")
            Else
                WriteLog("Edit Archive", "Delete Image Success")

                CreateColumn_LV()
                CreateRow_LV()
            End If
        End If
    End Sub

    Private Sub cmd_DeleteAll_Execute(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_DeleteAll.Execute
        With Me
            If .LV.Items.Count > 0 Then
                If MessageBox.Show("Are you sure want to delete ? Images will be deleted permanently", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                    Dim data As New c_entry
                    Dim msg As String = data.DeleteAll(.txtArchiveCode.Text)

                    If msg <> "" Then
                        MsgBox("Error :" & vbCrLf & msg, MsgBoxStyle.Critical, "Error")
                    Else
                        WriteLog("Edit Archive", "Delete All Image Success")

                        ' Only the columns are rebuilt, which leaves the list empty because
                        ' LV.Clear has already removed every row.
                        Call CreateColumn_LV()
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' With an empty archive code the button does nothing and shows no message.
        If txtArchiveCode.Text <> "" Then
            OpenFileDialog1.Filter = "Image File | *.jpg;*.png"

            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Each file has its own Try, so one failed copy is reported and the loop goes on
                ' to the next file.
                For Each f As String In OpenFileDialog1.FileNames
                    Try
                        Dim Data As New c_entry
                        Data.CreateFolder(txtArchiveCode.Text)
                        Dim filename As String = Data.CreateImageName(txtArchiveCode.Text)
                        Dim b As Boolean = Data.CheckArchiveCode(txtArchiveCode.Text)
                        ' The target name always ends in .jpg, whatever the source file's
                        ' extension, so a chosen .png file is stored under a .jpg name.
                        Dim NewPathImage As String = Path.Combine(Data.GetPath(), txtArchiveCode.Text, filename & ".jpg")

                        ' The file is copied before InitialSaveArchive and SaveImage run, so a
                        ' failed copy creates neither the record nor the image entry.
                        FileCopy(f, NewPathImage)

                        If b = False Then
                            Data.InitialSaveArchive(txtArchiveCode.Text, txtDocNumber.Text, txtTitle.Text, Format(DTP.Value, "MM/dd/yyy"), txtInfo.Text)
                        End If

                        Data.SaveImage(txtArchiveCode.Text, filename)
                        WriteLog("Edit Archive", "Add Image Success")

                        LV.Items.Add(filename).SubItems.Add(NewPathImage)
                        LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    Catch ex As Exception
                        MsgBox("Error :" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
                    End Try
                Next
            End If
        End If
    End Sub

    Private Sub btnDeleteArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteArchive.Click
        If MessageBox.Show("Are you sure want to delete ? Images will be deleted permanently", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            Dim data As New c_entry
            ' On success Clear runs, which also closes this form.
            Dim msg As String = data.DeleteArchive(txtArchiveCode.Text)

            If msg <> "" Then
                MsgBox("Error :" & vbCrLf & msg, MsgBoxStyle.Critical, "Error")
            Else
                WriteLog("Edit Archive", "Delete Archive Success")

                Clear()
            End If
        End If
    End Sub
End Class
