''' <summary>
''' Groups six integer settings as plain properties, each defaulting to zero, with no logic.
''' </summary>
Public Class UwpMonConfig

    Public Property FixedRows As Integer

    Public Property OffsetscrollJump As Integer

    Public Property Pausa_ini As Integer

    Public Property Pausa_fin As Integer

    Public Property Pausa_fissa As Integer

    Public Property FontSize As Integer

End Class
