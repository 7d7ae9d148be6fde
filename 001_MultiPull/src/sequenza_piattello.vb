''' <summary>
''' One target's result, machine code, discipline number and abbreviation, read by
''' aggiorna_piattello.
''' </summary>
Public Class sequenza_piattello
    Public piattello_generico As String
    Public macchina_generica As String
    Public tipo_disciplina_piattello As Integer 'disciplina trap-skeet-sporting
    Public abbreviazione_disciplina_piattello As String
End Class
