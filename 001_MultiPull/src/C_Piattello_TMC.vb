Public Class C_Piattello_TMC

    ''' <summary>
    '''  aggiorna tutti i piattelli del TMC dopo la ricezione dei dati
    ''' </summary>
    ''' <param name="stringa_piattello_esport">tipo 1 leggo il codice da sud a nord e da est a ovest, 2 leggo il codice da ovest ad est e da nord a sud
    '''le discipline per cui è valido il tipo 1 sono : SK, TR, FO
    '''le discipline per cui è valido il tipo 2 sono : DT 
    ''' </param>
    ''' <remarks></remarks>
    Public Sub aggiorna_piattello_TMC(stringa_piattello_esport As sequenza_piattello_TMC)

        ' Reset to white first, so a code that matches no case shows a blank mark instead of the
        ' previous result.
        Label1.BackColor = Color.White
        Label178.BackColor = Color.White

        Label1.Text = ""
        Label178.Text = ""

        ' Any value other than 1 is treated as a two-character code for a double.
        If stringa_piattello_esport.tipo_disciplina_piattello = 1 Then


            Label178.Visible = False

            Select Case stringa_piattello_esport.piattello_generico

                Case Is = 1


                    Label1.BackColor = Color.Chartreuse

                Case Is = 0

                    Label1.BackColor = Color.Red

            End Select

        Else

            ' Label178 sits over the top half of Label1. Mixed digits show both colours. Equal
            ' digits hide Label178, so the mark is one colour. Other codes keep Label178's
            ' previous visibility.
            Select Case stringa_piattello_esport.piattello_generico

                Case Is = "11"

                    Label1.BackColor = Color.Chartreuse
                    Label178.Visible = False

                Case Is = "10"


                    Label1.BackColor = Color.Red
                    Label178.BackColor = Color.Chartreuse
                    Label178.Visible = True

                Case Is = "01"


                    Label1.BackColor = Color.Chartreuse
                    Label178.BackColor = Color.Red
                    Label178.Visible = True

                Case Is = "00"

                    Label1.BackColor = Color.Red
                    Label178.Visible = False

            End Select

        End If

    End Sub

End Class
