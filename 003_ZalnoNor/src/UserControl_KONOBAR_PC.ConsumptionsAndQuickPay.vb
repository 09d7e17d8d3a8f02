' Runs the waiter screen's menu options for consumptions and quick bill closing. Listing asks for
' a query, loads matching consumption headers and shows them in a list. Paying has the operator
' pick an orderer and, optionally, a period, loads that orderer's open consumptions and opens a
' payment dialog on a new bill. The cash and card options look up a payment method by main
' category, fill the shared Pub_ZakljucakInfoObj and hand over to the general bill-closing
' routine. Each option first ends grid editing and later puts the grid back on a new row, and it
' shows and logs any error with a code.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports BlueOffice
Partial Public Class UserControl_KONOBAR_PC
  Inherits UserControl


#Region "VARIABLES - RACUN - Event Management"
#End Region


  ''' <summary>
  ''' Shows the consumption query dialog and, only on OK, fetches the headers matching the chosen
  ''' query and displays them in a list dialog.
  ''' </summary>
  Public Sub StartSelectedOption_KONZUMACIJE_LISTA()
    Try
      ' Commits any pending grid edit before a modal dialog takes focus.
      UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

      '----
      Dim FrmObj As New frm_Manag_KONZUMACIJA_Query

      FrmObj.ShowDialog()
      If FrmObj.DialogResult = Windows.Forms.DialogResult.OK Then
        Dim dbObjList As cls_man_KONZUMACIJA_List = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(FrmObj.SelQueryObject)

        Dim frm As New frm_Manag_KONZUMACIJA_List
        frm.SetData(dbObjList)
        frm.ShowDialog()
      End If

      ' Runs after both OK and cancel, returning input to a new grid row.
      UltraGrid_Main_NEW_ROW_CELL()
    Catch ex As Exception
      Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      frmMsg.ShowDialog()

      mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770073" & vbNewLine & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Builds a query for the chosen orderer's open consumptions and opens the payment dialog for
  ''' them; cancelling the orderer selection skips straight to restoring the grid row.
  ''' </summary>
  Public Sub StartSelectedOption_KONZUMACIJE_NAPLATA()
    Try
      UltraGrid_Main_EXIT_EDIT_AND_UPDATE()

      '----
      Dim NaruciteljiList As cls_osn_OSOBA_List = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)

      Dim frmSelNarucitelj As New frm_Pub_SELECT_OSOBA
      frmSelNarucitelj.Osobe_LIST = NaruciteljiList
      frmSelNarucitelj.ShowDialog()
      If frmSelNarucitelj.DialogResult = Windows.Forms.DialogResult.OK Then

        '1. Operater treba selektirati naručitelja
        Dim DbaseObj As New cls_man_KONZUMACIJA_Query
        ' The orderer's ID and name go both into the query and, below, into the new bill, so the
        ' payment dialog pairs consumptions and a bill for the same orderer.
        DbaseObj.var_UseNarucitelj_ID = frmSelNarucitelj.Var_SelNarucitelj.ID
        DbaseObj.var_UseNarucitelj_Name = frmSelNarucitelj.Var_SelNarucitelj.Naziv
        DbaseObj.var_Filter_Index = 1 'OTVORENE
        DbaseObj.var_Filter_Description = str_OTVORENE_KONZUMACIJE

        '2. Ako se koristi filter za period tj. za datum, onda to treba definirati
        If varConfig_RAD_KONZUMACIJE.varConfig_NAPLATA_KONZUMACIJE_PERIOD Then
          memFrm_Izvj_SelectPeriod.ShowDialog()

          ' Cancelling the period ends the method at once, so the grid row is restored here
          ' before leaving.
          If memFrm_Izvj_SelectPeriod.DialogResult <> Windows.Forms.DialogResult.OK Then
            UltraGrid_Main_NEW_ROW_CELL()
            Exit Sub
          End If

          ' Widens the chosen days to whole days: picking the 3rd to the 5th gives 3rd 00:00:00 to
          ' 5th 23:59:59, so consumptions made late on the last day still fall inside the range.
          DbaseObj.var_UseTime_Start = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Year, memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Month, memFrm_Izvj_SelectPeriod.var_SelectedDay_Start.Day, 0, 0, 0)
          DbaseObj.var_UseTime_End = New Date(memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Year, memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Month, memFrm_Izvj_SelectPeriod.var_SelectedDay_End.Day, 23, 59, 59)
        Else
          DbaseObj.var_UseTime_Start = Nothing
          DbaseObj.var_UseTime_End = Nothing
        End If

        '3. Izgradnja dbase objekta koji definira samo one otvorene konzumacije koje pripadaju odabranom naručitelju
        Dim dbObjList As cls_man_KONZUMACIJA_List = var_DatabaseObject.DBase_Management_Get_KONZUMACIJA_ZAGLAVLJE(DbaseObj)

        ' The new bill takes its waiter fields from the bill currently on screen and its register
        ' from config, while the orderer fields come from the selection.
        Dim objREC As New cls_main_RACUN
        objREC.Konobar_ID = Me.v_Current_RACUN.Konobar_ID
        objREC.Konobar_Name = Me.v_Current_RACUN.Konobar_Name
        objREC.Konobar_OIB = Me.v_Current_RACUN.Konobar_OIB
        objREC.Konobar_Oznaka = Me.v_Current_RACUN.Konobar_Oznaka
        objREC.Konobar_Status = Me.v_Current_RACUN.Konobar_Status

        objREC.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
        objREC.Kasa_Name = varConfig_KASA_INFO.Kasa_Name

        'SETUP IZABRANOG NARUČITELJA
        objREC.Racun_Narucitelj_ID = frmSelNarucitelj.Var_SelNarucitelj.ID
        '---
        objREC.Racun_Narucitelj_Name = frmSelNarucitelj.Var_SelNarucitelj.Naziv
        objREC.Racun_Narucitelj_Adresa = frmSelNarucitelj.Var_SelNarucitelj.Adresa
        objREC.Racun_Narucitelj_Mjesto = frmSelNarucitelj.Var_SelNarucitelj.Mjesto
        objREC.Racun_Narucitelj_Napomena = frmSelNarucitelj.Var_SelNarucitelj.Zabiljeska
        objREC.Racun_Narucitelj_OIB = frmSelNarucitelj.Var_SelNarucitelj.OIB

        'PREPOSTAVKA, nešto se može konzumirati
        Dim dbObj_NaplatKonzum As New cls_man_KONZUMACIJA_Naplata(objREC, dbObjList)
        ' The wrapper pairs the new bill with the loaded consumption list, and the dialog is
        ' opened in VIEW_EDIT mode on that pair.
        Dim FrmObj As New frm_Manag_KONZUMACIJA_Naplata(Enum_DialogMode.VIEW_EDIT)
        FrmObj.SetData(dbObj_NaplatKonzum)
        '--
        FrmObj.ShowDialog()
        If FrmObj.DialogResult = Windows.Forms.DialogResult.OK Then
          ' Repaints the control after the payment dialog closes and before the modal confirmation
          ' box blocks the UI thread.
          Me.Refresh()
          Application.DoEvents()

          Dim frmMsg As New frm_Pub_MESSAGEBOX(str_UC_Konobar_MsgBox_RacunIzKonzumacijaKreiran, Enum_MessageBox.MSG_INFO)
          frmMsg.ShowDialog()
        End If
      End If

      UltraGrid_Main_NEW_ROW_CELL()
    Catch ex As Exception
      Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      frmMsg.ShowDialog()

      mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119770074" & vbNewLine & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Closes the current bill with a payment method looked up by main category 2; the error text
  ''' below names that category GOTOVINA.
  ''' </summary>
  Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_GOTOVINA()
    Try
      UltraGrid_Main_EXIT_EDIT_AND_UPDATE()


      Dim drNacinPlacanja As DataRow = modKonobar_Get_NACIN_PLACANJA_By_MainCategory_ID(2)

      ' A missing payment method comes back as Nothing, which leads to the error branch.
      If Not drNacinPlacanja Is Nothing Then
        ' Clears values left in the shared closing-info object by an earlier closing before the
        ' predefined payment is set.
        Pub_ZakljucakInfoObj.ResetAll()
        ' Database values pass through the conversion helpers before being stored as the payment
        ' ID, name and category.
        Pub_ZakljucakInfoObj.Predefined_Placanje_ID = CType(mod_convert_data_DB_To_APP_Get_INTEGER(drNacinPlacanja("np_id_pk")), Integer)
        Pub_ZakljucakInfoObj.Predefined_Placanje_Name = mod_convert_data_DB_To_APP_Get_TEXT(drNacinPlacanja("np_name"))
        Pub_ZakljucakInfoObj.Predefined_Placanje_Category_ID = CType(mod_convert_data_DB_To_APP_Get_INTEGER(drNacinPlacanja("np_category_fk")), Integer)
        '---

        StartSelectedOption_ZAKLJUCAK_RACUNA(Me.v_Current_RACUN, Pub_ZakljucakInfoObj)
      Else
        ' Without a payment method the closing routine is not called, so the grid row is restored
        ' here instead.
        Dim frmMsg As New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! Nije definiran ni jednan način plaćanja kategorije GOTOVINA u Blue POS sustavu!", Enum_MessageBox.MSG_ERROR)
        frmMsg.ShowDialog()

        UltraGrid_Main_NEW_ROW_CELL()
      End If

      ' The active-closing flag is cleared on every path, either after the closing routine returns
      ' or after the error message.
      varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
    Catch ex As Exception
      ' On failure the grid row and the flag are reset before the error box is shown.
      UltraGrid_Main_NEW_ROW_CELL()

      varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

      Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      frmMsg.ShowDialog()

      mod_LOG_ERRORS.mod_log_ErrorFileWrite("2501119770068" & vbNewLine & ex.ToString())
    End Try
  End Sub

  ''' <summary>
  ''' Follows the same flow as the cash option but with main category 1, which the error text below
  ''' names KARTICA.
  ''' </summary>
  Public Sub StartSelectedOption_ZAKLJUCAK_RACUNA_KARTICE()
    Try
      UltraGrid_Main_EXIT_EDIT_AND_UPDATE()


      Dim drNacinPlacanja As DataRow = modKonobar_Get_NACIN_PLACANJA_By_MainCategory_ID(1)

      If Not drNacinPlacanja Is Nothing Then
        Pub_ZakljucakInfoObj.ResetAll()
        Pub_ZakljucakInfoObj.Predefined_Placanje_ID = CType(mod_convert_data_DB_To_APP_Get_INTEGER(drNacinPlacanja("np_id_pk")), Integer)
        Pub_ZakljucakInfoObj.Predefined_Placanje_Name = mod_convert_data_DB_To_APP_Get_TEXT(drNacinPlacanja("np_name"))
        Pub_ZakljucakInfoObj.Predefined_Placanje_Category_ID = CType(mod_convert_data_DB_To_APP_Get_INTEGER(drNacinPlacanja("np_category_fk")), Integer)
        '---

        StartSelectedOption_ZAKLJUCAK_RACUNA(Me.v_Current_RACUN, Pub_ZakljucakInfoObj)
      Else
        Dim frmMsg As New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! Nije definiran ni jednan način plaćanja kategorije KARTICA u Blue POS sustavu!", Enum_MessageBox.MSG_ERROR)
        frmMsg.ShowDialog()

        UltraGrid_Main_NEW_ROW_CELL()
      End If

      ' As in the cash option, the flag is cleared whether or not a payment method was found.
      varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False
    Catch ex As Exception
      UltraGrid_Main_NEW_ROW_CELL()

      varConfig_ZAKLJUCAK_RACUNA_AKTIVNO = False

      Dim frmMsg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
      frmMsg.ShowDialog()

      mod_LOG_ERRORS.mod_log_ErrorFileWrite("2501119770068" & vbNewLine & ex.ToString())
    End Try
  End Sub

End Class
