''' <summary>
''' Holds string constants whose values equal their own names, in two groups of four, RANGE and
''' SHOOT, each pairing an ID key and a PERC key for easy and for difficult.
''' </summary>
Public Module LivePerformanceChiaveConst

    Public Const RANGE_EASY_ID As String = "RANGE_EASY_ID"
    Public Const RANGE_EASY_PERC As String = "RANGE_EASY_PERC"
    Public Const RANGE_DIFFICULT_ID As String = "RANGE_DIFFICULT_ID"
    Public Const RANGE_DIFFICULT_PERC As String = "RANGE_DIFFICULT_PERC"

    Public Const SHOOT_EASY_ID As String = "SHOOT_EASY_ID"
    Public Const SHOOT_EASY_PERC As String = "SHOOT_EASY_PERC"
    Public Const SHOOT_DIFFICULT_ID As String = "SHOOT_DIFFICULT_ID"
    Public Const SHOOT_DIFFICULT_PERC As String = "SHOOT_DIFFICULT_PERC"

End Module
