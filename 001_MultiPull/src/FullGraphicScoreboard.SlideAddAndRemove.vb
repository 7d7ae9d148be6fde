' Adds and removes slides in the in-memory table dt_immagini, whose rows are kept ordered by
' "posizione", while image_rif holds the 1-based position of the slide currently shown. Adding
' reads the choice left in appo1_appo1 and the other appo fields by the add dialog. It opens a gap
' after the current slide, inserts a row for that slide type and re-sorts. Removing deletes the
' current row and closes the gap. Both paths then call identifico_pictures, carico_immagini and
' salvo_su_tab in that order, and both rely on each row's posizione being its index plus one.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Object
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports System.Data
Imports System.Drawing.Color
Imports MultiPullMessage

Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Inserts the new slide right after the current one and makes it current, so with slides 1,2,3
    ''' and image_rif = 2 the new row lands at position 3, the old third row becomes 4, and
    ''' image_rif ends at 3.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'aggiungo immagine
        FullGraphicAddImage.ShowDialog()
        ' An empty type means the dialog produced no slide, so nothing is shifted, saved or
        ' reloaded.
        If appo1_appo1 = "" Then Exit Sub
        ' On an empty list the current index is reset so the first inserted row gets posizione 1
        ' and creo_buco_dt_immagini has nothing to shift.
        If dt_immagini.Rows.Count = 0 Then image_rif = 0
        Dim dv As DataView
        ' Every branch follows the same pattern: shift the later rows, then add a row at image_rif
        ' + 1. Branches differ only in which appo values go to nome_image and info1 to info4,
        ' whether gara takes vg_gara_sel or 0, and the default durata.
        Select Case appo1_appo1
            Case "images"
                ' The shift must come before the new row is added, otherwise the new row would
                ' share its posizione with the row already in that slot.
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "images"
                rigax.Item("nome_image") = appo2_appo2
                rigax.Item("info3") = appo_appo
                rigax.Item("gara") = 0
                rigax.Item("durata") = 4
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "class"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "class"
                rigax.Item("nome_image") = appo2_appo2
                rigax.Item("info1") = appo_appo
                rigax.Item("info4") = appo3_appo3
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 10
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "classgg"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "classgg"
                rigax.Item("nome_image") = appo2_appo2
                rigax.Item("info1") = ""
                rigax.Item("info4") = appo3_appo3
                rigax.Item("gara") = 0
                rigax.Item("durata") = 10
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "entry"
                ' The man/woman choice is asked before the row is built, and whatever value
                ' appo_num holds after the dialog closes is stored in info2.
                Dim msg_entry As New U_MsgBox_sino("", 1, "MAN or WOMAN ?", "", "MAN", "WOMAN")
                msg_entry.ShowDialog()
                Me.Refresh()

                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "entry"
                rigax.Item("nome_image") = appo2_appo2
                rigax.Item("info1") = appo_appo
                rigax.Item("info2") = appo_num
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 10
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "final"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "final"
                ' The display name is composed from two localized resource labels, with appo_appo
                ' and appo2_appo2 as their values; the raw values are also kept in info1 and
                ' info3.
                rigax.Item("nome_image") = Resources.Master.Resources.stringhe.Generic_Campo + ": " + appo_appo + "/" + Resources.Master.Resources.stringhe.Generic_Batteria + ": " + appo2_appo2
                rigax.Item("info1") = appo_appo
                rigax.Item("info3") = appo2_appo2
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 10
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "odt"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "odt"
                rigax.Item("nome_image") = Resources.Master.Resources.stringhe.Generic_ODT
                rigax.Item("info1") = appo_appo
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 10
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "time"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "time"
                rigax.Item("nome_image") = Resources.Master.Resources.stringhe.Generic_Orario
                rigax.Item("info1") = appo_appo
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 10
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "video"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "video"
                rigax.Item("nome_image") = appo2_appo2
                rigax.Item("info3") = appo_appo
                rigax.Item("gara") = 0
                ' The default durata varies by type: 4 for images and bandiere, 10 for most, 20
                ' for ShootersF, 40 for video and 60 for results.
                rigax.Item("durata") = 40
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "results"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "results"
                rigax.Item("nome_image") = Resources.Master.Resources.stringhe.Generic_Risultati
                rigax.Item("info1") = appo_appo
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 60
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "winners"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "winners"
                rigax.Item("nome_image") = appo2_appo2
                rigax.Item("info1") = appo_appo
                rigax.Item("info4") = appo3_appo3
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 10
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "bandiere"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "bandiere"
                rigax.Item("nome_image") = appo2_appo2
                rigax.Item("info3") = appo_appo
                rigax.Item("gara") = 0
                rigax.Item("durata") = 4
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
            Case "ShootersF"
                creo_buco_dt_immagini()
                Dim rigax As DataRow
                rigax = dt_immagini.NewRow
                rigax.Item("posizione") = image_rif + 1
                rigax.Item("tipo") = "ShootersF"
                rigax.Item("nome_image") = Resources.Master.Resources.stringhe.Generic_Finale
                rigax.Item("info1") = appo_appo
                rigax.Item("info2") = appo2_appo2
                rigax.Item("gara") = vg_gara_sel
                rigax.Item("durata") = 20

                ' Six dialogs run in shooter order, and after each one the value of appo_num is
                ' appended to info3. Each shooter's answer therefore sits in sequence inside one
                ' string, with shooter 1 first.
                Dim msg_t1 As New U_MsgBox_sino("", 1, Resources.Master.Resources.stringhe.Generic_Tiratore + " 1 - MAN or WOMAN ?", "", "MAN", "WOMAN")
                msg_t1.ShowDialog()
                Me.Refresh()
                rigax.Item("info3") = appo_num
                Dim msg_t2 As New U_MsgBox_sino("", 1, Resources.Master.Resources.stringhe.Generic_Tiratore + " 2 - MAN or WOMAN ?", "", "MAN", "WOMAN")
                msg_t2.ShowDialog()
                Me.Refresh()
                ' The & operator concatenates as text, so the earlier answers are kept rather than
                ' summed.
                rigax.Item("info3") = rigax.Item("info3") & appo_num
                Dim msg_t3 As New U_MsgBox_sino("", 1, Resources.Master.Resources.stringhe.Generic_Tiratore + " 3 - MAN or WOMAN ?", "", "MAN", "WOMAN")
                msg_t3.ShowDialog()
                Me.Refresh()
                rigax.Item("info3") = rigax.Item("info3") & appo_num
                Dim msg_t4 As New U_MsgBox_sino("", 1, Resources.Master.Resources.stringhe.Generic_Tiratore + " 4 - MAN or WOMAN ?", "", "MAN", "WOMAN")
                msg_t4.ShowDialog()
                Me.Refresh()
                rigax.Item("info3") = rigax.Item("info3") & appo_num
                Dim msg_t5 As New U_MsgBox_sino("", 1, Resources.Master.Resources.stringhe.Generic_Tiratore + " 5 - MAN or WOMAN ?", "", "MAN", "WOMAN")
                msg_t5.ShowDialog()
                Me.Refresh()
                rigax.Item("info3") = rigax.Item("info3") & appo_num
                Dim msg_t6 As New U_MsgBox_sino("", 1, Resources.Master.Resources.stringhe.Generic_Tiratore + " 6 - MAN or WOMAN ?", "", "MAN", "WOMAN")
                msg_t6.ShowDialog()
                Me.Refresh()
                rigax.Item("info3") = rigax.Item("info3") & appo_num
                dt_immagini.Rows.Add(rigax)
                dt_immagini.AcceptChanges()
        End Select
        ' The new row was appended at the end of the table, so sorting by posizione moves it into
        ' its slot; without this step row indexes would no longer match positions.
        dv = dt_immagini.DefaultView
        dv.Sort = "posizione ASC"
        ' ToTable replaces dt_immagini with a new table in sorted order, so later index-based
        ' access (Rows(image_rif - 1)) sees the new row in the right place.
        dt_immagini = dv.ToTable
        identifico_pictures()
        ' The increment is done after the sort so image_rif points at the inserted row when
        ' carico_immagini loads it.
        image_rif = image_rif + 1
        carico_immagini(image_rif)
        salvo_su_tab()
    End Sub

    ''' <summary>
    ''' Removes the current slide and renumbers the rest. With positions 1,2,3,4 and image_rif = 2,
    ''' the row at index 1 goes, rows 3 and 4 become 2 and 3, and image_rif becomes 1.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'elimino immagine
        If dt_immagini.Rows.Count > 0 Then
            If image_rif - 1 <= dt_immagini.Rows.Count Then
                dt_immagini.Rows(image_rif - 1).Delete()
                ' AcceptChanges physically removes the deleted row so the following rows move down
                ' one index; a row only marked Deleted would stay in Rows and its items could not
                ' be read.
                dt_immagini.AcceptChanges()
                ' The loop starts at the index the deleted row had, which now holds the row that
                ' followed it, so only rows after the gap are decremented.
                For i As Integer = image_rif - 1 To dt_immagini.Rows.Count - 1
                    dt_immagini.Rows(i).Item("posizione") = dt_immagini.Rows(i).Item("posizione") - 1
                Next
                identifico_pictures()
                ' Focus moves back to the previous slide. When the first slide was removed it
                ' wraps to the last one, and it becomes 0 if the list is now empty.
                If image_rif > 1 Then
                    image_rif = image_rif - 1
                Else
                    image_rif = dt_immagini.Rows.Count
                End If
                carico_immagini(image_rif)
                salvo_su_tab()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes room at posizione image_rif + 1 by adding one to the posizione of every row from index
    ''' image_rif to the end. With rows 1,2,3 and image_rif = 1, rows 2 and 3 become 3 and 4. When
    ''' image_rif equals the row count, no row is shifted and the slot is appended at the end.
    ''' </summary>
    Private Sub creo_buco_dt_immagini()
        If dt_immagini.Rows.Count > 0 Then
            For i As Integer = dt_immagini.Rows.Count - 1 To image_rif Step -1
                dt_immagini.Rows(i).Item("posizione") = dt_immagini.Rows(i).Item("posizione") + 1
            Next
        End If
    End Sub

End Class
