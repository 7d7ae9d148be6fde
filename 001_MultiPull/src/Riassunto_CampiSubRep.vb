''' <summary>
''' Fills the subreport's column headers with localized resource strings when the report starts,
''' picking the second and third headers by the global display mode.
''' </summary>
Public Class Riassunto_CampiSubRep
    Private Sub Riassunto_CampiSubRep_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart


        ' Modes 3 and 13 put the nation heading before the category heading; any other value
        ' leaves Label2 and Label3 with their designer text.
        Select Case vg_flag_vis
            Case 0, 1, 2, 10, 11, 12
                Me.Label2.Text = Resources.Master.Resources.stringhe.intest_cat
                Me.Label3.Text = Resources.Master.Resources.stringhe.intest_qua


            Case 3, 13
                Me.Label2.Text = Resources.Master.Resources.stringhe.intest_naz
                Me.Label3.Text = Resources.Master.Resources.stringhe.intest_cat

        End Select

        ' These captions are set the same way in every mode.
        Me.Label1.Text = Resources.Master.Resources.stringhe.intest_dor
        Me.Label4.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Me.Label5.Text = Resources.Master.Resources.stringhe.intest_res
        Me.Label6.Text = Resources.Master.Resources.stringhe.Generic_Firma
        Me.Label7.Text = Resources.Master.Resources.stringhe.Generic_Squadra


    End Sub
End Class
