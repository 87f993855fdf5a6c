''' <summary>
''' Collects one archive entry: an archive code, document fields, and images from files or a
''' scanner. StoredEntry creates the archive row before the first image. StoreImage registers,
''' writes and lists each image. Saving writes the fields and resets the form for a new code.
''' </summary>
Public Class UC_Entry
    Private Sub UC_Entry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LBLTitle.Text = "Entry Archive"
        NewEntry()
    End Sub

    Private Sub NewEntry()
        txtDocNumber.Clear()
        txtTitle.Clear()
        txtInfo.Clear()
        DTP.Value = Today
        ' Clear also removes the columns, so both are added again here.
        LV.Clear()
        LV.Columns.Add("Filename", "File Name")
        LV.Columns.Add("Path", "Path")
        LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
        txtArchiveCode.Text = New c_entry().AutoCode()
    End Sub

    ''' <summary>Creates the archive row for a code that is not stored yet.</summary>
    Private Function StoredEntry() As c_entry
        Dim Data As New c_entry
        ' This runs before each image and on save, so the row exists whichever comes first; when
        ' CheckArchiveCode returns True nothing is written here.
        If Not Data.CheckArchiveCode(txtArchiveCode.Text) Then
            Data.InitialSaveArchive(txtArchiveCode.Text, txtDocNumber.Text, txtTitle.Text, Format(DTP.Value, "MM/dd/yyy"), txtInfo.Text)
        End If
        Return Data
    End Function

    ''' <summary>Registers the next image of the archive, lets writeFile put it at the path SaveImage returns, and lists it.</summary>
    Private Sub StoreImage(ByVal action As String, ByVal writeFile As Action(Of String))
        Dim Data As c_entry = StoredEntry()
        Data.CreateFolder(txtArchiveCode.Text)
        Dim filename As String = Data.CreateImageName(txtArchiveCode.Text)
        Dim ImagePath As String = Data.SaveImage(txtArchiveCode.Text, filename)
        ' SaveImage signals failure with the text "Error"; throwing sends it to the caller's Catch
        ' before any file is written or listed.
        If ImagePath = "Error" Then Throw New Exception("Image " & filename & " could not be stored")
        ' This runs only after registration; if writeFile throws, logging and listing are skipped.
        writeFile(ImagePath)
        WriteLog("Entry Archive", action)
        LV.Items.Add(filename).SubItems.Add(ImagePath)
        LV.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtArchiveCode.Text = "" Then Exit Sub
        OpenFileDialog1.Filter = "Image File | *.jpg;*.png"
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' Each file has its own Try, so one failing file is reported and the rest are still
        ' stored.
        For Each f As String In OpenFileDialog1.FileNames
            Try
                StoreImage("Add Image Success", Sub(p) FileCopy(f, p))
            Catch ex As Exception
                MsgBox("Error :" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
            End Try
        Next
    End Sub

    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScan.Click
        Try
            _twain32.SelectSource()
            ' The scanned image is stored by the AcquireCompleted handler, not here.
            _twain32.Acquire()
        Catch ex As Exception
            MsgBox("Error :" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub _twain32_AcquireCompleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles _twain32.AcquireCompleted
        Try
            ' Only the first acquired image, index 0, is stored per completion.
            StoreImage("Scan Image Success", Sub(p) _twain32.GetImage(0).Save(p))
        Catch ex As Exception
            MessageBox.Show(ex.Message, ex.GetType().Name, MessageBoxButtons.OK, MessageBoxIcon.Error)
            WriteLog("Entry Archive", ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtArchiveCode.Text = "" Then
            MsgBox("Error :" & vbCrLf & "Cannot saving archive cause Archive Code is empty", MsgBoxStyle.Critical, "")
            Exit Sub
        End If
        ' Any empty text field needs a listed image and a confirmation; with every field filled,
        ' saving goes ahead with no images. Example: title empty, two images listed, OK pressed:
        ' saved.
        If txtDocNumber.Text = "" Or txtInfo.Text = "" Or txtTitle.Text = "" Then
            If LV.Items.Count = 0 Then
                MsgBox("Warning :" & vbCrLf & "Cannot saving archive cause image is empty", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
            End If
            If MessageBox.Show("There are empty field, are you sure want to save ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.OK Then Exit Sub
        End If

        Dim msg As String = StoredEntry().SaveArchive(txtArchiveCode.Text, txtDocNumber.Text, txtTitle.Text, Format(DTP.Value, "MM/dd/yyy"), txtInfo.Text)
        ' Success is recognised only by this exact text from SaveArchive; any other text is shown
        ' as an error and the form is kept.
        If msg = "Saving Success" Then
            MsgBox(msg, MsgBoxStyle.Information, "")
            WriteLog("Entry Archive", "Save Archive Success")
            NewEntry()
        Else
            MsgBox(msg, MsgBoxStyle.Critical, "Error")
        End If
    End Sub
End Class
