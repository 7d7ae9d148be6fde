''' <summary>
''' Indices into nome_disciplina of the disciplines whose field menus and blank score sheets read
''' Compak schemes (Olimpica, Tavolo, Corsa: entries 0, 9 and 15) or Sporting schemes (entry 1), as
''' the field-menu print selects them.
''' </summary>
Public Enum nome_gara_discipline
    Olimpica = 0
    Sporting = 1
    Tavolo = 9
    Corsa = 15
End Enum
