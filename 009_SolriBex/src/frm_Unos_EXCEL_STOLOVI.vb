''' <summary>
''' Tables entered on the form itself: numbers from OD to DO with one description; a number already
''' in the database is skipped. PRIPREMI lists them in the grid, START writes them.
''' </summary>
Public Class frm_Unos_EXCEL_STOLOVI
    Inherits frm_Unos_EXCEL_BASE

    Public num_OD As New NumericUpDown
    Public num_DO As New NumericUpDown
    Public txt_Opis As New TextBox
    Public WithEvents btn_PRIPREMI As New Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Unos stolova"
        Panel_Top.Height = 45
        ' Both bounds are kept between 1 and 9999, so every prepared table number is at least 1.
        num_OD.SetBounds(40, 10, 70, 25) : num_OD.Maximum = 9999 : num_OD.Minimum = 1
        num_DO.SetBounds(150, 10, 70, 25) : num_DO.Maximum = 9999 : num_DO.Minimum = 1
        txt_Opis.SetBounds(290, 10, 250, 25)
        btn_PRIPREMI.SetBounds(560, 8, 120, 28) : btn_PRIPREMI.Text = "PRIPREMI"
        Dim lbl_od As New Label With {.Text = "Od", .Left = 10, .Top = 13, .Width = 30}
        Dim lbl_do As New Label With {.Text = "Do", .Left = 120, .Top = 13, .Width = 30}
        Dim lbl_opis As New Label With {.Text = "Opis", .Left = 230, .Top = 13, .Width = 55}
        Panel_Top.Controls.AddRange(New Control() {lbl_od, num_OD, lbl_do, num_DO, lbl_opis, txt_Opis, btn_PRIPREMI})
        Dim dt As New DataTable
        dt.Columns.Add("st_broj", GetType(Integer))
        dt.Columns.Add("st_opis", GetType(String))
        ' The table starts with no rows, so START reports that there is nothing to import until
        ' PRIPREMI fills it.
        SetTable(dt)
    End Sub

    Private Sub btn_PRIPREMI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_PRIPREMI.Click
        ' Each PRIPREMI replaces the list rather than adding to it. For example, OD 5 and DO 8
        ' give the rows 5, 6, 7 and 8, each with the same description. When OD is above DO, the
        ' loop does not run and the list stays empty.
        DTable.Rows.Clear()
        For nr As Integer = CInt(num_OD.Value) To CInt(num_DO.Value)
            DTable.Rows.Add(nr, txt_Opis.Text)
        Next
        lbl_progress.Text = "Broj zapisa: " & DTable.Rows.Count
    End Sub

    Protected Overrides Function InsertRow(ByVal inRow As DataRow) As String
        Dim Broj As Integer = CInt(inRow("st_broj"))
        ' Only the number is checked, so a table that already exists keeps its old description.
        If DBobj.DBase_Get_STOL_ID_FROM_NUMBER(Broj) <> -1 Then Return "Stol " & Broj & " (već postoji)"
        DBobj.DBase_Insert_STOLOVI(Broj, mod_convert_data_DB_To_APP_Get_TEXT(inRow("st_opis")), 0)
        Return "Stol " & Broj
    End Function

End Class
