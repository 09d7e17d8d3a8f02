' Stored-procedure wrappers that read, insert, update and delete several lookup tables, one SQL
' round trip per method. Every method follows the same sequence on a fresh cls_db_DATABASE_API
' built from DB_settings.v_CONNECTION_STRING: clear Command, set SQL to a procedure name, call
' InitializeCommand, apply DB_timeout, add parameters, then execute. Inserts take their result
' from ExecuteScalar, updates and deletes use ExecuteStoredProcedure, and reads use FillDataSet
' and return the first table. Outgoing values go through the mod_convert_data_APP_To_DB helpers,
' and the one incoming conversion goes through a DB_To_APP helper. Every failure is rethrown as a
' plain System.Exception.
Imports System.Data.SqlClient

Imports BluePOS.mod_LANGUAGE
Imports BluePOS.mod_CONVERT_DATA

Partial Public Class cls_db_DATABASE

	''' <summary>
	''' Writes the item through the insert procedure and stores the scalar result in inObj.ID. It
	''' returns the same object, so the caller's reference now carries the new key.
	''' </summary>
	Function DBase_Insert_PDV_GRUPA(ByVal inObj As cls_osn_GRUPA_PDV_Item) As cls_osn_GRUPA_PDV_Item
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			' Order matters: SQL must be set before InitializeCommand builds the command.
			' CommandTimeout can only be set afterwards, because Command is Nothing until
			' InitializeCommand replaces it.
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Insert_GRUPE_PDV"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			' Parameter names, types and declared lengths must match the stored procedure's
			' signature. Renaming one here without changing the procedure breaks the call.
			DB_class.AddParameter("@gpdv_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
			' Postotak is passed as is, without a conversion helper, unlike the other fields of
			' this item.
			DB_class.AddParameter("@gpdv_postotak", SqlDbType.Decimal, 12, inObj.Postotak)
			DB_class.AddParameter("@gpdv_type", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tip_Poreza_Int))
			DB_class.AddParameter("@gpdv_text_porezne_obveze", SqlDbType.NVarChar, 150, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tekst_Porezne_Obveze))

			' This assumes the insert procedure returns the new key as its single scalar value.
			' That value is implicitly converted to the type of ID.
			inObj.ID = DB_class.ExecuteScalar()
			' Dispose is reached only on success. On the exception path, control goes straight to
			' the Catch.
			DB_class.Dispose()

			Return inObj

		Catch ex As Exception
			' The new exception keeps the original message and the original's InnerException, but
			' not the caught exception object itself. Callers that inspect the type or stack of
			' the failure see only System.Exception.
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Sends the item's ID together with the same fields as the insert. It returns the item it was
	''' given, not the count from ExecuteStoredProcedure, unlike the other update methods in this
	''' class.
	''' </summary>
	Function DBase_Update_PDV_GRUPA(ByVal inObj As cls_osn_GRUPA_PDV_Item) As cls_osn_GRUPA_PDV_Item
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim counter As Integer
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Update_GRUPE_PDV"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			' @gpdv_id_pk selects the row to change, so inObj.ID must already hold a key, such as
			' the one set by DBase_Insert_PDV_GRUPA.
			DB_class.AddParameter("@gpdv_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
			DB_class.AddParameter("@gpdv_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Naziv))
			DB_class.AddParameter("@gpdv_postotak", SqlDbType.Decimal, 12, inObj.Postotak)
			DB_class.AddParameter("@gpdv_type", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.Tip_Poreza_Int))
			DB_class.AddParameter("@gpdv_text_porezne_obveze", SqlDbType.NVarChar, 150, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Tekst_Porezne_Obveze))

			counter = DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

			Return inObj

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Deletes by key only and returns nothing. Any error raised by the procedure reaches the
	''' caller as the rewrapped exception.
	''' </summary>
	Sub DBase_Delete_PDV_GRUPA(ByVal in_ID As Integer)
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Delete_GRUPE_PDV"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@gpdv_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))

			DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Sub

	''' <summary>
	''' Returns the raw first table of the result, with no wrapper object or extra columns. The
	''' "list_pnp" name given to FillDataSet does not affect which table is returned, because
	''' Tables(0) is taken by position.
	''' </summary>
	Function DBase_Get_PNP_GRUPA() As DataTable
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim DB_ds As New DataSet
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Get_GRUPE_PNP"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout
			DB_class.FillDataSet(DB_ds, "list_pnp")
			DB_class.Dispose()

			' Requires the procedure to produce at least one result set. Otherwise Tables(0)
			' throws and the Catch rewraps that error.
			Return DB_ds.Tables(0)

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function

	''' <summary>
	''' Takes plain values instead of an item object and returns the new key from ExecuteScalar
	''' directly, so there is no object whose ID gets updated.
	''' </summary>
	Function DBase_Insert_PNP_GRUPA(ByVal name As String, ByVal percent As Double) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim LAST_ID As Integer

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Insert_GRUPE_PNP"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@gpnp_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
			DB_class.AddParameter("@gpnp_postotak", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(percent))

			LAST_ID = DB_class.ExecuteScalar()
			DB_class.Dispose()

			Return LAST_ID

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Returns counter, the value produced by ExecuteStoredProcedure for this call.
	''' </summary>
	Function DBase_Update_PNP_GRUPA(ByVal ID As Integer, ByVal name As String, ByVal percent As Double) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim counter As Integer
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Update_GRUPE_PNP"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@gpnp_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ID))
			DB_class.AddParameter("@gpnp_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
			DB_class.AddParameter("@gpnp_postotak", SqlDbType.Decimal, 12, mod_convert_data_APP_To_DB_Get_INTEGER(percent))

			counter = DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

			Return counter

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Deletes a row through the delete procedure by its key. The body is identical in shape to the
	''' other delete methods in this class.
	''' </summary>
	Sub DBase_Delete_PNP_GRUPA(ByVal in_ID As Integer)
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Delete_GRUPE_PNP"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@gpnp_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))

			DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Sub

	''' <summary>
	''' Wraps the first table in a cls_osn_GRUPA_ARTIKALA_List. Lista_DView is the table's
	''' DefaultView, so sorting or filtering applied through the view stays tied to the same rows as
	''' Lista_DTable.
	''' </summary>
	Function DBase_Get_GRUPA_ARTIKALA() As cls_osn_GRUPA_ARTIKALA_List
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim DB_ds As New DataSet
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Get_GRUPE_ARTIKALA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout
			DB_class.FillDataSet(DB_ds, "grupa_artikala")
			DB_class.Dispose()

			Dim nOBJ As New cls_osn_GRUPA_ARTIKALA_List
			nOBJ.Lista_DTable = DB_ds.Tables(0)
			nOBJ.Lista_DView = nOBJ.Lista_DTable.DefaultView

			Return nOBJ

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Besides the name, this passes an ordering value and a foreign key to a category, and returns
	''' the new key.
	''' </summary>
	Function DBase_Insert_GRUPA_ARTIKALA(ByVal name As String, ByVal ShowIndex As Integer, ByVal CategoryID As Integer) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim LAST_ID As Integer

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Insert_GRUPE_ARTIKALA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@ga_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
			DB_class.AddParameter("@ga_order_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ShowIndex))
			' CategoryID is sent through the integer helper like the other keys. Whether it must
			' refer to an existing row is decided by the procedure, not here.
			DB_class.AddParameter("@ga_syak_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CategoryID))

			LAST_ID = DB_class.ExecuteScalar()
			DB_class.Dispose()

			Return LAST_ID

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	Function DBase_Update_GRUPA_ARTIKALA(ByVal ID As Integer, ByVal name As String, ByVal ShowIndex As Integer, ByVal CategoryID As Integer) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim counter As Integer
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Update_GRUPE_ARTIKALA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@ga_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ID))
			DB_class.AddParameter("@ga_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
			DB_class.AddParameter("@ga_order_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ShowIndex))
			DB_class.AddParameter("@ga_syak_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CategoryID))

			counter = DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

			Return counter

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Deletes by key through the delete procedure and returns nothing.
	''' </summary>
	Sub DBase_Delete_GRUPA_ARTIKALA(ByVal in_ID As Integer)
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Delete_GRUPE_ARTIKALA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@ga_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))

			DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Sub

	''' <summary>
	''' Same pattern as DBase_Get_GRUPA_ARTIKALA: the list object's view is the DefaultView of the
	''' returned table.
	''' </summary>
	Function DBase_Get_GRUPA_SIROVINA() As cls_osn_GRUPA_SIROVINA_List
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim DB_ds As New DataSet
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Get_GRUPE_SIROVINA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout
			DB_class.FillDataSet(DB_ds, "grupa_sirovina")
			DB_class.Dispose()

			Dim nOBJ As New cls_osn_GRUPA_SIROVINA_List
			nOBJ.Lista_DTable = DB_ds.Tables(0)
			nOBJ.Lista_DView = nOBJ.Lista_DTable.DefaultView

			Return nOBJ

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	Function DBase_Insert_GRUPA_SIROVINA(ByVal name As String, ByVal ShowIndex As Integer, ByVal CategoryID As Integer) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim LAST_ID As Integer

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Insert_GRUPE_SIROVINA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@gs_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
			DB_class.AddParameter("@gs_order_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ShowIndex))
			DB_class.AddParameter("@gs_sysk_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CategoryID))

			LAST_ID = DB_class.ExecuteScalar()
			DB_class.Dispose()

			Return LAST_ID

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	Function DBase_Update_GRUPA_SIROVINA(ByVal ID As Integer, ByVal name As String, ByVal ShowIndex As Integer, ByVal CategoryID As Integer) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim counter As Integer
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Update_GRUPE_SIROVINA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@gs_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ID))
			DB_class.AddParameter("@gs_name", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(name))
			DB_class.AddParameter("@gs_order_index", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ShowIndex))
			DB_class.AddParameter("@gs_sysk_id_fk", SqlDbType.Int, 12, mod_convert_data_APP_To_DB_Get_INTEGER(CategoryID))

			counter = DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

			Return counter

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Deletes by key through the delete procedure and returns nothing.
	''' </summary>
	Sub DBase_Delete_GRUPA_SIROVINA(ByVal in_ID As Integer)
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Delete_GRUPE_SIROVINA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@gs_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))

			DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Sub

	''' <summary>
	''' Besides returning the table, this adds two display columns that turn the mi_vezano and
	''' mi_vezano_ispis flags into the text constants str_DA and str_NE.
	''' </summary>
	Function DBase_Get_MJESTA_IZDAVANJA() As DataTable
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim DB_ds As New DataSet
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Get_MJESTA_IZDAVANJA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout
			DB_class.FillDataSet(DB_ds, "mjesta_izdavanja")
			DB_class.Dispose()

			Dim isVezano As Boolean
			Dim isVezanoIspis As Boolean
			' The columns are added after the fill, so they exist only in this client-side table
			' and start empty for every row. The loop below then gives every row a value.
			DB_ds.Tables(0).Columns.Add("mi_vezano_string", Type.GetType("System.String"))
			DB_ds.Tables(0).Columns.Add("mi_vezano_ispis_string", Type.GetType("System.String"))
			For Each row As DataRow In DB_ds.Tables(0).Rows
				' The helper converts the raw cell, which may be DBNull, into a Boolean before the
				' comparison. Its result for null cells decides which text the row gets.
				isVezano = mod_convert_data_DB_To_APP_Get_BOOLEAN(row("mi_vezano"))
				isVezanoIspis = mod_convert_data_DB_To_APP_Get_BOOLEAN(row("mi_vezano_ispis"))

				' For example, a row whose mi_vezano converts to True gets str_DA in
				' mi_vezano_string, and any other result gets str_NE. The second flag is handled
				' the same way, independently.
				If isVezano = True Then
					row("mi_vezano_string") = str_DA
				Else
					row("mi_vezano_string") = str_NE
				End If

				If isVezanoIspis = True Then
					row("mi_vezano_ispis_string") = str_DA
				Else
					row("mi_vezano_ispis_string") = str_NE
				End If
			Next

			' The table returned holds the original columns plus the two string columns, in that
			' order.
			Return DB_ds.Tables(0)

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Takes an item object but, unlike DBase_Insert_PDV_GRUPA, returns the new key instead of
	''' writing it into inObj.ID. Callers must assign it themselves if needed.
	''' </summary>
	Function DBase_Insert_MJESTA_IZDAVANJA(ByVal inObj As cls_osn_MJESTO_IZDAVANJA_Item) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim LAST_ID As Integer

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Insert_MJESTA_IZDAVANJA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@mi_oznaka", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Oznaka))
			DB_class.AddParameter("@mi_note", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Opis))
			' Vezano and Vezano_Ispis are passed without a conversion helper, as Bit parameters.
			DB_class.AddParameter("@mi_vezano", SqlDbType.Bit, 1, inObj.Vezano)
			DB_class.AddParameter("@mi_vezano_ispis", SqlDbType.Bit, 1, inObj.Vezano_Ispis)

			LAST_ID = DB_class.ExecuteScalar()
			DB_class.Dispose()

			Return LAST_ID

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Sends inObj.ID to select the row and the same four fields as the insert. Returns the count
	''' from ExecuteStoredProcedure.
	''' </summary>
	Function DBase_Update_MJESTA_IZDAVANJA(ByVal inObj As cls_osn_MJESTO_IZDAVANJA_Item) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim counter As Integer
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Update_MJESTA_IZDAVANJA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@mi_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(inObj.ID))
			DB_class.AddParameter("@mi_oznaka", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Oznaka))
			DB_class.AddParameter("@mi_note", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(inObj.Opis))
			DB_class.AddParameter("@mi_vezano", SqlDbType.Bit, 1, inObj.Vezano)
			DB_class.AddParameter("@mi_vezano_ispis", SqlDbType.Bit, 1, inObj.Vezano_Ispis)

			counter = DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

			Return counter

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Deletes by key through the delete procedure and returns nothing.
	''' </summary>
	Sub DBase_Delete_MJESTA_IZDAVANJA(ByVal in_ID As Integer)
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Delete_MJESTA_IZDAVANJA"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@mi_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))

			DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Sub

	''' <summary>
	''' Returns the first table exactly as filled, with no display columns added, unlike
	''' DBase_Get_MJESTA_IZDAVANJA.
	''' </summary>
	Function DBase_Get_MJESTA_OTPREME() As DataTable
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim DB_ds As New DataSet
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Get_MJESTA_OTPREME"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout
			DB_class.FillDataSet(DB_ds, "mjesta_otpreme")
			DB_class.Dispose()

			Return DB_ds.Tables(0)

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Inserts a row from the two text values and returns the new key produced by ExecuteScalar.
	''' </summary>
	Function DBase_Insert_MJESTA_OTPREME(ByVal oznaka As String, ByVal note As String) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim LAST_ID As Integer

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Insert_MJESTA_OTPREME"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@mo_oznaka", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(oznaka))
			DB_class.AddParameter("@mo_note", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(note))

			LAST_ID = DB_class.ExecuteScalar()
			DB_class.Dispose()

			Return LAST_ID

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Updates the row chosen by ID and returns the count from ExecuteStoredProcedure.
	''' </summary>
	Function DBase_Update_MJESTA_OTPREME(ByVal ID As Integer, ByVal oznaka As String, ByVal note As String) As Integer
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)
			Dim counter As Integer
			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Update_MJESTA_OTPREME"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@mo_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(ID))
			DB_class.AddParameter("@mo_oznaka", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(oznaka))
			DB_class.AddParameter("@mo_note", SqlDbType.NVarChar, 20, mod_convert_data_APP_To_DB_Get_TEXT(note))

			counter = DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

			Return counter

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Function
	''' <summary>
	''' Deletes by key through the delete procedure and returns nothing.
	''' </summary>
	Sub DBase_Delete_MJESTA_OTPREME(ByVal in_ID As Integer)
		Try
			Dim DB_class As New cls_db_DATABASE_API(DB_settings.v_CONNECTION_STRING)

			DB_class.Command = Nothing
			DB_class.SQL = "Osnovno_Delete_MJESTA_OTPREME"
			DB_class.InitializeCommand()
			DB_class.Command.CommandTimeout = DB_timeout

			DB_class.AddParameter("@mo_id_pk", SqlDbType.Int, 10, mod_convert_data_APP_To_DB_Get_INTEGER(in_ID))

			DB_class.ExecuteStoredProcedure()
			DB_class.Dispose()

		Catch ex As Exception
			Throw New System.Exception(ex.Message, ex.InnerException)
		End Try
	End Sub

End Class
