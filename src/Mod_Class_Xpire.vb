''' <summary>
''' Module members are global, so forms can use these hint strings without the module name.
''' </summary>
Module Mod_Class_Xpire
    Public Btn_Esc As String = "Esc = Close"
    Public Btn_Esc_Back As String = "Esc = Close"
    Public Btn_Esc_List As String = "Esc = Back To List"
    Public Btn_Add_Modify_Save As String = "Tab = Next"
    Public Btn_Save As String = "Ctrl+S = Save"
    Public Btn_Modify_Save As String = "Ctrl+S = Modify & Save"
    Public btn_prev_next As String = "PgUp | PgDn = Nav between list"
    Public btn_alt_del As String = "Alt+D = Delete Record"
    Public Btn_Add As String = "Alt+I = Add Record"
    Public Btn_Modify As String = "Alt+M = Modify Record"
    ''' <summary>
    ''' One connection shared by the whole app; it stays Nothing until some code assigns it.
    ''' </summary>
    Public MyConnection As System.Data.SqlClient.SqlConnection

    ''' <summary>
    ''' Shows a page, filling the main window's page host as its only control.
    ''' </summary>
    Public Sub gotoPage(ByVal page As UserControl)
        page.Dock = DockStyle.Fill
        menu_utama.PNLUtama.Controls.Clear()
        menu_utama.PNLUtama.Controls.Add(page)
    End Sub

    ''' <summary>
    ''' The main window's empty state: no page shown and no menu entry highlighted.
    ''' </summary>
    Public Sub gotoMain()
        menu_utama.Kosongkan()
    End Sub
End Module
