' Sets which of the form's Alpha and Beta boxes can be edited from the shared index code sG_Index,
' forces each disabled box to "0", then calls Show_Mass_Price_CutLoss.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.ApplicationServices
Imports sysalio.mdl_sysalio_engine
Imports sysalio.mdl_sysalio_def
Imports sysalio.mdl_sysalio_par
Imports sysalio.mdl_sysalio_dim
Imports sysalio.mdl_sysalio_sql

Partial Public Class frm_sysalio_partedit
    Inherits System.Windows.Forms.Form

    Private Sub AlphaBeta_Manager()
        ' Both warnings are hidden on every call before any case runs, so changing the index never
        ' leaves an earlier warning showing.
        PictureBox_Warning_Alpha.Visible = False
        PictureBox_Warning_Beta.Visible = False

        ' An index that matches no case leaves both boxes' text and enabled state as they already
        ' were.
        Select Case mdl_sysalio_dim.sG_Index
            Case "000"
                Me.TextBox_Alpha.Text = "0"
                Me.TextBox_Alpha.Enabled = False

                Me.TextBox_Beta.Text = "0"
                Me.TextBox_Beta.Enabled = False

            Case "001", "020", "040", "050", "060", "070", "080", "100", "120", "130", "160", "180", "170", "190", "200", "230", "250", "270"
                Me.TextBox_Alpha.Text = "0"
                Me.TextBox_Alpha.Enabled = False

                Me.TextBox_Beta.Text = "0"
                Me.TextBox_Beta.Enabled = False

            Case "002", "021", "024", "028", "029", "041", "051", "061", "064", "071", "074", "081", "083", "086", "087",
             "101", "102", "105", "106", "121", "131", "132", "137", "138", "161", "164", "171", "181", "201",
             "231", "232", "237", "238", "243", "244", "245", "246", "251", "254", "271", "274"
                ' Alpha's text is not reset here, so a value already typed stays when moving
                ' between indexes in this group.
                Me.TextBox_Alpha.Enabled = True

                Me.TextBox_Beta.Text = "0"
                Me.TextBox_Beta.Enabled = False

            Case "003", "004", "022", "023", "025", "026", "027", "030", "031", "032", "033", "034", "035",
             "042", "043", "044", "045", "052", "053", "054", "055", "062", "063", "065", "066", "067", "068",
             "072", "073", "075", "076", "077", "078", "082", "084", "085", "088", "089", "090", "091", "092", "093", "094",
             "103", "104", "107", "108", "122", "123", "133", "134", "135", "136", "162", "163", "165", "166", "167", "168",
             "172", "173", "174", "175", "182", "183", "202", "203", "233", "234", "235", "236", "239", "240", "241", "242",
             "252", "253", "255", "256", "257", "258", "272", "273", "275", "276", "277", "278"
                ' Both boxes keep whatever text they already hold.
                Me.TextBox_Alpha.Enabled = True

                Me.TextBox_Beta.Enabled = True
        End Select

        ' Runs on every path, including an unmatched index, after the boxes have been set.
        Show_Mass_Price_CutLoss()

    End Sub

End Class
