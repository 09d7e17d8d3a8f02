Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Waiter's list of articles (memFrm_Artikli, made once by the splash screen). The bill screens open
''' it with the key the waiter pressed (SetPressedChar); the list is filtered by the search text
''' (name or code) and Enter or a double click returns the active row in sel_row with DialogResult OK.
''' Written from its callers: the tree held the callers but not this form.
''' </summary>
Public Class frm_Konobar_LISTA_ARTIKLI
    Inherits System.Windows.Forms.Form

    ''' <summary>The picked article row, set only when the form closes with OK.</summary>
    Public sel_row As UltraGridRow

    Friend WithEvents txt_Search As System.Windows.Forms.TextBox
    Friend WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton

    Private var_DView_ARTIKLI As DataView

    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub InitializeComponent()
        Me.txt_Search = New System.Windows.Forms.TextBox()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        Me.txt_Search.Dock = System.Windows.Forms.DockStyle.Top
        Me.txt_Search.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.txt_Search.Name = "txt_Search"
        Me.UltraGrid_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraButton_Cancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraButton_Cancel.Height = 43
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Me.UltraButton_Cancel.Text = "X"
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.UltraGrid_Main)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.txt_Search)
        Me.KeyPreview = True
        Me.Name = "frm_Konobar_LISTA_ARTIKLI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Puts the caret after any preset search text, so the next key the waiter types is added after
    ''' the character passed in by SetPressedChar.
    ''' </summary>
    Private Sub frm_Konobar_LISTA_ARTIKLI_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Call Me.SetAllStaticStrings()
            txt_Search.Focus()
            txt_Search.SelectionStart = txt_Search.Text.Length
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>The articles (mod_KONOBAR.var_DTable_ARTIKLI) the list shows.</summary>
    Public Sub SetData(in_Dtable As DataTable)
        Try
            ' A new DataView is built on each call, so setting RowFilter on it leaves the table's
            ' DefaultView and other views unfiltered; a Nothing table leaves the grid empty and
            ' Filter_List returns early.
            var_DView_ARTIKLI = If(in_Dtable Is Nothing, Nothing, New DataView(in_Dtable))
            UltraGrid_Main.DataSource = var_DView_ARTIKLI
            Call Filter_List()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Starts the search with the key the waiter pressed on the bill screen ("0" opens the whole list).</summary>
    Public Sub SetPressedChar(in_char As Char)
        Try
            ' Clears the previous pick, because the same form instance can be shown again and
            ' sel_row would otherwise keep the last article.
            sel_row = Nothing
            ' Setting Text raises TextChanged, which runs Filter_List, so the list is filtered
            ' before the form is shown; "0" gives empty text and so every article.
            txt_Search.Text = If(in_char = "0"c, "", CStr(in_char))
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_SelArtikli_Caption
            Me.UltraButton_Cancel.Text = str_Btn_ODUSTANI
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            ' The cancel button is hidden only for the PC program type; Escape still cancels
            ' there.
            UltraButton_Cancel.Visible = (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Shows the articles whose name or code holds the search text.</summary>
    Private Sub Filter_List()
        If var_DView_ARTIKLI Is Nothing Then Return
        ' Escapes the text for a RowFilter LIKE: quotes are doubled and [, % and * are wrapped in
        ' brackets so they match literally, e.g. "50%" becomes "50[%]".
        Dim txt As String = txt_Search.Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        Dim filter As String = ""
        If txt <> "" Then
            Dim cols As New List(Of String)
            For Each c As String In {"ar_naziv", "ar_sifra"}
                ' Only columns the table really has are tested; CONVERT lets a numeric code column
                ' be matched as text, so "12" finds code 1234.
                If var_DView_ARTIKLI.Table.Columns.Contains(c) Then cols.Add("CONVERT(" & c & ", 'System.String') LIKE '%" & txt & "%'")
            Next
            ' If neither column exists the filter stays empty and every row is shown.
            filter = String.Join(" OR ", cols)
        End If
        var_DView_ARTIKLI.RowFilter = filter
        ' Activating the first match lets Enter pick the top row without using the arrow keys.
        If UltraGrid_Main.Rows.Count > 0 Then UltraGrid_Main.ActiveRow = UltraGrid_Main.Rows(0)
    End Sub

    Private Sub txt_Search_TextChanged(sender As Object, e As EventArgs) Handles txt_Search.TextChanged
        Try
            Call Filter_List()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so these keys reach the form even while the search box has focus.
    ''' </summary>
    Private Sub frm_Konobar_LISTA_ARTIKLI_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    Call Select_ActiveRow()
                Case Keys.Escape
                    ' Setting DialogResult closes the modal form.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Keys.Down, Keys.Up
                    If UltraGrid_Main.Rows.Count = 0 Then Exit Sub
                    Dim idx As Integer = If(UltraGrid_Main.ActiveRow Is Nothing, -1, UltraGrid_Main.ActiveRow.Index)
                    ' Moves one row and clamps to the list: with 5 rows and index 4, Down stays at
                    ' 4; with no active row, Up gives -2, which is raised to 0.
                    idx = Math.Max(0, Math.Min(UltraGrid_Main.Rows.Count - 1, idx + If(e.KeyCode = Keys.Down, 1, -1)))
                    UltraGrid_Main.ActiveRow = UltraGrid_Main.Rows(idx)
                    ' Marks the key as handled so the focused control does not act on the same
                    ' arrow press.
                    e.Handled = True
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs) Handles UltraGrid_Main.DoubleClickRow
        Try
            Call Select_ActiveRow()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("749008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Select_ActiveRow()
        ' With no active row, nothing happens and the form stays open.
        If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
        sel_row = UltraGrid_Main.ActiveRow
        ' sel_row is set before DialogResult, so the caller can read it once ShowDialog returns
        ' OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
