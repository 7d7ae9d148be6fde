''' <summary>
''' Fills ten price controls in one call.
''' </summary>
Public Class C_prezzi
    ''' <summary>
    ''' The arguments go by position: val1 goes to C_prezzo1 and so on through val10 to C_prezzo10.
    ''' No value is checked or converted here.
    ''' </summary>
    Public Sub popoli(val1 As String, val2 As String, val3 As String, val4 As String, val5 As String, val6 As String, val7 As String, val8 As String, val9 As String, val10 As String)

        C_prezzo1.popolo(val1)
        C_prezzo2.popolo(val2)
        C_prezzo3.popolo(val3)
        C_prezzo4.popolo(val4)
        C_prezzo5.popolo(val5)
        C_prezzo6.popolo(val6)
        C_prezzo7.popolo(val7)
        C_prezzo8.popolo(val8)
        C_prezzo9.popolo(val9)
        C_prezzo10.popolo(val10)

    End Sub
End Class
