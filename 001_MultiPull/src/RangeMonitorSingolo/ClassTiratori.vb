' Defines the shooter record and a factory that makes placeholder shooters with numbered defaults.
' Each getNew call uses one running counter for ID, bib, pettorale, num and odt13. It places
' shooters on pedana 1 to 6 in turn and starts a new batteria every six. reset sets all counters
' back to 1.
Imports System.Data.SqlServerCe
Namespace RangeMonitorSingolo
Namespace model
Public Class tab_tiratori
    Public Property ID As Integer
    Public Property cat As String
    Public Property nome As String
    Public Property bib As String
    Public Property naz As String


    Public Property campo As Integer
    Public Property odt13 As Integer
    Public Property serie As String
    Public Property num As Integer
    Public Property pettorale As Integer
    Public Property batteria As Integer
    Public Property pedana As Integer

End Class

''' <summary>
''' Crea Tiratori totalmente vuoti
''' </summary>
Public Class tab_tiratori_factory
    Dim seqTir As Integer
    Dim seqPedana As Integer
    Dim seqBatteria As Integer
    Dim nomepreix As String = "Name "
    ''' <summary>
    ''' -1 means no field was given, so tr.campo keeps its default of 0.
    ''' </summary>
    Dim campo As Integer = -1

    ''' <summary>
    ''' Campo di default per tutti
    ''' </summary>
    Public Sub New()
        reset()
    End Sub
    Public Sub New(ByVal _campo As Integer)
        campo = _campo
        reset()
    End Sub


    Public Sub reset()
        seqTir = 1
        seqPedana = 1
        seqBatteria = 1
    End Sub

    ''' <summary>
    ''' crea un nuovo tiratore, incrementando gli ID
    ''' </summary>
    ''' <returns></returns>
    Public Function getNew(ByVal NomeFormChip As String) As tab_tiratori
        Dim tr As tab_tiratori
        tr = New tab_tiratori With {
                        .batteria = seqBatteria, .pedana = seqPedana, .bib = seqTir, .pettorale = seqTir, .cat = "CHIP", .ID = seqTir, .naz = "CHP", .num = seqTir, .odt13 = seqTir, .serie = 1}
        If campo <> -1 Then
            tr.campo = campo
        End If
        ' For Strings, = Nothing is also true for "", so an empty name also gets the "Name " plus
        ' number default.
        If NomeFormChip = Nothing Then
            tr.nome = nomepreix & seqTir
        Else
            tr.nome = NomeFormChip
        End If

        seqTir += 1
        seqPedana += 1
        ' Example: the sixth shooter gets pedana 6, and the seventh gets pedana 1 and batteria 2.
        If seqPedana = 7 Then
            seqPedana = 1
            seqBatteria += 1
        End If
        Return tr
    End Function


End Class


End Namespace
End Namespace
