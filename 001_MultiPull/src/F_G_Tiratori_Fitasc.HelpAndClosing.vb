' Opens the compiled help file for this form and saves data when the form closes. The help button
' picks the Italian or English file from vg_lingua and a topic ID from vg_flag_vis and
' vg_tipo_gara. On closing, a set flag_estrai triggers a full extraction before the menu timer
' restarts.
Imports Scs
Imports System.IO

Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the value 1 makes the closing handler run estrai_tutto_con_verifica.
    ''' </summary>
    Dim flag_estrai As Integer
    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        If vg_lingua = 1 Then
            Dim percorsofile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
            ' If the help file is missing, the click does nothing and shows no message.
            If File.Exists(percorsofile) Then
                Dim a1 As String
                ' vg_flag_vis 3 or 13 overrides vg_tipo_gara, so vg_flag_vis 3 with vg_tipo_gara 2
                ' still gives topic 241.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    a1 = "241"
                Else
                    If vg_tipo_gara = 2 Then
                        a1 = "243"
                    Else
                        a1 = "242"
                    End If
                End If
                System.Windows.Forms.Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"), System.Windows.Forms.HelpNavigator.TopicId, a1)
            End If
        Else
            ' Any vg_lingua other than 1 uses the English file.
            Dim percorsofile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
            If File.Exists(percorsofile) Then
                Dim a1 As String
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    a1 = "241"
                Else
                    If vg_tipo_gara = 2 Then
                        a1 = "243"
                    Else
                        a1 = "242"
                    End If
                End If
                System.Windows.Forms.Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"), System.Windows.Forms.HelpNavigator.TopicId, a1)
            End If
        End If
    End Sub
    Private Sub F_G_Tiratori_Fitasc_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If flag_estrai = 1 Then 'salvataggio completo
            ' flag_barra_estrai is set to 0 before the extraction runs.
            flag_barra_estrai = 0
            estrai_tutto_con_verifica()
        End If

        ' Timer1 on epmenu is enabled on every close, whether or not extraction ran.
        epmenu.Timer1.Enabled = True
        Me.Dispose()

    End Sub
End Class
