''' <summary>
''' Form that shows an externally loaded table of articles in a grid and starts a synchronization
''' run over it. The caller passes the table through SetData before the form loads, because Load
''' binds the grid to whatever pub_External_DTable holds at that moment. F5 or the sync button leads
''' to StartOption_SINHRONIZACIJA, which checks the table, shows a modal wait form that is given
''' this form and the same table, and fills txt_debug with progress via InsertLogMessage. After the
''' wait form returns, the whole log text is saved to a file and the user is told whether errors
''' were counted.
''' </summary>
Public Class frm_mal_SYNC_ARTIKLI_MAIN

	Public Sub New()
		Try
			InitializeComponent()
			' The text box exists only after InitializeComponent, so clearing must come after it.
			txt_debug.Clear()
		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub frm_SYNC_ARTIKLI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Try

			' If SetData was never called this binds Nothing and the grid stays empty.
			DataGridView_Main.DataSource = Me.pub_External_DTable

			' Appearance is applied after binding because the grid generates its columns from the
			' DataTable when the data source is set.
			Call Set_DataGridView_ARTIKLI_APPEREANCE(Me.DataGridView_Main)
			Call Set_DataGridView_ARTIKLI_GUI(Me.DataGridView_Main)

		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub frm_SYNC_ARTIKLI_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
		Try
			' These keys reach this handler while a child control has focus only if the form's
			' KeyPreview is set.
			Select Case e.KeyCode
				Case System.Windows.Forms.Keys.F5
					Call StartOption_SINHRONIZACIJA()
				Case System.Windows.Forms.Keys.Escape
					' On a form shown modally, setting DialogResult closes it and returns Cancel
					' to the caller.
					Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
			End Select
		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

#Region "   *** Public Proc and Func   "

		''' <summary>
		''' Holds a reference to the caller's table, not a copy; the wait form later receives the
		''' same reference.
		''' </summary>
		Public pub_External_DTable As DataTable				 'skup stavki

		'postavljanje trenutnog dokumenta za prikaz, objekt mora biti datatable
		Public Sub SetData(ByVal in_External_DTable As DataTable)
			Try
				Me.pub_External_DTable = in_External_DTable
			Catch ex As Exception
				MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
			End Try
		End Sub
	
		''' <summary>
		''' Writes one progress entry in one of three layouts: a non-empty CurrentItem_MAIN becomes
		''' a starred banner preceded by two blank lines; otherwise CurrentItem is written as a
		''' plain line, or, when ErrorText is non-empty, as an indented error block. VB string
		''' comparison treats Nothing as equal to "", so a null field counts as empty here.
		''' </summary>
		Public Sub InsertLogMessage(inObj As cls_pub_PROGRESS)
				Try
					If inObj.CurrentItem_MAIN <> "" Then
							txt_debug.AppendText(vbCrLf)
							txt_debug.AppendText(vbCrLf)
							txt_debug.AppendText("*******************************" & vbCrLf)
							txt_debug.AppendText("*****  " & inObj.CurrentItem_MAIN & vbCrLf)
							txt_debug.AppendText("*******************************" & vbCrLf)
					Else
							If inObj.ErrorText = "" Then
									txt_debug.AppendText(inObj.CurrentItem & vbCrLf)
							Else
									txt_debug.AppendText("   GREŠKA: " & inObj.CurrentItem & vbCrLf & "       " & inObj.ErrorText & vbCrLf)
							End If
					End If

			Catch ex As Exception
				MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
			End Try
		End Sub

	Private Sub Set_DataGridView_ARTIKLI_APPEREANCE(ByRef inObj As DataGridView)
		Try
					' One full row is selected at a time and borders are removed to suit the dark
					' style set in Set_DataGridView_ARTIKLI_GUI.
					inObj.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
					inObj.MultiSelect = False
					inObj.CellBorderStyle = DataGridViewCellBorderStyle.None
					inObj.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.None
					inObj.BorderStyle = BorderStyle.None
					
					' Sorting is turned off, so rows stay in the order of the underlying
					' DataTable.
					For Each column As DataGridViewColumn In inObj.Columns
							column.SortMode = DataGridViewColumnSortMode.NotSortable
					Next

					' All columns are hidden first, then only the listed ones are shown again,
					' each with its header text, width, format string and alignment. "N2" shows
					' two decimals (12.5 as 12.50) and "N0" none (25.0 as 25), with separators
					' taken from the current culture.
					Call SetGridColumn_Unvisible_All(inObj)
					Call SetGridColumn_Properties(inObj, "pant_ar_sifra"					, "Šifra"					, 40, "", DataGridViewContentAlignment.MiddleLeft)
					Call SetGridColumn_Properties(inObj, "pant_ar_barcode"				, "Barcode"				, 80, "", DataGridViewContentAlignment.MiddleLeft)
					Call SetGridColumn_Properties(inObj, "pant_ar_naziv"					, "Naziv artikla"	, 148, "", DataGridViewContentAlignment.MiddleLeft)
					Call SetGridColumn_Properties(inObj, "pant_ar_jmj"						, "JMJ"						, 30, "", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_ar_cijena_mpc_1"		, "MPC 1"				, 54, "N2", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_ar_cijena_mpc_2"		, "MPC 2"				, 54, "N2", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_ar_cijena_mpc_3"		, "MPC 3"				, 54, "N2", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_ar_povratna_naknada"	, "Pov. Nak."	, 40, "N2", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_pdv_stopa"					, "PDV stopa"	, 36, "", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_grupa"							, "Grupa"	, 80, "", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_ar_kategorija_MAL"	, "Kat."			, 30, "", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_dobavljac_cijena_vpc", "Dob. VPC"	, 54, "N2", DataGridViewContentAlignment.MiddleRight)
					Call SetGridColumn_Properties(inObj, "pant_dobavljac_pdv_stopa", "Dob. PDV"		, 36, "N0", DataGridViewContentAlignment.MiddleRight)

		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub Set_DataGridView_ARTIKLI_GUI(ByRef inObj As DataGridView)
		Try
					' Dark theme: near-black background, blue row text, black selection.
					inObj.DefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
					inObj.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 8, FontStyle.Regular)
					inObj.BackgroundColor = Color.FromArgb(32, 32, 32)
					inObj.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
					inObj.ColumnHeadersDefaultCellStyle.ForeColor = Color.Gray
					inObj.RowsDefaultCellStyle.BackColor = Color.FromArgb(32, 32, 32)
					inObj.RowsDefaultCellStyle.ForeColor = Color.DeepSkyBlue
					inObj.RowsDefaultCellStyle.SelectionBackColor = Color.Black
					inObj.RowsDefaultCellStyle.SelectionForeColor = Color.LightSteelBlue

		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub btn_Sinhronizacija_Artikala_Click(sender As Object, e As EventArgs) Handles btn_Sync_Artikala.Click
		Try
			Call StartOption_SINHRONIZACIJA()
		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub btn_EXIT_Click(sender As Object, e As EventArgs) Handles btn_EXIT.Click
		Try
			Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub StartOption_SINHRONIZACIJA()
		Try
					' A sync needs a loaded table with at least one row; either failing check
					' shows a message and returns without starting anything.
					If Me.pub_External_DTable Is Nothing Then
						MessageBox.Show("Sinhronizacija artikala nije dozvoljena. Učitajte podatke iz eksternog sustava i pokušajte ponovno!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
						Exit Sub
					End If
					If Me.pub_External_DTable.Rows.Count = 0 Then
						MessageBox.Show("Sinhronizacija artikala nije dozvoljena. Podaci iz eksternog sustava ne sadrže ni jedan artikal!", "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
						Exit Sub
					End If
					' Nothing runs unless the user confirms with OK.
					If MessageBox.Show("Pokretanje postupka sinhronizacije artikala?", "Pitanje", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
							txt_debug.Clear()
							' Lets the cleared text box repaint before the long modal run begins.
							Application.DoEvents() 

							txt_debug.AppendText("*******************************" & vbCrLf)
							txt_debug.AppendText("*****  SINHRONIZACIJA ARTIKALA POKRENUTA" & vbCrLf)
							txt_debug.AppendText("*****  " & Now & vbCrLf)
							txt_debug.AppendText("*******************************" & vbCrLf)

							' ShowDialog blocks until the wait form closes; meanwhile that form
							' gets this form as Frm_Parent and the shared article table.
							Dim frm_SYNC_ARTIKLI_WAIT As New frm_mal_SYNC_ARTIKLI_WAIT	
									frm_SYNC_ARTIKLI_WAIT.Frm_Parent = Me
									frm_SYNC_ARTIKLI_WAIT.Artikli_DTable = Me.pub_External_DTable
							frm_SYNC_ARTIKLI_WAIT.ShowDialog()
							' The wait form object is kept after Close because its Cntr_ERR is
							' read below; it is disposed only at the end.
							frm_SYNC_ARTIKLI_WAIT.Close()

							txt_debug.AppendText(vbCrLf)
							txt_debug.AppendText(vbCrLf)
							txt_debug.AppendText(vbCrLf)
							txt_debug.AppendText("*******************************" & vbCrLf)
							txt_debug.AppendText("*****  SINHRONIZACIJA ARTIKALA ZAVRŠENA" & vbCrLf)
							' The error count line is added only when at least one error was
							' counted.
							If frm_SYNC_ARTIKLI_WAIT.Cntr_ERR <> 0 Then
								txt_debug.AppendText("*****  Broj grešaka: " & frm_SYNC_ARTIKLI_WAIT.Cntr_ERR & vbCrLf)
							End If
							txt_debug.AppendText("*******************************" & vbCrLf)

									' The log file is written after the summary lines, so it
									' contains the full txt_debug text including the result.
									Call mod_log.mod_log_CreateLogFile("SyncArtikli_", txt_debug.Text)
									Application.DoEvents()

							' Cntr_ERR of zero gives the success message; any other value gives
							' the error message.
							If frm_SYNC_ARTIKLI_WAIT.Cntr_ERR = 0 Then
								MessageBox.Show("Postupak sinhronizacije artikala uspješno završen.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
							Else
								MessageBox.Show("Postupak sinhronizacije artikala završen je sa prisutnim greškama!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
							End If
							frm_SYNC_ARTIKLI_WAIT.Dispose()
					End If

		Catch ex As Exception
			MessageBox.Show(ex.ToString, "Greška", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

#End Region


End Class
