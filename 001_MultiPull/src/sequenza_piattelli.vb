''' <summary>
''' Plain holder of a sequence string, machines string, discipline number and abbreviation.
''' </summary>
Public Class sequenza_piattelli
    Public sequenza_generica As String
    Public macchine_generica As String
    Public tipo_disciplina As Integer 'disciplina trap-skeet-sporting
    Public abbreviazione_disciplina As String
End Class
