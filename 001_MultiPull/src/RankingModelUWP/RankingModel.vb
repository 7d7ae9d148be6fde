' Plain data classes with no behaviour of their own. RankingMessage holds message-level string and
' integer settings, eight campo text fields and a list of RankingData rows. Logo holds three
' strings. Nothing here validates, orders or fills these values, so their meaning is set by the
' code that populates and reads them.
Namespace RankingModelUWP
Public Class RankingMessage
    Public Property des_gara As String

    Public Property gruppo As String

    Public Property disciplina As String

    Public Property lingua As Integer

    Public Property scroll As Integer

    Public Property offsetscrollJump As Integer

    Public Property pausa_fin As Integer

    Public Property pausa_ini As Integer

    Public Property pausa_fissa As Integer

    ''' <summary>
    ''' fixedRows is typed as String rather than a number, so any parsing of it is left to the
    ''' consumer.
    ''' </summary>
    Public Property fixedRows As String

    Public Property campo1 As String

    Public Property campo2 As String

    Public Property campo3 As String

    Public Property campo4 As String

    Public Property campo5 As String

    Public Property campo6 As String

    Public Property campo7 As String

    Public Property campo8 As String

    ''' <summary>
    ''' This auto-property starts as Nothing, and this class never creates the list, so readers must
    ''' handle a missing list.
    ''' </summary>
    Public Property rankingBoby As List(Of RankingData)
End Class
Public Class RankingData
    Public Property n_piattelli As String

    Public Property bandiera_pc As String

    Public Property flag As String

    Public Property medals As String

    ''' <summary>
    ''' ID is a non-nullable Integer and defaults to 0 when unset.
    ''' </summary>
    Public Property ID As Integer

    Public Property gruppo As String

    Public Property specialita As String

    ''' <summary>
    ''' The Integer? fields stay Nothing when no value is given, which is distinct from an explicit
    ''' 0.
    ''' </summary>
    Public Property gara As Integer?


    Public Property cod_gruppo As Integer?

    Public Property posizione As Integer?

    Public Property nome As String

    Public Property pettorale As Integer?

    Public Property totale As Integer?

    Public Property serie1 As Integer?

    Public Property serie2 As Integer?

    Public Property serie3 As Integer?

    Public Property serie4 As Integer?

    Public Property serie5 As Integer?

    Public Property serie6 As Integer?

    Public Property serie7 As Integer?

    Public Property serie8 As Integer?

    Public Property tot_qualifica As Integer?

    Public Property tot_finale As Integer?

    Public Property record As String

    Public Property shoot_off_qua As String

    Public Property shoot_off_fin As String

    Public Property cod_atleta As String

    Public Property premiato As String

    Public Property desgara As String

    Public Property rank As Integer?

    Public Property caratteristica As String

    Public Property naz As String

    Public Property team As String

End Class

Public Class Logo
    Public Property logo_type As String
    Public Property logo_id As String
    ''' <summary>
    ''' Image content is held as a String, so the producer must supply it as text.
    ''' </summary>
    Public Property logo_img_content As String
End Class
End Namespace
