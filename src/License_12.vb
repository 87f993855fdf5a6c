Imports System.Security.Cryptography
Imports System.Text
Imports System.Data.OleDb
Imports Microsoft.Win32

Public Class License_12
    ''' <summary>
    ''' Holds the Base64 license text. Trial_License sets it, or BTNOK_Click takes it from the text
    ''' box, before it is saved to My.Settings.LIC.
    ''' </summary>
    Friend str_license As String = ""

    Public Sub Trial_License()
        Dim cpu_id As String = ""
        Dim uidcpu As String = ""
        Dim str As String = ""
        Dim motherboard As String = "Xpire-PriroRo"
        ' The short date string follows the current culture, so the stored date format can differ
        ' between machines.
        Dim str_today As String = Trim(Today.ToShortDateString)
        Dim nextmonth As String
        Dim searchProcessor As System.Management.ManagementClass = _
                New System.Management.ManagementClass("Win32_Processor")
        Dim processors As System.Management.ManagementObjectCollection = _
                searchProcessor.GetInstances()
        ' Each pass overwrites both values, so with several processors only the last one counts;
        ' with none, both stay empty.
        For Each MO As System.Management.ManagementObject In processors
            ' This is the hash of the computer name, not of a processor, and the Integer hash is
            ' converted to a String.
            cpu_id = Trim(My.Computer.Name).GetHashCode
            uidcpu = Trim(MO("ProcessorID").ToString).GetHashCode
        Next
        ' DateAdd clamps to the end of the month, so January 31 gives February 28, or 29 in a leap
        ' year.
        nextmonth = Trim(DateAdd(DateInterval.Month, 1, Today).ToShortDateString)


        ' Builds five $-separated fields: the fixed tag, the name hash, the processor hash,
        ' today's date and the date one month later.
        str = ""
        str += motherboard + "$"
        str += cpu_id + "$"
        str += uidcpu + "$"
        str += str_today + "$"
        str += nextmonth

        str_license = EncryptString(str)
    End Sub

    Private Function EncryptString(ByVal sourceText As String) As String

        Dim DES As New TripleDESCryptoServiceProvider
        Dim HashMD5 As New MD5CryptoServiceProvider
        ' The 16-byte MD5 digest of the literal becomes the Triple DES key.
        DES.Key = HashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes("<ENCRYPTION_KEY>"))

        ' ECB with the provider's default padding; TransformFinalBlock pads the last block.
        DES.Mode = CipherMode.ECB

        ' ASCII encoding turns any non-ASCII character into '?'.
        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(sourceText)

        Dim s As Byte() = DES.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length)

        Return Convert.ToBase64String(s)

    End Function

    Private Sub rb_Full_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_Full.CheckedChanged
        TextBox1.Enabled = True
    End Sub

    ''' <summary>
    ''' Fires on both checking and unchecking, so a trial string is rebuilt even when switching
    ''' away.
    ''' </summary>
    Private Sub rb_Trial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb_Trial.CheckedChanged
        TextBox1.Enabled = False
        Trial_License()
    End Sub

    Private Sub BTNOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNOK.Click
        If rb_Full.Checked Then
            If TextBox1.Text = "" Then
                MsgBox("Please fill license code", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
            Else
                ' The full license text is stored as typed, with no check of its content here.
                str_license = TextBox1.Text.Trim
                My.Settings.LIC = str_license
                My.Settings.Save()
                Create_UserAdmin()
                WriteLog("Initializing License", "Full Version")
            End If
        ElseIf rb_Trial.Checked Then
            Trial_License()
            My.Settings.LIC = str_license
            My.Settings.Save()
            Create_UserAdmin()
            WriteLog("Initializing License", "Trial Version")
        End If

        SPLASH.Timer.Enabled = True
        SPLASH.Timer.Start()
        Close()
    End Sub

    Private Sub License_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Enabled = False
    End Sub

    Public Sub Create_UserAdmin()
        Dim user As New c_User

        ' The admin account is created only when CheckUser reports none, so repeated runs add no
        ' duplicates.
        If CBool(user.CheckUser("admin")) = False Then
            user.SaveUser("admin", "Administrator", "Administrator", "admin")
            WriteLog("Initializing User", "Creating User Administrator Success")
        End If


    End Sub


End Class
