Imports System.Data.SqlServerCe

''' <summary>
''' Series per day and station rotation of an ISSF competition (tab_gare_giorni: serie, rot1 to
''' rot6), opened from F_G_FormaSquadre_Fitasc when the discipline has no FITASC or Compak
''' rotation. The day's values are saved when the series box is left (C_Mask tipo 36), when
''' another day is picked and when the window closes; CheckBox1 marks series that differ squad
''' by squad (serie_giorno_diversi), set in F_G_FormaSquadre_ISSF_Rot_diverse.
''' </summary>
Public Class F_G_FormaSquadre_ISSF_Rot

    ''' <summary>
    ''' Day whose values are in the masks. It stays 0 when the competition has no day rows, and
    ''' salvo_serie then writes nothing.
    ''' </summary>
    Private giorno_lavorazione As Integer
    ''' <summary>
    ''' Expected total of series across all days. controllo_serie compares it with the sum stored in
    ''' the table.
    ''' </summary>
    Private numero_di_serie As Integer

    Private Sub F_G_FormaSquadre_ISSF_Rot_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Me.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9
        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Serie & "/" & Resources.Master.Resources.stringhe.Generic_Giorno
        GroupBox2.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Giorno
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Serie
        Label3.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg21
        Label5.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg22
        Dim etichette() As Label = {Label7, Label8, Label9, Label10, Label11, Label12}
        For i As Integer = 0 To 5
            etichette(i).Text = Resources.Master.Resources.stringhe.Generic_Pedana & " " & (i + 1)
        Next
        CheckBox1.Text = Resources.Master.Resources.stringhe.Generic_Serie & "/" & Resources.Master.Resources.stringhe.Generic_Giorno & "/" & Resources.Master.Resources.stringhe.Generic_Squadra & " " & Resources.Master.Resources.stringhe.variabile

        ' Int truncates the quotient: vg_n_piatt_serie 125 and vg_n_piatt_ind 25 give 5, and 130
        ' and 25 also give 5.
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)
        Label4.Text = numero_di_serie

        ComboBox1.Items.Clear()
        CheckBox1.Checked = False
        ' Days come in ascending order, so the first combo item and the first row are the same
        ' day.
        Dim giorni As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
        For i As Integer = 0 To giorni.Rows.Count - 1
            ComboBox1.Items.Add(giorni.Rows(i)("giorno"))
        Next
        If giorni.Rows.Count > 0 Then
            ' Only the first day's flag sets CheckBox1. On closing, the box is written to every
            ' day row of the competition, so after a close all rows carry the same value.
            If Not IsDBNull(giorni.Rows(0)("serie_giorno_diversi")) Then
                If giorni.Rows(0)("serie_giorno_diversi") > 0 Then CheckBox1.Checked = True
            End If
            ComboBox1.SelectedIndex = 0
            giorno_lavorazione = giorni.Rows(0)("giorno")
        End If
        ' This also runs when there are no day rows. The query for day 0 then leaves the masks as
        ' they are, and only the series total is refreshed.
        aggiorno_giorno()
    End Sub

    Private Function rotazioni() As C_Mask()
        Return {C_Mask2, C_Mask3, C_Mask4, C_Mask5, C_Mask6, C_Mask7}
    End Function

    Private Sub aggiorno_giorno()
        Dim giorno As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " AND giorno=" & giorno_lavorazione)
        If giorno.Rows.Count > 0 Then
            ' A NULL series shows 1 and a NULL rotN shows N, so an unset day appears as stations 1
            ' to 6 in order.
            C_Mask1.MaskedTextBox1.Text = IIf(IsDBNull(giorno.Rows(0)("serie")), 1, giorno.Rows(0)("serie"))
            For i As Integer = 1 To 6
                rotazioni()(i - 1).MaskedTextBox1.Text = IIf(IsDBNull(giorno.Rows(0)("rot" & i)), i, giorno.Rows(0)("rot" & i))
            Next
        End If
        ' The total is read from the table, not from the masks, so it reflects only values already
        ' saved.
        controllo_serie()
    End Sub

    Private Sub controllo_serie()
        Dim tot_serie As Integer = 0
        ' This sums every day of the competition, and NULL series add nothing. With 5 expected and
        ' two days of 2 series each, the label shows 4 in red.
        Dim giorni As DataTable = GetTable("SELECT serie FROM tab_gare_giorni WHERE gara=" & vg_gara_sel)
        For i As Integer = 0 To giorni.Rows.Count - 1
            If Not IsDBNull(giorni.Rows(i)("serie")) Then tot_serie += giorni.Rows(i)("serie")
        Next
        Label6.Text = tot_serie
        If tot_serie <> numero_di_serie Then
            Label6.ForeColor = Color.Red
        Else
            Label6.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Writes the series and the six stations of the day being edited.
    ''' </summary>
    Sub salvo_serie()
        If giorno_lavorazione = 0 Then Exit Sub
        Dim cmd As New SqlCeCommand("UPDATE tab_gare_giorni SET serie = @serie, rot1 = @rot1, rot2 = @rot2, rot3 = @rot3, rot4 = @rot4, rot5 = @rot5, rot6 = @rot6 WHERE gara = @gara AND giorno = @giorno", connessione_db)
        ' Val turns an empty or non-numeric box into 0, so a cleared box stores 0.
        cmd.Parameters.AddWithValue("@serie", CInt(Val(C_Mask1.MaskedTextBox1.Text)))
        For i As Integer = 1 To 6
            cmd.Parameters.AddWithValue("@rot" & i, CInt(Val(rotazioni()(i - 1).MaskedTextBox1.Text)))
        Next
        cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
        cmd.Parameters.AddWithValue("@giorno", giorno_lavorazione)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The total is refreshed after the write so that the label includes the value just saved.
        controllo_serie()
    End Sub

    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted
        ' The old day is saved before giorno_lavorazione changes. In the reverse order, the values
        ' on screen would be written to the newly picked day.
        salvo_serie()
        giorno_lavorazione = ComboBox1.SelectedItem
        aggiorno_giorno()
    End Sub

    Private Sub F_G_FormaSquadre_ISSF_Rot_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The current day is saved first. Then CheckBox1 is stored as 1 or 0 on every day row of
        ' the competition.
        salvo_serie()
        Dim cmd As New SqlCeCommand("UPDATE tab_gare_giorni SET serie_giorno_diversi = @diversi WHERE gara = @gara", connessione_db)
        cmd.Parameters.AddWithValue("@diversi", IIf(CheckBox1.Checked, 1, 0))
        cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        MyBase.Dispose()
    End Sub

End Class
