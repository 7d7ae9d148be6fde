''' <summary>
''' Decodes a fixed-width text field from a hex string: takes end_stringa*2 hex digits of msg from
''' 1-based index, turns each pair into its character, writes NUL as "0" and pads with spaces to
''' end_stringa, so "4100" with length 3 gives "A0 ".
''' </summary>
Public Class Gestione_Seriali
    Public Shared Function estrai_ascii(ByVal end_stringa As Integer, ByVal msg As String, ByVal index As Integer)
        Dim salva_msg As String = ""
        Dim buffer_app As Object = Mid(msg, index, (end_stringa * 2))
        For icb = 1 To Len(buffer_app) - 1 Step 2
            Dim num As Integer = Convert.ToInt32(Mid(buffer_app, icb, 2), 16)
            Dim val As String = Char.ConvertFromUtf32(num)
            If val = vbNullChar Then val = "0"
            salva_msg &= val
        Next
        If Len(salva_msg) < end_stringa Then
            Dim ripeti_loop As Integer = end_stringa - Len(salva_msg)
            For i As Integer = 1 To ripeti_loop
                salva_msg &= Chr(32)   'inserisce spazi fino a raggiungere la lunghezza desiderata
            Next
        End If
        Return salva_msg
    End Function


End Class
