''' <summary>
''' Shows activity log entries in a read-only grid, either for one date or for a from/until range,
''' with optional search text. On load it defaults to today's single-date view. The filter button
''' reloads without the search text, and each edit of the search box reloads with it. Both choose
''' their query by which radio button is checked, while the radio buttons themselves only switch
''' which date group box is enabled. Each query replaces DS and the grid's source, then DGV_Count
''' refreshes the item label.
''' </summary>
Public Class UC_Log
    Sub DGV_Count()
        ' Shows one less than the grid's row count, so a grid reporting 6 rows displays "5 Items".
        LBLShowing.Text = DGV.RowCount - 1 & " Items"
    End Sub


    Private Sub UC_Log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LBLTitle.Text = "Log Activity"
        rb_Select.Checked = True
        DTP_Date.Value = Today
        gb_select.Enabled = True
        gb_Range.Enabled = False
        Dim log As New c_Log
        ' Dates reach c_Log as month/day/year text, not as Date values.
        DS = log.GetLogSelect(Format(DTP_Date.Value, "MM/dd/yyy"))
        DGV.DataSource = DS.Tables(0)
        DGV.ReadOnly = True
        DGV_Count()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' Requeries on every keystroke, and if neither radio button is checked the grid is left as
        ' it was.
        If rb_Select.Checked = True Then
            Dim log As New c_Log
            DS = log.SearchLog_Select(Format(DTP_Date.Value, "MM/dd/yyy"), txtSearch.Text)
            DGV.DataSource = DS.Tables(0)
            DGV.ReadOnly = True
            DGV_Count()
        ElseIf rb_Range.Checked = True Then
            Dim log As New c_Log
            DS = log.SearchLog_Range(Format(DTP_from.Value, "MM/dd/yyy"), Format(DTP_until.Value, "MM/dd/yyy"), txtSearch.Text)
            DGV.DataSource = DS.Tables(0)
            DGV.ReadOnly = True
            DGV_Count()
        End If


    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        If rb_Select.Checked = True Then
            Dim log As New c_Log
            DS = log.GetLogSelect(Format(DTP_Date.Value, "MM/dd/yyy"))
            DGV.DataSource = DS.Tables(0)
            DGV.ReadOnly = True
            DGV_Count()
        ElseIf rb_Range.Checked = True Then
            Dim log As New c_Log
            ' The from and until values are passed as given, and nothing here checks that from
            ' comes before until.
            DS = log.GetLogRange(Format(DTP_from.Value, "MM/dd/yyy"), Format(DTP_until.Value, "MM/dd/yyy"))
            DGV.DataSource = DS.Tables(0)
            DGV.ReadOnly = True
            DGV_Count()
        End If
    End Sub

    Private Sub rb_Select_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Select.CheckedChanged
        gb_select.Enabled = True
        gb_Range.Enabled = False
    End Sub


    ''' <summary>
    ''' Only enables controls, so the data reloads only on the filter button or a search edit.
    ''' </summary>
    Private Sub rb_Range_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Range.CheckedChanged
        gb_select.Enabled = False
        gb_Range.Enabled = True
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        gotoPage(New UC_MasterData)
    End Sub
End Class
