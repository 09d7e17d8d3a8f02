' Opens a modal detail form for the order item a clicked button refers to, logging and displaying
' any failure instead of rethrowing.
Imports Infragistics.Win.Misc


Public Module mod_NARUDZBA_CLICKED

    Public Sub mod_Narudzba_Clicked_Button_CLICK_EVENT(ByRef inButton As UltraButton)

        Try

            ' The item ID travels in the button's AccessibleDescription; empty or non-numeric text
            ' makes CInt throw, which reaches the Catch.
            Dim ID_ITEMA As Integer = CInt(inButton.AccessibleDescription)

            Dim item_narudzbe As cls_NARUDZBA_ITEM_GUI = PubVar_NARUDZBE_ALL_GUI.Get_NARUDZBA_ITEM_By_ID(ID_ITEMA)

            Dim form_narudzba_ITEM As New frm_Main_NARUDZBA_ITEM

            form_narudzba_ITEM.SetData(item_narudzbe)

            form_narudzba_ITEM.ShowDialog()

        Catch ex As Exception


            mod_log_ErrorFileWrite("1403000" & vbNewLine & ex.ToString)

            Dim frm_msg As frm_Pub_MESSAGEBOX

            frm_msg = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)

            frm_msg.ShowDialog()

        End Try

    End Sub

End Module
