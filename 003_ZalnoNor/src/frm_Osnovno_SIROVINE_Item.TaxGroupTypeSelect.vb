' Lets the user pick a PDV group or a SIROVINE type from the shared small list-selection dialog
' and copies the chosen row into this form's controls. Each method opens the dialog modally, reads
' the selected row only when it closes with OK, disposes it, and returns focus to the matching
' text box.
#Region " IMPORTS "

Imports System.Drawing.Printing
Imports System.Data.SqlClient

#End Region 'IMPORTS

Partial Public Class frm_Osnovno_SIROVINE_Item
    Inherits System.Windows.Forms.Form

#Region " POMOCNE FUNKCIJE - OSNOVNE ZA ITEM  "

#Region " SELECT - ITEM "

  Public Sub StartOption_Select_PDV_GRUPA()

    ' The PDV group table is loaded from the database only on the first call, then reused from
    ' GRUPE_PDV_dtable.
    Try

      'ucitaj tablicu
      If (GRUPE_PDV_dtable Is Nothing) Then GRUPE_PDV_dtable = var_DatabaseObject.DBase_Get_PDV_GRUPA()

      'postavi formu 
      Dim frm As New frm_Pub_LIST_SELECT_SMALL
      frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.PDV_GRUPE
      frm.SetData(GRUPE_PDV_dtable)
      frm.ShowDialog()


      If (frm.DialogResult = Windows.Forms.DialogResult.OK) Then

        'dohvati odabran red
        Dim _gpdv_id As String = mod_convert_data_APP_To_DB_Get_INTEGER(frm.sel_SortByRow.Cells("gpdv_id_pk").Value)
        Dim _gpdv_name As String = mod_convert_data_APP_To_DB_Get_TEXT(frm.sel_SortByRow.Cells("gpdv_name").Value)
        ' The percentage is read through the text converter and then implicitly converted to
        ' Double.
        Dim _gpdv_postotak As Double = mod_convert_data_APP_To_DB_Get_TEXT(frm.sel_SortByRow.Cells("gpdv_postotak").Value)

        lbl_PDV.Text = _gpdv_name
        txt_PDV.Text = _gpdv_name
        lbl_PDV_ID.Text = _gpdv_id
        lbl_PDV_Postotak.Text = _gpdv_postotak
      End If
      ' Disposal comes only after sel_SortByRow has been read.
      frm.Dispose()

      txt_PDV.Select()
      txt_PDV.Focus()


    Catch ex As Exception
      mod_log_ErrorFileWrite("564563456345" & vbNewLine & ex.ToString)
    End Try

  End Sub

  Public Sub StartOption_Select_TYPE()

    Try

      ' Unlike the PDV table, the types table is rebuilt on every call.
      Dim dtable_data As DataTable = mod_datatables_get_SIROVINE_TYPES()

      'postavi formu 
      Dim frm As New frm_Pub_LIST_SELECT_SMALL
      frm.enum_CurFormSelectListSmall = Enum_SelectListSmall.SIROVINE_TYPES
      frm.SetData(dtable_data)
      frm.ShowDialog()


      If (frm.DialogResult = Windows.Forms.DialogResult.OK) Then

        'dohvati odabran red
        Dim _stype_id As String = mod_convert_data_APP_To_DB_Get_INTEGER(frm.sel_SortByRow.Cells("Index").Value)
        Dim _stype_name As String = mod_convert_data_APP_To_DB_Get_TEXT(frm.sel_SortByRow.Cells("Name").Value)

        ' The type's Index is kept as text in lbl_Type_index, while txt_Type shows its name.
        lbl_Type_index.Text = _stype_id.ToString
        txt_Type.Text = _stype_name
      End If
      frm.Dispose()

      txt_Type.Select()
      txt_Type.Focus()


    Catch ex As Exception
      ' Each method logs a different fixed code, so the log shows which selection failed.
      mod_log_ErrorFileWrite("568790006545" & vbNewLine & ex.ToString)
    End Try

  End Sub

#End Region 'SELECT - ITEM

#End Region 'POMOCNE FUNKCIJE - OSNOVNE ZA ITEM 


End Class
