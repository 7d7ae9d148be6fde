''' <summary>
''' Carries a single integer property and no behavior.
''' </summary>
Public Class UwpModelConfigHello
    Public Property Dummy As Integer
End Class
