' Adds to the article list form the handlers for bulk tax reassignment and for printing or
' exporting the list. Each tax handler opens a dialog that picks a current and a new tax ID. It
' passes both IDs to a wait form that runs the database change, then reloads the active articles
' with the user's sort and filters carried over. The print handler asks for an output target and
' dispatches to one of five methods, all of which read Var_CurrentList_Obj, the list currently on
' screen. Every method catches its exceptions and writes them to the error log under a fixed code.
Partial Public Class frm_Osnovno_ARTIKLI_List
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the tax dialog in GRUPA_PDV mode; the database change only runs if that dialog returns
    ''' OK.
    ''' </summary>
    Public Sub StartOption_LISTA_ARTIKALA_AUTO_PDV()
        Try
            'PRIKAŽI DIALOG ZA AUTOMATIKU
            Dim DialogView As New frm_Osnovno_ARTIKLI_AUTO_POREZ(Enum_DialogData.GRUPA_PDV)
            DialogView.ShowDialog()
            ' Repaints the form and processes pending messages so the area under the closed modal
            ' dialog is redrawn before the next step.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' Any result other than OK, such as closing the dialog, leaves the database untouched.
            If DialogView.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            Dim WaitSubView As New frm_Pub_WAIT_BW_MAIN
            ' The wait form receives the action code plus the tax ID to replace (ArgumentObj_1)
            ' and the ID to assign (ArgumentObj_2), and reports back through its DialogResult.
            WaitSubView.enum_IndexDBAction = Enum_DB_Wait.AUTO_IZMJENA_PDV_ARTIKLI
            WaitSubView.ArgumentObj_1 = DialogView.var_porez_ID_current
            WaitSubView.ArgumentObj_2 = DialogView.var_porez_ID_new
            WaitSubView.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            ' OK means the change succeeded, and Abort carries the error text in m_bw_ErrMess; any
            ' other result does nothing.
            If WaitSubView.DialogResult = Windows.Forms.DialogResult.OK Then
                var_ListView_Index = var_ListView_Index - 1

                ' Rebuilds the list from the database with only active articles (Query_IS_ACTIVE =
                ' 1); the returned object replaces the query object.
                Dim ListArtikala As New cls_osn_ARTIKAL_List
                ListArtikala.Query_IS_ACTIVE = 1
                ListArtikala = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(ListArtikala)

                ' Copies the sort, main filter and row filter from the list on screen, so the
                ' refreshed grid keeps the user's view.
                ListArtikala.SortBy_Index = Var_CurrentList_Obj.SortBy_Index
                ListArtikala.Filter_Main_Index = Var_CurrentList_Obj.Filter_Main_Index
                ListArtikala.Filter_Main_Description = Var_CurrentList_Obj.Filter_Main_Description
                ListArtikala.Lista_DView.RowFilter = Var_CurrentList_Obj.Lista_DView.RowFilter
                SetData(ListArtikala)

                ' Called after SetData so it works on the reloaded list.
                RedisplayCurrentSelectedArticles()

                Dim MessageSubView As New frm_Pub_MESSAGEBOX(str_frmARTIKLIlist_MsgbBox_AutoPDV_OK, Enum_MessageBox.MSG_INFO)
                MessageSubView.ShowDialog()
            ElseIf WaitSubView.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim ViewError As New frm_Pub_MESSAGEBOX(WaitSubView.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                ViewError.ShowDialog()
            End If

        Catch ex As Exception
            ' The numeric prefix identifies this method in the error log.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340215233" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as the PDV handler, but uses GRUPA_PNP dialog mode and the
    ''' AUTO_IZMJENA_PNP_ARTIKLI action, and repaints once more before the success message.
    ''' </summary>
    Public Sub StartOption_LISTA_ARTIKALA_AUTO_PNP()
        Try
            'PRIKAŽI DIALOG ZA AUTOMATIKU
            Dim DialogView As New frm_Osnovno_ARTIKLI_AUTO_POREZ(Enum_DialogData.GRUPA_PNP)
            DialogView.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If DialogView.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            Dim WaitSubView As New frm_Pub_WAIT_BW_MAIN
            WaitSubView.enum_IndexDBAction = Enum_DB_Wait.AUTO_IZMJENA_PNP_ARTIKLI
            WaitSubView.ArgumentObj_1 = DialogView.var_porez_ID_current
            WaitSubView.ArgumentObj_2 = DialogView.var_porez_ID_new
            WaitSubView.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            If WaitSubView.DialogResult = Windows.Forms.DialogResult.OK Then
                var_ListView_Index = var_ListView_Index - 1

                Dim ListArtikala As New cls_osn_ARTIKAL_List
                ListArtikala.Query_IS_ACTIVE = 1
                ListArtikala = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(ListArtikala)

                ListArtikala.SortBy_Index = Var_CurrentList_Obj.SortBy_Index
                ListArtikala.Filter_Main_Index = Var_CurrentList_Obj.Filter_Main_Index
                ListArtikala.Filter_Main_Description = Var_CurrentList_Obj.Filter_Main_Description
                ListArtikala.Lista_DView.RowFilter = Var_CurrentList_Obj.Lista_DView.RowFilter
                SetData(ListArtikala)

                RedisplayCurrentSelectedArticles()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()
                Dim MessageSubView As New frm_Pub_MESSAGEBOX(str_frmARTIKLIlist_MsgbBox_AutoPNP_OK, Enum_MessageBox.MSG_INFO)
                MessageSubView.ShowDialog()
            ElseIf WaitSubView.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim ViewError As New frm_Pub_MESSAGEBOX(WaitSubView.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                ViewError.ShowDialog()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340215234" + vbNewLine + ex.ToString)
        End Try
    End Sub
    'PRINT OPTION
    Public Sub StartOption_LISTA_ARTIKALA_TISAK()
        Try
            Dim DialogSelectPrint As New frm_Pub_PRINT_SELECT
            DialogSelectPrint.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            ' Every target is handled by a separate method on this form; an index outside the five
            ' cases, as after a cancel, does nothing.
            Select Case DialogSelectPrint.v_Selected_Index
                Case Enum_PrintSelect_Index.PRINT_POS
                    Call StartOption_PRINT_POS()

                Case Enum_PrintSelect_Index.PRINT_A4
                    Call StartOption_PRINT_A4()


                Case Enum_PrintSelect_Index.PRINT_PDF
                    Call StartOption_CREATE_PDF()


                Case Enum_PrintSelect_Index.PRINT_EXCEL
                    Call StartOption_CREATE_EXCEL()

                Case Enum_PrintSelect_Index.PRINT_EMAIL_SEND
                    Call StartOption_EMAIL_SEND()

                Case Else
                    'ITEM NIJE ODABRAN - CANCEL
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4340210033" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PONISTI_PRETRAGU()
        Try
            ' Only acts when advanced search is on. It clears the search label and reruns the main
            ' search with the now-empty text.
            If varConfig_ADVANCED_SEARCH = True Then
                lbl_search.Text = ""  'POVRATAK NA ORIGINALNI TEKST

                Grid_START_SEARCH_MAIN(lbl_search.Text)    'GLAVNI ULAZ U PRETRAGU PODATAKA
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("403452300" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_POS()
        Try
            Dim PrintSub As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            ' Hands the on-screen list to the POS print form together with the print index that
            ' selects the article list layout.
            PrintSub.SetPrintObjectAndIndex(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA)
            PrintSub.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("400560000" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try
            Dim PrintSub As New frm_Pub_PRINT_A4
            PrintSub.StartPrint_A4_SetData(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA)
            PrintSub.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("400560001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try
            Dim File_Title As String
            ' Joins the trimmed configuration fields with an underscore, then a space and the
            ' report title. For example, "PP1 " and "2" give "PP1_2 " followed by the title.
            File_Title = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_LISTA_ARTIKALA
            ' The PDF module gets the same print index and list object as the printers, plus the
            ' title built above.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA, File_Title, Var_CurrentList_Obj)

        Catch ex As Exception
            ' Unlike the POS and A4 handlers, which only log, the export handlers also show the
            ' exception message to the user.
            Dim ViewError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ViewError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("400560002" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim File_Title As String
            File_Title = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_LISTA_ARTIKALA
            ' The Excel export also receives UltraGrid_Main, the grid control itself, besides the
            ' list object.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA, File_Title, Var_CurrentList_Obj, UltraGrid_Main)

        Catch ex As Exception
            ' Resets the cursor and repaints before the error box, so the message does not appear
            ' over a changed cursor.
            Me.Cursor = Cursors.Default
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            Dim ViewError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ViewError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("400560003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim File_Title As String
            File_Title = varConfig_FISKALIZACIJA.v_PoslProstor.Trim + "_" + varConfig_FISKALIZACIJA.v_NapUredaj.Trim + " " + str_Report_Title_LISTA_ARTIKALA
            ' Sends by email using the same title format and list as the PDF and Excel exports.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_ARTIKALA, File_Title, Var_CurrentList_Obj)

        Catch ex As Exception
            Dim ViewError As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ViewError.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("400560004" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
