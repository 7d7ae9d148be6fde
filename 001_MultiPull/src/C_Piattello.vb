' Paints one target's result onto two labels of this control from a sequenza_piattello record.
' aggiorna_piattello first clears both labels, then branches on tipo_disciplina_piattello. For
' discipline 1, Label1 shows a hit or a miss, which may then be relabelled by the first two
' characters of macchina_generica. For any other discipline, a two-character result code fills
' Label1 and, for codes "10" and "01", Label178 as well.
Imports Resources.Master.Resources

Public Class C_Piattello

    Public Sub aggiorna_piattello(stringa_piattello_esport As sequenza_piattello)

        ' Resetting first means a result that matches no case leaves both labels white and blank,
        ' rather than showing the previous target.
        Me.Label1.BackColor = Color.White
        Me.Label178.BackColor = Color.White
        Me.Label1.Text = ""
        Me.Label178.Text = ""

        If stringa_piattello_esport.tipo_disciplina_piattello = 1 Then 'skeet 
            Label178.Visible = False
            ' Only a value equal to 1 (green "1") or 0 (red "0") paints Label1. Anything else
            ' keeps Label1 empty, which also skips the relabelling below.
            Select Case stringa_piattello_esport.piattello_generico

                Case 1
                    Me.Label1.BackColor = Color.Chartreuse
                    Me.Label1.Text = "1"
                Case 0
                    Me.Label1.BackColor = Color.Red
                    Me.Label1.Text = "0"
            End Select

            ' The first two characters of macchina_generica pick one of three sides in a repeating
            ' cycle. The side name replaces the digit but keeps the green or red colour. Codes
            ' outside 01 to 15 keep the digit.
            If ((stringa_piattello_esport.abbreviazione_disciplina_piattello = "F3" Or stringa_piattello_esport.abbreviazione_disciplina_piattello = "FO" Or stringa_piattello_esport.abbreviazione_disciplina_piattello = "F7") And Me.Label1.Text <> "") Then 'uscita skeet in tiro riflesso grafica Centrale, sinistra, destra

                ' For example, "07..." gives the right-side heading, "08" gives centre and "09"
                ' gives left.
                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "01" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "04" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "07" _
                    Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "10" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "13" Then

                    Me.Label1.Text = stringhe.intest_destro

                End If
                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "02" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "05" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "08" _
                    Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "11" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "14" Then

                    Me.Label1.Text = stringhe.intest_centrale

                End If

                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "03" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "06" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "09" _
                    Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "12" Or Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "15" Then

                    Me.Label1.Text = stringhe.intest_sinistro

                End If

            End If
            ' Codes 06 to 10 become the letters A to E in order, so "08" shows "C". Any other code
            ' keeps the digit.
            If stringa_piattello_esport.abbreviazione_disciplina_piattello = "FU" And Me.Label1.Text <> "" Then 'uscita fosse automatica grafica   A,B...

                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "06" Then

                    Me.Label1.Text = "A"
                End If
                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "07" Then

                    Me.Label1.Text = "B"
                End If
                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "08" Then

                    Me.Label1.Text = "C"
                End If
                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "09" Then

                    Me.Label1.Text = "D"
                End If
                If Mid(stringa_piattello_esport.macchina_generica, 1, 2) = "10" Then

                    Me.Label1.Text = "E"
                End If

            End If

        Else 'siamo su trap o sporting
            ' When both labels show, they carry opposite colours. An unlisted code leaves both
            ' labels blank and leaves Label178's visibility as the previous call set it.
            Select Case stringa_piattello_esport.piattello_generico

                Case "11" 'bersaglio uscito in T2
                    Me.Label1.BackColor = Color.Chartreuse
                    Me.Label1.Text = "2"
                    Me.Label178.Visible = False
                Case "10" 'bersaglio uscito all A 
                    Me.Label1.BackColor = Color.Red
                    Me.Label1.Text = "1"
                    Me.Label178.BackColor = Color.Chartreuse
                    Me.Label178.Visible = True
                    Me.Label178.Text = "1"

                Case "01" 'bersaglio uscito in T1
                    Me.Label1.BackColor = Color.Chartreuse
                    Me.Label1.Text = "1"
                    Me.Label178.BackColor = Color.Red
                    Me.Label178.Visible = True
                    Me.Label178.Text = "1"

                Case "00" 'bersaglio prima dell'uscita
                    Me.Label1.BackColor = Color.Red
                    Me.Label1.Text = "0"
                    Me.Label178.Visible = False

            End Select
        End If


    End Sub

End Class
