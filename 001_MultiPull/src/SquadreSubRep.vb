''' <summary>
''' Fills a sub-report's column headers with localized strings and tints its detail rows. At report
''' start, the header labels are set once, and the global vg_flag_vis decides which resources go in
''' the last two. For each row, Detail1_Format reads txtcriterio31, textbox1 and the global
''' vg_tipo_team to pick a background for four text boxes.
''' </summary>
Public Class SquadreSubRep
    Private Sub SquadreSubRep_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Me.Label2.Text = Resources.Master.Resources.stringhe.intest_dor
        Me.Label3.Text = Resources.Master.Resources.stringhe.Generic_Nome
        ' Values of vg_flag_vis outside both case lists leave Label4 and Label5 with their
        ' design-time text.
        Select Case vg_flag_vis
            Case 0, 1, 2, 10, 11, 12
                Me.Label4.Text = Resources.Master.Resources.stringhe.intest_cat
                Me.Label5.Text = Resources.Master.Resources.stringhe.intest_qua
            Case 3, 13
                Me.Label4.Text = Resources.Master.Resources.stringhe.intest_naz
                Me.Label5.Text = Resources.Master.Resources.stringhe.intest_cat
        End Select

    End Sub


    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Rows are tinted only when txtcriterio31 is neither empty nor "---" and vg_tipo_team is
        ' 0.
        If Me.txtcriterio31.Text <> "" And Me.txtcriterio31.Text <> "---" And vg_tipo_team = 0 Then
            Select Case Me.textbox1.Text
                Case "1"
                    Me.txtbib1.BackColor = Color.FromArgb(220, 255, 192)
                    Me.txtnome1.BackColor = Color.FromArgb(220, 255, 192)
                    Me.txtcriterio11.BackColor = Color.FromArgb(220, 255, 192)
                    Me.txtcriterio21.BackColor = Color.FromArgb(220, 255, 192)

                Case "2"
                    Me.txtbib1.BackColor = Color.FromArgb(200, 255, 150)
                    Me.txtnome1.BackColor = Color.FromArgb(200, 255, 150)
                    Me.txtcriterio11.BackColor = Color.FromArgb(200, 255, 150)
                    Me.txtcriterio21.BackColor = Color.FromArgb(200, 255, 150)

                ' Any textbox1 value other than "1" or "2", empty included, gets PaleGreen passed
                ' through Luminosita with factor 1.5.
                Case Else

                    Me.txtbib1.BackColor = GestioneClassifiche.Luminosita(Color.PaleGreen, 1.5)
                    Me.txtnome1.BackColor = GestioneClassifiche.Luminosita(Color.PaleGreen, 1.5)
                    Me.txtcriterio11.BackColor = GestioneClassifiche.Luminosita(Color.PaleGreen, 1.5)
                    Me.txtcriterio21.BackColor = GestioneClassifiche.Luminosita(Color.PaleGreen, 1.5)
            End Select
        Else
            ' The reset keeps a colour set for an earlier row from staying on these same controls.
            Me.txtbib1.BackColor = Color.Transparent
            Me.txtnome1.BackColor = Color.Transparent
            Me.txtcriterio11.BackColor = Color.Transparent
            Me.txtcriterio21.BackColor = Color.Transparent
        End If
    End Sub
End Class
