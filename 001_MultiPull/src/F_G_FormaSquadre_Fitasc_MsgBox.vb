''' <summary>
''' Confirms a change made by double-click in F_G_FormaSquadre_Fitasc. The caller puts the mode in
''' appo_num (10 swap nome1 with nome2, 20 move nome1 to squad/station nome2, 30 take nome1 out
''' of its squad, 40 ask whether nome1 shoots in the morning) and reads the answer back from
''' appo_num: 2 for the first button (yes, or morning), 0 for the second (no) or when the window
''' is closed; in mode 40 the second button is the afternoon and gives 1.
''' </summary>
Public Class F_G_FormaSquadre_Fitasc_MsgBox

    Private modo As Integer

    Private Sub F_G_FormaSquadre_Fitasc_MsgBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Me.Text = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
        modo = appo_num
        Button1.Text = Resources.Master.Resources.stringhe.DC_Squadre_msg5
        Button2.Text = Resources.Master.Resources.stringhe.DC_Squadre_msg4
        Select Case modo
            Case 10
                Label1.Text = Resources.Master.Resources.stringhe.Generic_Scambio & ":" & vbCrLf & nome1 & "  <-->  " & nome2
            Case 20
                Label1.Text = nome1 & "  -->  " & Resources.Master.Resources.stringhe.Generic_Squadra & " / " & Resources.Master.Resources.stringhe.Generic_Pedana & " " & nome2
            Case 30
                Label1.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load16 & ":" & vbCrLf & nome1
            Case 40
                Label1.Text = nome1 & vbCrLf & Resources.Master.Resources.stringhe.Generic_MattinoPomeriggio & "?"
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Mattino
                Button2.Text = Resources.Master.Resources.stringhe.Generic_Pomeriggio
        End Select
        appo_num = 0
        If modo = 40 Then appo_num = 1
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        appo_num = 2
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        appo_num = 0
        If modo = 40 Then appo_num = 1
        Me.Close()
    End Sub

End Class
