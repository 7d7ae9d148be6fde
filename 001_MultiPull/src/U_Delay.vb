''' <summary>
''' A fixed wait shown on a progress bar. The wait keeps the message loop running, so replies that
''' arrive meanwhile (mesh messages, serial data) are handled before the caller reads the result.
''' </summary>
Public Class U_Delay

    ''' <summary>
    ''' A structure, so a variable declared without New (F_T_MonPc) can be filled directly.
    ''' </summary>
    Public Structure parametri_delay
        ''' <summary>Length of the wait in milliseconds.</summary>
        Public delay As Integer
    End Structure

    Public Shared Sub crea_barra_delay(ByVal barra As ProgressBar, ByVal parametri As parametri_delay)
        Dim trascorso As Integer = 0
        Dim era_visibile As Boolean = False
        If barra IsNot Nothing Then
            era_visibile = barra.Visible
            barra.Minimum = 0
            barra.Maximum = Math.Max(parametri.delay, 1)
            barra.Value = 0
            barra.Visible = True
        End If
        Do While trascorso < parametri.delay
            Threading.Thread.Sleep(50)
            trascorso += 50
            If barra IsNot Nothing Then
                barra.Value = Math.Min(trascorso, barra.Maximum)
                barra.Refresh()
            End If
            Application.DoEvents()
        Loop
        If barra IsNot Nothing Then
            barra.Value = 0
            barra.Visible = era_visibile
        End If
    End Sub

End Class
