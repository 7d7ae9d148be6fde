' Runs a form for keeping the chip-card member archive: members are listed in a grid, searched by
' surname or name prefix, edited in the text boxes and saved, deleted or wiped through SQL strings
' passed to apri_tab_chip and update_delete_insert_db_chip. Label5 carries the codice of the
' record being edited, and an empty Label5 means a new record. dt_iscritti holds the rows behind
' the grid and feeds the Excel export. The archive can be replaced from an Access .mdb file or
' from a CSV file. A tipo_file flag set by the menu item decides which import the shared
' OpenFileDialog1_FileOk handler runs.
Imports System.ComponentModel
Imports System.IO
Imports System.Data.OleDb
Imports Multi_Pull.RankingModelUWP.generic


Public Class Chip_Archivio
    ''' <summary>
    ''' Rows last loaded into the grid, from the full table or from a surname or name search;
    ''' ExportToExcel writes this table, and DataGridView1_DoubleClick reloads it in full before
    ''' looking up a row.
    ''' </summary>
    Private dt_iscritti As DataTable
    ''' <summary>
    ''' Set to 0 by the .mdb import menu item and to 1 by the .csv one just before OpenFileDialog1
    ''' is shown; OpenFileDialog1_FileOk reads it to choose the import branch.
    ''' </summary>
    Dim tipo_file As Integer
    ''' <summary>
    ''' Sets the caption, icon and localized texts, wires F1 help, loads the two pictures, then
    ''' clears the entry fields and fills the grid.
    ''' </summary>
    Private Sub Archivio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "Data Base"
        Me.Icon = My.Resources.cerchi_new

        Button5.Image = Immagine_Pulsante_Help(Button5.Width, Button5.Height)

        ' Language 1 picks the Italian help file and any other value the English one; help is
        ' wired only if that .chm file exists, so a missing file just leaves F1 without a topic.
        Select Case vg_lingua
            Case 1
				If IO.File.Exists(System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})) Then
					HelpProvider1.HelpNamespace = System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})
					HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
					Dim argITA As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_DATABASE
					HelpProvider1.SetHelpKeyword(Me, argITA)
				End If

            Case Else
				If IO.File.Exists(System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})) Then
					HelpProvider1.HelpNamespace = System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})
					HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
					Dim argENG As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_DATABASE
					HelpProvider1.SetHelpKeyword(Me, argENG)
				End If
		End Select

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Archivio
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Iscrizione
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Codice
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Cognome
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Tessera
        Label12.Text = Resources.Master.Resources.stringhe.Generic_Tipologia
        Label15.Text = Resources.Master.Resources.stringhe.F_G_Gare_load8
        Label14.Text = Resources.Master.Resources.stringhe.F_G_Gare_load9
        Label13.Text = Resources.Master.Resources.stringhe.F_G_Gare_load10

        Button1.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Nuova
        Button4.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load9
		Button6.Text = Resources.Master.Resources.stringhe.F_Setup_load49

		StampeToolStripMenuItem.Text = Resources.Master.Resources.stringhe.Generic_Stampe
        PerCodiceToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_Percodice
        PerNomeToolStripMenuItem.Text = Resources.Master.Resources.stringhe.epmenu_PerNome
        PerTipologiaToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_Pertipologia
        ImportaToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_importa & " " & Resources.Master.Resources.stringhe.Generic_Archivio & " .mdb"
        EsportaToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_esporta & " " & Resources.Master.Resources.stringhe.Generic_Archivio
		ImportaDaCsvToolStripMenuItem.Text = Resources.Master.Resources.stringhe.chip_importa & " " & Resources.Master.Resources.stringhe.Generic_Archivio & " .csv"

		Dim percors_img_ex As String = ""
		' Both image files must exist under Miscellaneus in the base directory, because
		' Bitmap.FromFile throws when the file is missing and the form would then fail to load.
		percors_img_ex = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/telefono.jpg")
		PictureBox1.Image = System.Drawing.Bitmap.FromFile(percors_img_ex)
		percors_img_ex = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/email.ico")
		PictureBox2.Image = System.Drawing.Bitmap.FromFile(percors_img_ex)

		ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.Generic_Salva)
		ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.Generic_Cancella)
		ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.Generic_Nuovo)
		ToolTip1.SetToolTip(Button4, Resources.Master.Resources.stringhe.F_G_Risultati_load9)

		' The entry fields are reset before the grid is filled, so the form opens with no record
		' selected and Label5 empty.
		pulizia_iscrizioni()
        car_iscritti()
    End Sub
    ''' <summary>
    ''' Resets the entry area to a blank new record: Label5 is emptied so that saving assigns a new
    ''' codice, the date boxes get today's date and the type list is reloaded from
    ''' chip_tab_tipologie.
    ''' </summary>
    Private Sub pulizia_iscrizioni()

        Label5.Text = ""
        TextBox5.Text = ""
        TextBox1.Text = ""
        TextBox4.Text = ""
		TextBox6.Text = ""
		TextBox7.Text = ""
		Dim gg As String
        Dim mm As String
		Dim dataoggi As Date = DateTime.Now
		gg = dataoggi.Day
        mm = dataoggi.Month
        ' Day and month are padded to two digits, so day 7 becomes "07"; with the four-digit year,
        ' the three boxes later join into an eight-character ddmmyyyy string.
        If Len(gg) < 2 Then gg = "0" & gg
        If Len(mm) < 2 Then mm = "0" & mm
        C_Mask4.MaskedTextBox1.Text = gg
        C_Mask5.MaskedTextBox1.Text = mm
        C_Mask6.MaskedTextBox1.Text = dataoggi.Year

		' The list is rebuilt from the table on every reset, so types added by an import show up
		' without reopening the form; the first entry is preselected when any exist.
		Dim dt_tipol As DataTable = apri_tab_chip("SELECT * FROM chip_tab_tipologie")
		ComboBox1.Items.Clear()

		If dt_tipol.Rows.Count > 0 Then
			For riga As Integer = 0 To dt_tipol.Rows.Count - 1
				ComboBox1.Items.Add(dt_tipol.Rows(riga).Item("tipologia"))
			Next
		End If
		If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
	End Sub

    ''' <summary>
    ''' Rebuilds the grid columns, loads every row of chip_tab_iscritti into dt_iscritti and shows
    ''' the row count in Label18.
    ''' </summary>
    Private Sub car_iscritti()

        DataGridView1.Columns.Clear()
        Dim numcolonne As Integer = 3
        Dim nomicolonne As String = "codice;cognome;nome;tipologia"
        Dim intcolonne As String = Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.Generic_Tipologia
        Dim largcolonne As String = "80;250;250;155"

        crea_colonne(DataGridView1, numcolonne, nomicolonne, intcolonne, largcolonne, 1)
        ' The codice, cognome and nome columns come first in nomicolonne, and
        ' DataGridView1_DoubleClick relies on that order when it reads cells 0, 1 and 2.
        dt_iscritti = apri_tab_chip("SELECT * FROM chip_tab_iscritti")
        DataGridView1.DataSource = dt_iscritti
        Label17.Text = Resources.Master.Resources.stringhe.Generic_Totale
        Label18.Text = dt_iscritti.Rows.Count
	End Sub

	''' <summary>
	''' Doubles each apostrophe so the text can sit inside a single-quoted SQL literal; for example
	''' l'arco becomes l''arco.
	''' </summary>
	Private Shared Function testo_sql(ByVal valore As String) As String
		Return Replace(valore, "'", "''")
	End Function

	''' <summary>
	''' Prefix search on surname: the text in TextBox5 followed by % matches every surname that
	''' starts with it, and an empty box matches all rows.
	''' </summary>
	Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
		dt_iscritti = apri_tab_chip("SELECT * FROM chip_tab_iscritti WHERE cognome LIKE '" & testo_sql(TextBox5.Text) & "%'")
		DataGridView1.DataSource = dt_iscritti
		Label17.Text = Resources.Master.Resources.stringhe.Generic_Totale
		Label18.Text = dt_iscritti.Rows.Count
	End Sub
	''' <summary>
	''' Same prefix search as Button7, on the name column using TextBox1.
	''' </summary>
	Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
		dt_iscritti = apri_tab_chip("SELECT * FROM chip_tab_iscritti WHERE nome LIKE '" & testo_sql(TextBox1.Text) & "%'")
		DataGridView1.DataSource = dt_iscritti
		Label17.Text = Resources.Master.Resources.stringhe.Generic_Totale
		Label18.Text = dt_iscritti.Rows.Count
	End Sub
	''' <summary>
	''' Saves the entry fields. With Label5 empty a new codice is made; with a codice in Label5 the
	''' old row is deleted and inserted again with the same codice, which works as an update.
	''' </summary>
	Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

		If TextBox5.Text = "" Then
			MsgBox(Resources.Master.Resources.stringhe.F_G_Tiratori_msg3)
			Exit Sub
		End If
		Dim acodice As Integer = 1
		' A new codice is one more than the highest stored one: with codes 3, 12 and 5 the
		' descending sort puts 12 first, so the new record gets 13. An empty table leaves the
		' start value 1.
		If Label5.Text = "" Then
			Dim dt_appogg_tit As DataTable = apri_tab_chip("SELECT codice FROM chip_tab_iscritti")
			If dt_appogg_tit.Rows.Count > 0 Then
				Dim dataView As DataView = dt_appogg_tit.DefaultView
				dataView.Sort = "codice DESC"
				Dim sortedDT As DataTable = dataView.ToTable()
				acodice = sortedDT.Rows(0).Item("codice") + 1
			End If
		End If
		' Label5 is still empty here for a new record, so the Else branch shows the freshly made
		' codice.
		If Label5.Text <> "" Then
			' codice preesistente
			'..inseriamo nella tabella
			update_delete_insert_db_chip("DELETE FROM chip_tab_iscritti WHERE codice = " & Val(Label5.Text))
			acodice = Label5.Text
		Else
			Label5.Text = acodice
		End If
		' The type code is looked up by the text in ComboBox1; when no type matches, or the table
		' is empty, cod_tip is stored as 1.
		Dim dt_tipol As DataTable = apri_tab_chip("SELECT * FROM chip_tab_tipologie")
		Dim progtipol As Integer = 1
		If dt_tipol.Rows.Count > 0 Then
			For riga As Integer = 0 To dt_tipol.Rows.Count - 1
				If dt_tipol.Rows(riga).Item("tipologia") = ComboBox1.Text Then
					progtipol = dt_tipol.Rows(riga).Item("codice")
					Exit For
				End If
			Next
		End If
		' Joins day, month and year into the ddmmyyyy form that DataGridView1_DoubleClick later
		' splits at characters 1, 3 and 5.
		Dim strgiorno As String = C_Mask4.MaskedTextBox1.Text & C_Mask5.MaskedTextBox1.Text & C_Mask6.MaskedTextBox1.Text
		update_delete_insert_db_chip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tel1, email, tessera, data, tipologia, cod_tip) values (" & acodice & ", '" & testo_sql(TextBox5.Text) & "','" & testo_sql(TextBox1.Text) & "', '" & testo_sql(TextBox4.Text) & "', '" & testo_sql(TextBox6.Text) & "', '" & testo_sql(TextBox7.Text) & "', '" & testo_sql(strgiorno) & "', '" & testo_sql(ComboBox1.Text) & "', " & progtipol & ")")

		pulizia_iscrizioni()
		car_iscritti()
		If TextBox5.CanSelect Then TextBox5.Select()
	End Sub

	''' <summary>
	''' Deletes the selected member after a confirmation and the password dialog, removing its rows
	''' from chip_tab_iscritti, chip_tab_report and chip_tab_banditi by the codice in Label5.
	''' </summary>
	Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

		If Label5.Text = "" Then
			MsgBox(Resources.Master.Resources.stringhe.F_G_TiratDB_load3)
			Exit Sub
		End If
		If Label5.Text <> "" Then
			Dim kk = MsgBox(Resources.Master.Resources.stringhe.F_G_Tiratori_msg2, vbYesNo + vbCritical + vbDefaultButton2, "Warning ! Delete")
			If kk = vbNo Then Exit Sub
		End If
		'canc password
		Chip_canc_password.ShowDialog()
		' The deletes run only when appo_num is 1 after Chip_canc_password closes; any other value
		' leaves the data untouched.
		If appo_num = 1 Then
			update_delete_insert_db_chip("DELETE FROM chip_tab_iscritti WHERE codice = " & Val(Label5.Text))
			update_delete_insert_db_chip("DELETE FROM chip_tab_report WHERE codice = " & Val(Label5.Text))
			update_delete_insert_db_chip("DELETE FROM chip_tab_banditi WHERE codice = " & Val(Label5.Text))
			pulizia_iscrizioni()
			car_iscritti()
		End If
		If TextBox5.CanSelect Then TextBox5.Select()
	End Sub
	''' <summary>
	''' Empties chip_tab_iscritti, chip_tab_report and chip_tab_banditi after the same confirmation
	''' and password check as Button2; chip_tab_tipologie is kept.
	''' </summary>
	Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

		Dim kk = MsgBox(Resources.Master.Resources.stringhe.F_G_TiratDB_load6, vbYesNo + vbCritical + vbDefaultButton2, "Warning ! Delete All DataBase")
		If kk = vbNo Then Exit Sub

		'canc password
		Chip_canc_password.ShowDialog()
		If appo_num = 1 Then
			update_delete_insert_db_chip("DELETE FROM chip_tab_iscritti")
			update_delete_insert_db_chip("DELETE FROM chip_tab_report")
			update_delete_insert_db_chip("DELETE FROM chip_tab_banditi")
			pulizia_iscrizioni()
			car_iscritti()
		End If
		If TextBox5.CanSelect Then TextBox5.Select()
	End Sub
	''' <summary>
	''' Clears the entry fields without touching the database, so the next save creates a new
	''' record.
	''' </summary>
	Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

		pulizia_iscrizioni()
		If TextBox5.CanSelect Then TextBox5.Select()
	End Sub
	''' <summary>
	''' Saves the entry fields always as a new record: unlike Button1 it ignores any codice in
	''' Label5 and takes the highest stored codice plus one, so an edited record is stored as a copy
	''' and the original row stays.
	''' </summary>
	Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

		If TextBox5.Text = "" Then
			MsgBox(Resources.Master.Resources.stringhe.F_G_Tiratori_msg3)
			Exit Sub
		End If

		Dim acodice As Integer = 1
		'ricerca codice
		Dim dt_appogg_tit As DataTable = apri_tab_chip("SELECT codice FROM chip_tab_iscritti")
		If dt_appogg_tit.Rows.Count > 0 Then
			Dim dataView As DataView = dt_appogg_tit.DefaultView
			dataView.Sort = "codice DESC"
			Dim sortedDT As DataTable = dataView.ToTable()
			acodice = sortedDT.Rows(0).Item("codice") + 1
		End If
		Label5.Text = acodice
		Dim dt_tipol As DataTable = apri_tab_chip("SELECT * FROM chip_tab_tipologie")
		Dim progtipol As Integer = 1
		If dt_tipol.Rows.Count > 0 Then
			For riga As Integer = 0 To dt_tipol.Rows.Count - 1
				If dt_tipol.Rows(riga).Item("tipologia") = ComboBox1.Text Then
					progtipol = dt_tipol.Rows(riga).Item("codice")
					Exit For
				End If
			Next
		End If
		Dim strgiorno As String = C_Mask4.MaskedTextBox1.Text & C_Mask5.MaskedTextBox1.Text & C_Mask6.MaskedTextBox1.Text
		update_delete_insert_db_chip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tel1, email, tessera, data, tipologia, cod_tip) values (" & acodice & ", '" & testo_sql(TextBox5.Text) & "','" & testo_sql(TextBox1.Text) & "', '" & testo_sql(TextBox4.Text) & "', '" & testo_sql(TextBox6.Text) & "', '" & testo_sql(TextBox7.Text) & "', '" & testo_sql(strgiorno) & "', '" & testo_sql(ComboBox1.Text) & "', " & progtipol & ")")

		pulizia_iscrizioni()
		car_iscritti()
		If TextBox5.CanSelect Then TextBox5.Select()
	End Sub
	''' <summary>
	''' Loads the clicked grid row into the entry fields so it can be edited and saved again by
	''' Button1.
	''' </summary>
	Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
		' The full table is reloaded so the lookup by codice below finds the row even when the
		' grid shows a search result.
		dt_iscritti = apri_tab_chip("SELECT * FROM chip_tab_iscritti")
		' A search with no match leaves the grid without a current row, and then there is
		' nothing to show.
		If dt_iscritti.Rows.Count > 0 AndAlso DataGridView1.CurrentRow IsNot Nothing Then
			pulizia_iscrizioni()
			Label5.Text = DataGridView1(0, DataGridView1.CurrentRow.Index).Value.ToString
			TextBox5.Text = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString
			TextBox1.Text = DataGridView1(2, DataGridView1.CurrentRow.Index).Value.ToString
			' The other fields are not grid columns, so they are read from the matching row of
			' dt_iscritti, found by the codice in cell 0.
			Dim selfield() As DataRow = dt_iscritti.Select("codice=" & DataGridView1(0, DataGridView1.CurrentRow.Index).Value)

			If selfield.Length > 0 Then
				TextBox4.Text = selfield(0).Item("tel1")
				TextBox6.Text = selfield(0).Item("email")
				TextBox7.Text = selfield(0).Item("tessera")
				' Splits the stored ddmmyyyy string: characters 1–2 are the day, 3–4 the month and
				' 5–8 the year.
				C_Mask4.MaskedTextBox1.Text = Mid(selfield(0).Item("data"), 1, 2)
				C_Mask5.MaskedTextBox1.Text = Mid(selfield(0).Item("data"), 3, 2)
				C_Mask6.MaskedTextBox1.Text = Mid(selfield(0).Item("data"), 5, 4)
				ComboBox1.Text = selfield(0).Item("tipologia")
			End If
		End If
	End Sub
	''' <summary>
	''' The three report menu items open the same iscritti_chip report and differ only in the second
	''' argument, 0, 1 or 2.
	''' </summary>
	Private Sub PerCodiceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PerCodiceToolStripMenuItem.Click

		Dim REPORT1 As New ReportViewer("iscritti_chip", 0, "", "", "", "", "", "", "", "", Nothing, Nothing, 0, False)
		REPORT1.ShowDialog()
	End Sub
	Private Sub PerNomeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PerNomeToolStripMenuItem.Click

		Dim REPORT1 As New ReportViewer("iscritti_chip", 1, "", "", "", "", "", "", "", "", Nothing, Nothing, 0, False)
		REPORT1.ShowDialog()
	End Sub
	Private Sub PerTipologiaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PerTipologiaToolStripMenuItem.Click

		Dim REPORT1 As New ReportViewer("iscritti_chip", 2, "", "", "", "", "", "", "", "", Nothing, Nothing, 0, False)
		REPORT1.ShowDialog()
	End Sub

	''' <summary>
	''' Only sets up and shows the save dialog; the export itself runs in SaveFileDialog1_FileOk
	''' when the user confirms a file name.
	''' </summary>
	Private Sub EsportaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EsportaToolStripMenuItem.Click

		SaveFileDialog1.Title = "Save as ..."
		SaveFileDialog1.Filter = "Excel Files| *.xlsx"
		SaveFileDialog1.RestoreDirectory = True
		SaveFileDialog1.CheckPathExists = True
		SaveFileDialog1.FileName = "Chip Card DataBase Export"
		SaveFileDialog1.DefaultExt = "xlsx"
		SaveFileDialog1.ShowDialog()
	End Sub

	''' <summary>
	''' The wait cursor is shown while Excel is driven, and the arrow is restored even when no
	''' export takes place.
	''' </summary>
	Private Sub SaveFileDialog1_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk


		Me.Cursor = Cursors.WaitCursor
		If Not String.IsNullOrEmpty(SaveFileDialog1.FileName) Then
			Dim appo1 As String = Trim(SaveFileDialog1.FileName)
			Dim lentx As Integer = Len(appo1)
			' Only a name ending in ".xlsx", in any case, is exported. Mid from position len-4 takes
			' the last five characters, so "list.xlsx" gives ".xlsx".
			If LCase(Mid(appo1, lentx - 4, 5)) = ".xlsx" Then
				ExportToExcel(dt_iscritti, appo1)
			End If
		End If
		Me.Cursor = Cursors.Arrow
	End Sub
	''' <summary>
	''' Writes the table into a new one-sheet Excel workbook through late-bound COM. Row 1 holds a
	''' bold Heading cell, row 2 the bold column names and the data starts at row 3; a table with 3
	''' columns and 2 rows fills A2:C2 with names and A3:C4 with values.
	''' </summary>
	Private Sub ExportToExcel(ByVal objDT As DataTable, ByVal nome_file As String)

		Dim excel_app As Object = CreateObject("Excel.Application")
		Dim coldef As Integer
		Dim rigdef As Integer
		Dim salvataggio As String

		salvataggio = nome_file
		' Without an Excel instance nothing is written and no message is shown.
		If excel_app Is Nothing Then Exit Sub

		Try
			With excel_app
				.SheetsInNewWorkbook = 1
				.Workbooks.Add()
				.Worksheets(1).Select()
				.cells(1, 1).value = "Heading"
				.cells(1, 1).EntireRow.Font.Bold = True
				coldef = 1

				'Export DataTable into an excel file with field names in the header line
				'Header Info
				For cont_colonne As Integer = 0 To objDT.Columns.Count - 1
					.cells(2, coldef).value = objDT.Columns(cont_colonne).ColumnName
					.cells(2, coldef).EntireRow.Font.Bold = True
					coldef = coldef + 1
				Next
				rigdef = 3
				coldef = 1

				' Cells are filled column by column, restarting at row 3 for each column, so each
				' cell takes the value at the same row and column index of the DataTable.
				For cont_colonne As Integer = 0 To objDT.Columns.Count - 1
					rigdef = 3
					For cont_righe As Integer = 0 To objDT.Rows.Count - 1
						.Cells(rigdef, coldef).Value = objDT.Rows(cont_righe).ItemArray(cont_colonne)
						rigdef = rigdef + 1
					Next

					coldef = coldef + 1
				Next

				' The workbook is saved to the path picked in the save dialog; any failure here or
				' above ends in the Catch and is shown to the user as a message.
				.ActiveCell.Worksheet.SaveAs(salvataggio)
			End With
			' Only a COM Excel is released; the Excel.Application stand-in is a plain object.
			If System.Runtime.InteropServices.Marshal.IsComObject(excel_app) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excel_app)
			excel_app = Nothing
		Catch e As Exception
			MsgBox(e.Message)
		End Try
	End Sub

	''' <summary>
	''' Prepares the shared open dialog for an Access file; tipo_file 0 sends OpenFileDialog1_FileOk
	''' to the .mdb branch.
	''' </summary>
	Private Sub ImportaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportaToolStripMenuItem.Click
		tipo_file = 0
		OpenFileDialog1.FileName = ""
		OpenFileDialog1.Filter = "Microsoft Access Files *.mdb|*.mdb"
		OpenFileDialog1.RestoreDirectory = True
		OpenFileDialog1.Title = "Choose Data-Base"
		OpenFileDialog1.CheckFileExists = True
		OpenFileDialog1.CheckPathExists = True
		OpenFileDialog1.Multiselect = False
		OpenFileDialog1.ShowDialog()

	End Sub

	''' <summary>
	''' Prepares the same dialog for a CSV file; tipo_file 1 sends OpenFileDialog1_FileOk to the CSV
	''' branch.
	''' </summary>
	Private Sub ImportaDaCsvToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportaDaCsvToolStripMenuItem.Click
		tipo_file = 1
		OpenFileDialog1.FileName = ""
		OpenFileDialog1.Filter = "Microsoft Excel Files *.csv|*.csv"
		OpenFileDialog1.RestoreDirectory = True
		OpenFileDialog1.Title = "Choose Data-Base"
		OpenFileDialog1.CheckFileExists = True
		OpenFileDialog1.CheckPathExists = True
		OpenFileDialog1.Multiselect = False
		OpenFileDialog1.ShowDialog()
	End Sub

	''' <summary>
	''' Runs the chosen import. Both branches wipe the member, report and banditi tables before
	''' inserting, so an import replaces the archive rather than adding to it.
	''' </summary>
	Private Sub OpenFileDialog1_FileOk(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

		Select Case tipo_file
			Case Is = 0
				If Not String.IsNullOrEmpty(OpenFileDialog1.FileName) Then
					' An unreadable file or an empty tab_iscritti gives a table with no rows, and
					' then nothing is asked or changed.
					Dim dt_p As DataTable = GetTableACCESS("SELECT * FROM tab_iscritti", OpenFileDialog1.FileName)
					If dt_p.Rows.Count > 0 Then
						Dim KK = New U_MsgBox_sino("", 3, Resources.Master.Resources.stringhe.Import1, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
						KK.ShowDialog()
						Me.Refresh()
						' When appo_num is 1 after the confirmation dialog, the import stops
						' before anything is deleted.
						If appo_num = 1 Then Exit Sub

						update_delete_insert_db_chip("DELETE FROM chip_tab_iscritti")
						update_delete_insert_db_chip("DELETE FROM chip_tab_report")
						update_delete_insert_db_chip("DELETE FROM chip_tab_banditi")

						For i = 0 To dt_p.Rows.Count - 1
							' Apostrophes are replaced with spaces, which leaves testo_sql nothing
							' to escape in these names. Surname and name are cut to 50 characters,
							' the MaxLength of the matching text boxes.
							' A null surname or name is taken as empty, as the other columns are.
							Dim acog As String = Replace(dt_p.Rows(i).Item("cognome").ToString, "'", " ")
							Dim anome As String = Replace(dt_p.Rows(i).Item("nome").ToString, "'", " ")
							acog = Mid(acog, 1, 50)
							anome = Mid(anome, 1, 50)
							acog = StrConv(acog, VbStrConv.Uppercase)
							anome = StrConv(anome, VbStrConv.ProperCase)
							' Source column email1 fills email and codtip fills cod_tip;
							' CLng(Val(...)) turns a missing or non-numeric codice into 0 instead
							' of failing.
							update_delete_insert_db_chip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tel1, email, tessera, data, tipologia, cod_tip) values (" & CLng(Val(dt_p.Rows(i).Item("codice").ToString)) & ", '" & testo_sql(acog) & "','" & testo_sql(anome) & "', '" & testo_sql(dt_p.Rows(i).Item("tel1").ToString) & "', '" & testo_sql(dt_p.Rows(i).Item("email1").ToString) & "', '" & testo_sql(dt_p.Rows(i).Item("tessera").ToString) & "', '" & testo_sql(dt_p.Rows(i).Item("data").ToString) & "', '" & testo_sql(dt_p.Rows(i).Item("tipologia").ToString) & "', " & CLng(Val(dt_p.Rows(i).Item("codtip").ToString)) & ")")
						Next

						' Types and disciplines are replaced only when the source file has rows
						' for them, so an empty source table keeps the current list.
						Dim dt_t As DataTable = GetTableACCESS("SELECT * FROM tab_tipologie", OpenFileDialog1.FileName)
						If dt_t.Rows.Count > 0 Then
							update_delete_insert_db_chip("DELETE FROM chip_tab_tipologie")
							For i = 0 To dt_t.Rows.Count - 1
								Dim ATIP As String = Replace(dt_t.Rows(i).Item("tipologia").ToString, "'", " ")
								update_delete_insert_db_chip("INSERT INTO chip_tab_tipologie (tipologia, codice) values ('" & testo_sql(ATIP) & "', " & CLng(Val(dt_t.Rows(i).Item("codice").ToString)) & ")")
							Next

						End If
						Dim dt_u As DataTable = GetTableACCESS("SELECT * FROM tab_discipline", OpenFileDialog1.FileName)

						If dt_u.Rows.Count > 0 Then
							update_delete_insert_db_chip("DELETE FROM chip_tab_discipline")
							For i = 0 To dt_u.Rows.Count - 1
								Dim AUNIVERSITA As String = Replace(dt_u.Rows(i).Item("disciplina").ToString, "'", " ")
								update_delete_insert_db_chip("INSERT INTO chip_tab_discipline (disciplina, codice) values ('" & testo_sql(AUNIVERSITA) & "', " & CLng(Val(dt_u.Rows(i).Item("codice").ToString)) & ")")
							Next

						End If

						pulizia_iscrizioni()
						car_iscritti()
						If TextBox5.CanSelect Then TextBox5.Select()
					End If
				End If
			Case Is = 1

				If Not String.IsNullOrEmpty(OpenFileDialog1.FileName) Then
					' The CSV rows go into dt_appoggio_entries, which the column-choice form
					' opened below works on.
					dt_appoggio_entries = CsvUtil.GetTableFromCSV_sep_a_richiesta(OpenFileDialog1.FileName)

					If dt_appoggio_entries.Rows.Count > 0 Then
						' flag_import_db_esterno is set to 2 before F_G_Tiratori_Fitasc_Import
						' opens; after it closes, flag_selezione_colonne holds a source column
						' name per slot, with "---" for a slot left unmapped.
						flag_import_db_esterno = 2
						F_G_Tiratori_Fitasc_Import.ShowDialog()
						Dim KK = New U_MsgBox_sino("", 3, Resources.Master.Resources.stringhe.Import1, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
						KK.ShowDialog()
						Me.Refresh()
						If appo_num = 1 Then Exit Sub

						update_delete_insert_db_chip("DELETE FROM chip_tab_iscritti")
						update_delete_insert_db_chip("DELETE FROM chip_tab_report")
						update_delete_insert_db_chip("DELETE FROM chip_tab_banditi")

						Me.Cursor = Cursors.WaitCursor
						' Rows are inserted only when slot 1, the surname column, is mapped;
						' otherwise the tables stay emptied.
						If flag_selezione_colonne(1) <> "---" Then
							Dim metodo_apertura As New U_OpenDB.parametri_operate_db

							For i = 0 To dt_appoggio_entries.Rows.Count - 1

								Dim acog As String = String.Empty
								Dim anome As String = String.Empty
								If Not IsDBNull(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(1))) Then
									acog = dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(1))
								End If
								acog = Replace(acog, "'", " ")
								acog = Mid(acog, 1, 50)
								acog = StrConv(acog, VbStrConv.Uppercase)
								' A row with an empty surname is skipped, while its index still
								' counts toward the codice given to later rows.
								If acog <> "" Then
									If Not IsDBNull(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(2))) Then
										anome = dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(2))
									End If
									anome = Replace(anome, "'", " ")
									anome = Mid(anome, 1, 50)
									anome = StrConv(anome, VbStrConv.ProperCase)

									' Each optional field defaults to "---" when its slot is
									' unmapped or the cell is empty or null; apostrophes become
									' "?" so the text can go into the SQL without escaping.
									Dim anome_via As String = "---"
									If flag_selezione_colonne(8) <> "---" Then
										If Not IsDBNull(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(8))) Then
											anome_via = Mid(Trim(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(8))), 1, 50)
										End If
										If anome_via = "" Then
											anome_via = "---"
										Else
											anome_via = Replace(anome_via, "'", "?")
										End If
									End If

									Dim anote As String = "---"
									If flag_selezione_colonne(9) <> "---" Then
										If Not IsDBNull(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(9))) Then
											anote = Mid(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(9)), 1, 100)
										End If
										If anote = "" Then
											anote = "---"
										Else
											anote = Replace(anote, "'", "?")
										End If
									End If

									Dim cf_tessera As String = "---"
									If flag_selezione_colonne(10) <> "---" Then
										If Not IsDBNull(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(10))) Then
											cf_tessera = Mid(dt_appoggio_entries.Rows(i).Item(flag_selezione_colonne(10)), 1, 100)
										End If
										If cf_tessera = "" Then
											cf_tessera = "---"
										Else
											cf_tessera = Replace(cf_tessera, "'", "?")
										End If
									End If

									' Slot 17 is used as the type text itself, not as a column
									' name, so every imported row gets the same type, cut to 20
									' characters.
									Dim atipo As String = "---"
                                    If flag_selezione_colonne(17) <> "---" Then
                                        atipo = Mid(flag_selezione_colonne(17), 1, 20)
                                        If atipo = "" Then
                                            atipo = "---"
                                        Else
                                            atipo = Replace(atipo, "'", "?")
                                        End If
                                    End If
                                    Dim progtipol As Integer = 1
                                    Dim dt_tipol As DataTable = apri_tab_chip("SELECT * FROM chip_tab_tipologie")
                                    If dt_tipol.Rows.Count > 0 Then
                                        For riga As Integer = 0 To dt_tipol.Rows.Count - 1
                                            If dt_tipol.Rows(riga).Item("tipologia") = atipo Then
                                                progtipol = dt_tipol.Rows(riga).Item("codice")
                                                Exit For
                                            End If
                                        Next
                                    End If
                                    ' Imported rows carry today's date in the same ddmmyyyy form
                                    ' the entry fields use.
                                    Dim giorno As DateTime = DateTime.Now

                                    Dim adata As String
                                    Dim gg As String
                                    Dim mm As String
                                    gg = giorno.Day
                                    If Len(gg) = 1 Then gg = "0" & gg
                                    mm = giorno.Month
                                    If Len(mm) = 1 Then mm = "0" & mm
                                    adata = gg & mm & giorno.Year
                                    ' The codice is the CSV row index plus one, so skipping the
                                    ' second row gives codes 1 and 3. anote fills tel1, cf_tessera
                                    ' fills email and anome_via fills tessera.
                                    update_delete_insert_db_chip("INSERT INTO chip_tab_iscritti (codice, cognome, nome, tel1, email, tessera, data, tipologia, cod_tip) values (" & i + 1 & ", '" & acog & "','" & anome & "', '" & anote & "', '" & cf_tessera & "', '" & anome_via & "', '" & adata & "', '" & atipo & "', " & progtipol & ")")
								End If
                            Next
                        End If
                    End If
				End If
				' The form is refreshed after the CSV branch even when the file had no rows, so
				' the grid shows the current table.
				pulizia_iscrizioni()
				car_iscritti()
				If TextBox5.CanSelect Then TextBox5.Select()
		Me.Cursor = Cursors.Arrow
		End Select
    End Sub
    ''' <summary>
    ''' Reads one query from an Access file through the Jet 4.0 OLE DB provider into a new
    ''' DataTable; on any error the message is shown and the table comes back as far as it was
    ''' filled, empty when the connection could not open, which callers treat as nothing to import.
    ''' </summary>
    Private Shared Function GetTableACCESS(ByVal SelectCommandText As String, ByVal percorso_conn As String) As DataTable

		Dim returnTable As New DataTable
		Dim myConnection2 As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & percorso_conn)
		Dim myCommand2 As New OleDb.OleDbCommand(SelectCommandText, myConnection2)
		Try

			myConnection2.Open()
			returnTable.Load(myCommand2.ExecuteReader)
		Catch e As Exception
			myCommand2.Dispose()
			MessageBox.Show(e.Message)
		Finally
			myCommand2.Dispose()
			' The connection is closed only when it reached the Open state.
			If Not myConnection2 Is Nothing And myConnection2.State = ConnectionState.Open Then
				myConnection2.Close()
				myConnection2.Dispose()
			End If
		End Try

		Return returnTable

	End Function
    ''' <summary>
    ''' Surnames are stored in upper case and names in proper case, the same forms the imports
    ''' apply.
    ''' </summary>
    Private Sub TextBox5_Leave(sender As Object, e As EventArgs) Handles TextBox5.Leave
		TextBox5.Text = StrConv(TextBox5.Text, VbStrConv.Uppercase)
	End Sub
	Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
		TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.ProperCase)
	End Sub
	''' <summary>
	''' Opens the database help topic on demand, choosing the Italian or English file by vg_lingua
	''' in the same way as the F1 setup in Archivio_Load; nothing happens when that file is missing.
	''' </summary>
	Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
		Select Case vg_lingua
			Case 1
				If IO.File.Exists(System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})) Then
					Dim argITA As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_DATABASE
					System.Windows.Forms.Help.ShowHelp(Me, System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"}), HelpNavigator.TopicId, argITA)
				End If
			Case Else
				If IO.File.Exists(System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})) Then
					Dim argENG As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_DATABASE
					System.Windows.Forms.Help.ShowHelp(Me, System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"}), HelpNavigator.TopicId, argENG)
				End If
		End Select
	End Sub

	''' <summary>
	''' The form is disposed on closing, so each later display needs a new instance of the form.
	''' </summary>
	Private Sub Chip_Archivio_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Me.Dispose()
	End Sub
End Class
