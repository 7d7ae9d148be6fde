''' <summary>
''' Plain class whose only member is a settable Boolean IsBackground property.
''' </summary>
Class Threading
    Public Property IsBackground As Boolean

End Class
