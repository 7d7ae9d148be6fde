Imports GrapeCity.ActiveReports.Export.Excel.Section
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Export.Html.v12
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        'questo gestisce la visualizzazione delle varie finali divise per numero_finale_in_vista


        ''determino A: A è il numero massimo delle squadre finaliste
        Dim A As Integer
        ' With no finalist teams A stays 1, so every click shows final 1.
        A = 1
        'A = Max numero squadra dei finalisti
        Dim sel_squadre() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND (serie='F' OR serie='MB' OR serie='MG' OR serie='S1' OR serie='S2')")
        ' CopyToDataTable throws on an empty array, so it runs only when finalist teams exist.
        If sel_squadre.Length > 0 Then
            Dim t_tabella_squadre As DataTable = sel_squadre.CopyToDataTable
            Dim tab_singolo_su_cui_ordinare As DataTable = t_tabella_squadre.DefaultView.ToTable(True, "squadra")
            Dim vista_di_appoggio As DataView = tab_singolo_su_cui_ordinare.DefaultView
            vista_di_appoggio.Sort = "squadra DESC"
            Dim t_tabella_buona_pazienza = vista_di_appoggio.ToTable
            If t_tabella_buona_pazienza.Rows.Count > 0 Then
                A = t_tabella_buona_pazienza.Rows(0)("squadra")
            End If
        End If

        ' With A = 3 clicks show 1, 2, 3, then 1; a value already above A also restarts at 1.
        If numero_finale_in_vista < A Then
            'il numero di squadra che viene visualizzato serve per individuare quali squadre estrarre dal database

            numero_finale_in_vista = numero_finale_in_vista + 1

        Else
            numero_finale_in_vista = 1
        End If
        vedo_finale_si()

    End Sub


End Class
