Imports System.Data
Imports System.Data.SqlClient
Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' Lists users in a read-only grid and handles searching, adding, editing and deleting them. On
''' load and after each successful delete, BindData refills the grid from c_User, while each
''' keystroke in the search box replaces the grid's source with c_User's search result. A
''' right-click on a row selects it and makes it current, and the Edit and Delete menu items then
''' take the key from the first cell of that current row. Adding and editing both open the shared
''' User_Entry dialog, after first setting its strUser mode to "add" or "edit".
''' </summary>
Public Class UC_User

    Public Sub BindData()
        Dim oItem As New c_User

        DS = oItem.GetAllUser()
        DGV.DataSource = DS.Tables(0)
        DGV.ReadOnly = True
        ' The count shown is the grid's row count minus one, so a grid reporting 5 rows shows "4
        ' Items".
        LBLShowing.Text = DGV.RowCount - 1 & " Items"

    End Sub

    Private Sub UC_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call BindData()

        LBLTitle.Text = "User Management"
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Dim oItem As New c_User

        ' A new search runs on every text change, and the result is bound with the same steps
        ' BindData uses.
        DS = oItem.SearchUser(txtSearch.Text)
        DGV.DataSource = DS.Tables(0)
        DGV.ReadOnly = True
        LBLShowing.Text = DGV.RowCount - 1 & " Items"

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        With User_Entry
            .strUser = "add"
            .ShowDialog(Me)
        End With
    End Sub

    Private Sub dgv_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DGV.CellMouseUp
        On Error Resume Next

        If e.Button = MouseButtons.Right And e.RowIndex >= 0 Then
            DGV.Rows(e.RowIndex).Selected = True
            ' The current cell must be set here because the Edit and Delete handlers read the row
            ' from CurrentCell, not from the selection.
            DGV.CurrentCell = DGV.Rows(e.RowIndex).Cells(1)

            ContextMenuStrip1.Show(DGV, e.Location)
            ContextMenuStrip1.Show(Cursor.Position)

        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim strkey As String
        Dim InRow As Integer

        If MessageBox.Show("Are you sure ? This user will be deleted permanently", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
            Try
                InRow = DGV.CurrentCell.RowIndex
                ' Column 0 holds the key that DeleteUser receives.
                strkey = DGV.Rows(InRow).Cells(0).Value
                Dim oUser As New c_User
                Dim strRes As String
                strRes = oUser.DeleteUser(strkey)

                ' Only the exact text "Delete Success" counts as success and reloads the grid; any
                ' other returned text is shown as the error.
                If strRes = "Delete Success" Then
                    MsgBox(strRes, MsgBoxStyle.Information, "")
                    WriteLog("User", "Delete User Success")
                    Call BindData()
                Else
                    MsgBox("Error : " & vbNewLine & strRes, MsgBoxStyle.Exclamation, "")
                End If
            Catch ex As Exception
                MsgBox("Error : " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "")

                WriteLog("User", ex.Message)
            End Try
        End If
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Try
            Dim oUser As c_User
            Dim oData As DataTable
            Dim InRow As Integer
            Dim strkey As String
            InRow = DGV.CurrentCell.RowIndex
            strkey = DGV.Rows(InRow).Cells(0).Value

            oUser = New c_User
            ' If GetDetail returns no rows, Rows(0) throws, and the Catch block shows and logs the
            ' message.
            DS = oUser.GetDetail(strkey)
            oData = DS.Tables(0)

            With User_Entry
                .strUser = "edit"

                .txtUsername.Text = oData.Rows(0).Item("username").ToString
                .txtName.Text = oData.Rows(0).Item("nama_login").ToString
                .cb_Level.SelectedItem = oData.Rows(0).Item("level_akses").ToString
                ' Both password boxes get the stored value, so they match unless the user changes
                ' one of them.
                .txtPassword.Text = oData.Rows(0).Item("pwd").ToString
                .txtConfirm.Text = oData.Rows(0).Item("pwd").ToString
                .ShowDialog(Me)
            End With

        Catch ex As Exception
            MsgBox("Error : " & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "")
            WriteLog("User", ex.Message)
        End Try
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        gotoPage(New UC_MasterData)
    End Sub
End Class
