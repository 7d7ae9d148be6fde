''' <summary>
''' Plain data holders for a clay sequence and for a single clay, each tagged with a discipline type
''' and abbreviation.
''' </summary>
Public Class sequenza_piattelli_TMC
    Public sequenza_generica As String
    Public tipo_disciplina As Integer
    Public abbreviazione_disciplina As String
End Class

Public Class sequenza_piattello_TMC
    ''' <summary>
    ''' aggiorna_piattello_TMC compares this to 1 or 0 when the type is 1, and otherwise to two
    ''' digits such as "10".
    ''' </summary>
    Public piattello_generico As String
    Public tipo_disciplina_piattello As Integer
    Public abbreviazione_disciplina_piattello As String
End Class
