''' <summary>
''' Builds the current local date and time as a day-first string padded to two digits, "dd/mm/yyyy
''' hh:mm:ss".
''' </summary>
Public Class Generic_wifi

    Public Overloads Shared Function aggiorno_ora_PC()
        'Questa funzione restituisce un valore stringa indicante Data + ora
        '"gg/mm/aaaa     hh:mm:ss" --> "07/04/2018     16:30:55"
        Dim sql As String

        ' Now is read once, so every part below comes from the same instant and the seconds can't
        ' roll over between reads.
        Dim ora_giorno As Date = Now
        Dim anno As String = ora_giorno.Year
        Dim mese As String = ora_giorno.Month
        Dim giorno As String = ora_giorno.Day
        Dim ora As String = ora_giorno.Hour
        Dim minuti As String = ora_giorno.Minute
        Dim secondi As String = ora_giorno.Second

        'check mese
        If Len(mese) = 1 Then
            ' Each single-digit part gets a leading zero, for example month 4 becomes "04" and
            ' hour 9 becomes "09"; the year is not padded.
            mese = "0" & mese
        End If

        If Len(giorno) = 1 Then
            giorno = "0" & giorno
        End If


        If Len(ora) = 1 Then
            ora = "0" & ora
        End If

        If Len(minuti) = 1 Then
            minuti = "0" & minuti
        End If

        If Len(secondi) = 1 Then
            secondi = "0" & secondi
        End If

        sql = giorno & "/" & mese & "/" & anno & "     " & ora & ":" & minuti & ":" & secondi

        Return sql

    End Function

End Class
