' Chooses the logo image path and the header text for printouts. Both depend on the discipline
' category code from GestioneClassifiche.estrai_tipo_disciplina and on shared global settings.
Imports System.Data.SqlClient
Imports System
Imports System.IO

Public Class GenericStampe


    ''' <summary>
    ''' When vg_tipo_logo_fed_inter is 0, the category code picks a fixed file under the
    ''' application's Miscellaneus folder: 1 or 3 picks one file, 0 another, 2 a third. Any other
    ''' value uses the path in vg_club_logo_fed_intern. A missing file yields an empty string. Any
    ''' other category code leaves img_path unassigned, so Nothing is returned.
    ''' </summary>
    Public Shared Function scelta_logo_stampa(disciplina As String)
        Dim img_path As String
        Dim conv As Integer
        Dim exist_img As Boolean
        Dim directory_img As String
        If vg_tipo_logo_fed_inter = 0 Then
            conv = GestioneClassifiche.estrai_tipo_disciplina(disciplina)
            Select Case conv
                Case 1, 3
                    directory_img = AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/fitasc transparent.png"
                    ' Path.Combine with a single argument returns that path unchanged.
                    exist_img = IO.File.Exists(IO.Path.Combine(directory_img))
                    If exist_img = True Then
                        img_path = AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/fitasc transparent.png"
                    Else
                        img_path = ""
                    End If
                Case 0
                    directory_img = AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/issf_logo.jpg"
                    exist_img = IO.File.Exists(IO.Path.Combine(directory_img))
                    If exist_img = True Then
                        img_path = AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/issf_logo.jpg"
                    Else
                        img_path = ""
                    End If
                Case 2
                    directory_img = AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/FEDECAT Logo.jpg"
                    exist_img = IO.File.Exists(IO.Path.Combine(directory_img))
                    If exist_img = True Then
                        img_path = AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/FEDECAT Logo.jpg"
                    Else
                        img_path = ""
                    End If
            End Select
        Else
            directory_img = vg_club_logo_fed_intern
            exist_img = IO.File.Exists(directory_img)
            If exist_img = True Then
                img_path = vg_club_logo_fed_intern
            Else
                img_path = ""
            End If

        End If
        Return img_path
    End Function


    ''' <summary>
    ''' The category comes from the global vg_discipline_atene, not from a parameter. For codes 1 or
    ''' 3, vg_lingua 6 gives the club name and address on two lines. Otherwise, vg_flag_vis 3 or 13
    ''' gives the fixed federation title, and any other value gives the name alone. Codes 0 and 2
    ''' always give the name and address.
    ''' </summary>
    Public Shared Function scelta_intestazione_stampa()
        Dim intestazione As String
        Dim conv As Integer
        conv = GestioneClassifiche.estrai_tipo_disciplina(vg_discipline_atene)
        Select Case conv
            Case 1, 3
                If vg_lingua = 6 Then
                    intestazione = vg_club_name & vbNewLine & vg_club_address
                Else
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        intestazione = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
                    Else
                        intestazione = vg_club_name
                    End If
                End If
            Case 0
                intestazione = vg_club_name & vbNewLine & vg_club_address
            Case 2
                intestazione = vg_club_name & vbNewLine & vg_club_address
        End Select

        Return intestazione
    End Function

End Class
