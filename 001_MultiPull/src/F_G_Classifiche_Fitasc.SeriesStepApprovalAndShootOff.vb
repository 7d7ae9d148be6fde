''' <summary>
''' Series stepping, approved print and the shoot-off squad of the rankings screen.
''' </summary>
Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Previous series: F goes back to the last series, then down to 1.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        If serie_ep = 1000 Then
            serie_ep = numero_di_serie
        ElseIf serie_ep > 1 Then
            serie_ep = serie_ep - 1
        Else
            Exit Sub
        End If
        Label3.Text = serie_ep
        aggiorna_classifica(serie_ep)
    End Sub

    ''' <summary>
    ''' Next series: up to the last one, then F (all series, serie_ep 1000).
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If DataGridView2.CurrentRow Is Nothing Or serie_ep = 1000 Then Exit Sub
        If serie_ep < numero_di_serie Then
            serie_ep = serie_ep + 1
            Label3.Text = serie_ep
        Else
            serie_ep = 1000
            Label3.Text = "F"
        End If
        aggiorna_classifica(serie_ep)
    End Sub

    ''' <summary>
    ''' Marks the ranking shown as approved: it is kept in tab_classifiche and printed as approved.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        GestioneClassifiche.salvo_classifica_approvata(dt_classifica, vg_gara_sel, vg_code_class_estratta)
        stampa_classifiche(dt_classifica, "1", vg_code_class_estratta, vg_nome_class_estratta, 1000, False)
    End Sub

    ''' <summary>
    ''' A click on a ranking row flags or unflags its shooter for the shoot-off squad (one character
    ''' of stringa_sh per row); Button9 is on while any row is flagged.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 Then Exit Sub
        If Not Button9.Enabled OrElse stringa_sh Is Nothing OrElse Len(stringa_sh) <> DataGridView1.Rows.Count Then
            stringa_sh = New String("0"c, DataGridView1.Rows.Count)
            For Each r As DataGridViewRow In DataGridView1.Rows
                r.DefaultCellStyle.BackColor = Color.Empty
            Next
        End If
        If Mid(stringa_sh, e.RowIndex + 1, 1) = "1" Then
            Mid(stringa_sh, e.RowIndex + 1, 1) = "0"
            DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Empty
        Else
            Mid(stringa_sh, e.RowIndex + 1, 1) = "1"
            DataGridView1.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Yellow
        End If
        Button9.Enabled = stringa_sh.Contains("1")
    End Sub

    ''' <summary>
    ''' Opens the shoot-off squad with the flagged shooters.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim sh As New F_G_Classifiche_Fitasc_SH(stringa_sh, DataGridView1)
        sh.ShowDialog()
    End Sub
End Class
