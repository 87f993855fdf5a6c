Imports System.Security.Cryptography
Public Class UC_License

    ''' <summary>
    ''' Fills the labels from the stored license. It decrypts the license, reads the fourth
    ''' $-separated field as the install date and the fifth as the end date. A fifth field of
    ''' "4ever" marks a full license and hides LinkLabel1.
    ''' </summary>
    Private Sub UC_License_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LBLTitle.Text = "License"
        txtLicense.Clear()

        ' When no license is stored, both date labels show dashes and lblVersion is left as it is.
        If My.Settings.LIC <> "" Then
            'read License

            Dim LIC, tgl_awal, tgl_selesai As String
            LIC = DecryptString(My.Settings.LIC)
            tgl_awal = Get_License(4, LIC)
            lblInstallDate.Text = ": " & Format(CDate(tgl_awal), "dd MMMM yyy")

            tgl_selesai = Get_License(5, LIC)
            If tgl_selesai <> "4ever" Then
                lblValidDate.Text = ": " & Format(CDate(tgl_selesai), "dd MMMM yyy")
                lblVersion.Text = ": 2.0 - Trial Version"
            Else
                lblVersion.Text = ": 2.0 - Full Version"
                lblValidDate.Text = ": - "
                LinkLabel1.Visible = False
            End If

        Else
            lblInstallDate.Text = ": - "
            lblValidDate.Text = ": - "
        End If


    End Sub

    ''' <summary>
    ''' Decodes the Base64 text, then decrypts it with TripleDES in ECB mode, using as key the MD5
    ''' hash of a fixed ASCII string. The result is read back as ASCII. Bad Base64 or bad padding
    ''' raises an exception, which nothing here catches.
    ''' </summary>
    Friend Shared Function DecryptString(ByVal sourceText As String) As String
        Dim Des As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim HashMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        Des.Key = HashMD5.ComputeHash((New System.Text.ASCIIEncoding).GetBytes("<ENCRYPTION_KEY>"))
        Des.Mode = System.Security.Cryptography.CipherMode.ECB
        Dim byteBuff As Byte()
        byteBuff = Convert.FromBase64String(sourceText)
        Dim strDecrypted As String = (New System.Text.ASCIIEncoding).GetString(Des.CreateDecryptor().TransformFinalBlock(byteBuff, 0, byteBuff.Length))
        Return strDecrypted

    End Function

    ''' <summary>
    ''' Returns field iType counting from 1, so iType 4 on "a$b$c$d$e" gives "d". An index past the
    ''' last field is caught and gives "".
    ''' </summary>
    Shared Function Get_License(ByVal iType As Int16, ByVal LIC As String) As String
        Try
            Dim tmp() As String
            tmp = LIC.Split("$")
            Get_License = tmp(iType - 1)
        Catch ex As Exception
            Get_License = ""
        End Try
    End Function

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If txtLicense.Text = "" Then
            MsgBox("Please fill license", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If


        If MessageBox.Show("Are you sure ?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            ' The license is saved in the encrypted form the user typed. It is decrypted only when
            ' read.
            My.Settings.LIC = txtLicense.Text.Trim()
            My.Settings.Save()

            MsgBox("Success", MsgBoxStyle.Information, "")

            WriteLog("License", "Update Success")

            ' After saving, the main menu is hidden and cleared, and the splash screen is shown.
            menu_utama.Hide()
            menu_utama.Kosongkan()
            SPLASH.Show()
        End If

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        gotoPage(New UC_MasterData)
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens Get_License_1 as a modal dialog owned by this control.
        Get_License_1.ShowDialog(Me)
    End Sub
End Class
