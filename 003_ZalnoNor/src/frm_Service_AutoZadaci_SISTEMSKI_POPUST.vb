''' <summary>
''' System discount (varConfig_DISCOUNT, cnfg file str_CONFIG_FILE_NAME_Discount), set from the administrator's
''' service menu and from the waiter's options: the bills take price level 1, 2 or 3
''' (Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE*), a discount in % on the whole bill (POPUST_NA_CIJELI_RACUN,
''' the percentage typed on the keyboard dialog), or none (ISKLJUCENO). The choice is saved at once; the
''' caller then refreshes the discount line of the main form (frm_MAIN.UpdateDisplay_POPUST). Written from its
''' callers and from what frm_MAIN shows of the setting; the tree held the callers but not the form.
''' </summary>
Public Class frm_Service_AutoZadaci_SISTEMSKI_POPUST

    ''' <summary>
    ''' Display_GUI styles the controls before SetAllStaticStrings fills their texts, and each
    ''' helper catches and logs its own errors, so a failure in styling still lets the texts be set.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            '==================================================================================================================
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' Exceptions in the two helpers are caught and logged inside them, so this handler
            ' mainly sees failures of InitializeComponent.
            mod_log_ErrorFileWrite("563150" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            Me.Text = str_UC_Admin_tool_ser_AUTO_SISTEMSKI_POPUST
            ' The window title and the heading share one string; the heading only differs by being
            ' upper-cased.
            lbl_main.Text = str_UC_Admin_tool_ser_AUTO_SISTEMSKI_POPUST.ToUpper
            ' The description is read once, when the form is built; a successful choice closes the
            ' dialog, so it never needs refreshing here.
            lbl_description.Text = Get_CurrentDescription()
            ' Each price-level button joins the shared text, the level number and that level's
            ' configured description, and its F-key suffix matches the KeyDown handler below.
            btn_POPUSTNE_CIJENE_1.Text = str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " 1 - " & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_1_Description & " (F1)"
            btn_POPUSTNE_CIJENE_2.Text = str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " 2 - " & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_2_Description & " (F2)"
            btn_POPUSTNE_CIJENE_3.Text = str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " 3 - " & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_3_Description & " (F3)"
            btn_POPUST_NA_CIJELI_RACUN.Text = str_UC_Konobar_LblStat_Popust_EntireBill & " (F4)"
            btn_PONISTI_POPUST.Text = str_Btn_PONISTI_SISTEMSKI_POPUST & " (F5)"
            UltraButton_Cancel.Text = str_Btn_ODUSTANI & " (ESC)"
        Catch ex As Exception
            mod_log_ErrorFileWrite("563151" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>The discount now in force, as frm_MAIN shows it.</summary>
    Private Function Get_CurrentDescription() As String
        ' Any type not listed here, ISKLJUCENO included, shows as "-".
        Select Case varConfig_DISCOUNT.EnumPopustType
            Case Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN
                ' The format gives two decimals with group separators of the current culture, e.g.
                ' 1234.5 shows as 1,234.50 under an English culture.
                Return str_UC_Konobar_LblStat_Popust_EntireBill & " (" & varConfig_DISCOUNT.PopustPostotak.ToString("####,##0.00") & "%)"
            Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE
                ' POPUSTNE_CIJENE without a suffix is price level 1, the same type F1 and the
                ' first button choose.
                Return str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " (" & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_1_Description & ")"
            Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2
                Return str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " (" & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_2_Description & ")"
            Case Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                Return str_UC_Konobar_LblStat_Popust_ArticlesWithPrice & " (" & varConfig_NIVO_CIJENA_OPIS.Nivo_POPUST_3_Description & ")"
            Case Else
                Return "-"
        End Select
    End Function

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            ' Only the buttons in this array get the skin style, so a new button must be added
            ' here too.
            For Each btn As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {btn_POPUSTNE_CIJENE_1, btn_POPUSTNE_CIJENE_2, btn_POPUSTNE_CIJENE_3, btn_POPUST_NA_CIJELI_RACUN, btn_PONISTI_POPUST, UltraButton_Cancel}
                SET_GUI_FORMS_ULTRA_BUTTON(btn)
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("563152" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Sets and saves the system discount and closes with OK.</summary>
    Public Sub StartOption_SET_POPUST(ByVal in_Type As Enum_SISTEMSKI_POPUST_TYPE)
        Try
            ' A fresh object is built instead of editing varConfig_DISCOUNT in place, so leaving
            ' early keeps the old setting whole.
            Dim newObj As New cls_settings_popust
            newObj.EnumPopustType = in_Type
            ' The percentage stays 0 for every type except the whole-bill discount, so no old
            ' percentage is carried into a price level or ISKLJUCENO.
            newObj.PopustPostotak = 0
            If in_Type = Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN Then
                ' The keyboard dialog opens with the percentage now in force, e.g. 10 when a 10%
                ' discount is saved.
                Dim postotak As Double = mod_Input_INSERT_DOUBLE(varConfig_DISCOUNT.PopustPostotak, str_UC_Konobar_LblStat_Popust_EntireBill & " (%)", False)
                ' Cancelled, or no percentage between 0 and 100: nothing changes.
                If postotak = var_Enum_KEYBOARD_NR_CANCELED OrElse postotak <= 0 OrElse postotak > 100 Then Exit Sub
                ' The check above lets 100 through but turns away 0, so a whole-bill discount is
                ' always above zero.
                newObj.PopustPostotak = postotak
            End If
            ' The live setting changes before the file write; if the write throws, memory holds
            ' the new choice, the file the old one, and the dialog stays open.
            varConfig_DISCOUNT = newObj
            Call modFile_SaveObject_Serialized(varConfig_DISCOUNT, app_directory & "\" & str_CONFIG_FILE_NAME_Discount)
            ' Returning without this, as after a cancelled percentage, leaves the dialog open for
            ' another choice.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("563153" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_AutoZadaci_SISTEMSKI_POPUST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F1 to F5 call the same method with the same types as the five buttons, so keys and
        ' clicks share one path.
        Select Case e.KeyCode
            Case Keys.F1 : StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE)
            Case Keys.F2 : StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2)
            Case Keys.F3 : StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3)
            Case Keys.F4 : StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN)
            Case Keys.F5 : StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.ISKLJUCENO)
            ' Escape, like the Cancel button, closes without touching the saved discount.
            Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
    End Sub

    Private Sub btn_POPUSTNE_CIJENE_1_Click(sender As Object, e As EventArgs) Handles btn_POPUSTNE_CIJENE_1.Click
        StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE)
    End Sub

    Private Sub btn_POPUSTNE_CIJENE_2_Click(sender As Object, e As EventArgs) Handles btn_POPUSTNE_CIJENE_2.Click
        StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_2)
    End Sub

    Private Sub btn_POPUSTNE_CIJENE_3_Click(sender As Object, e As EventArgs) Handles btn_POPUSTNE_CIJENE_3.Click
        StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3)
    End Sub

    Private Sub btn_POPUST_NA_CIJELI_RACUN_Click(sender As Object, e As EventArgs) Handles btn_POPUST_NA_CIJELI_RACUN.Click
        StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.POPUST_NA_CIJELI_RACUN)
    End Sub

    Private Sub btn_PONISTI_POPUST_Click(sender As Object, e As EventArgs) Handles btn_PONISTI_POPUST.Click
        ' Turning the discount off is saved through the same path, as type ISKLJUCENO with
        ' percentage 0.
        StartOption_SET_POPUST(Enum_SISTEMSKI_POPUST_TYPE.ISKLJUCENO)
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
