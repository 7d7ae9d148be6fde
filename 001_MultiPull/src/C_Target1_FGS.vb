''' <summary>
''' Shows one target as two colored halves plus a rectangle, where each click advances the target's
''' state string and raises aggiornoPiattelloFGS with the new value. Flag_disciplina picks which
''' strings are valid: "2", "1" and "0" in mode 1, and two-character pairs such as "22", "10" and
''' "01" in mode 2. Setting Valore_piattello repaints through aggiornaLayout, and getPunti scores
''' the same string. A value is read only against the current mode, so set the mode before the
''' value.
''' </summary>
Public Class C_Target1_FGS
#Region "vars"
    Private _flag_disciplina As Integer ' Operatività del target: 1 vale disciplina 1 pistola, 2 vale disciplina 2 pistole
    ''' <summary>
    ''' The state string: one character in mode 1, and in mode 2 one character per half.
    ''' </summary>
    Private _valore_piattello As String

    Private _n_posizione As Integer

#End Region

    ''' <summary>
    ''' Event payload carrying the state string as it stands after a click.
    ''' </summary>
    Public Class AggiornoPiattelloFGSArgs
        Inherits System.EventArgs
        Public valore_piattello As String

        Public Sub New(ByVal S As String)
            valore_piattello = S
        End Sub

    End Class
#Region "eventi"
    ''' <summary>
    ''' Raised only from clickPiattello, so assigning Valore_piattello in code repaints the control
    ''' but does not notify listeners.
    ''' </summary>
    Public Event aggiornoPiattelloFGS(ByVal sender As Object, ByVal e As C_Target1_FGS.AggiornoPiattelloFGSArgs)
#End Region

#Region "properties"

    Public Property Flag_disciplina As Integer
        Get
            Return _flag_disciplina
        End Get
        Set(ByVal value As Integer)
            ' Changing the mode neither repaints nor converts the current value; a mode-1 value
            ' such as "1" matches no mode-2 case, so the colors stay as they were until
            ' Valore_piattello is assigned again.
            _flag_disciplina = value
        End Set
    End Property


    Public Property Valore_piattello As String
        Get
            Return _valore_piattello
        End Get
        Set(ByVal value As String)
            _valore_piattello = value
            ' Every assignment repaints, including each step made inside clickPiattello.
            aggiornaLayout()
        End Set
    End Property

    Public Property N_posizione As Integer
        Get
            Return _n_posizione
        End Get
        Set(ByVal value As Integer)
            _n_posizione = value
        End Set
    End Property


#End Region


    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Me.Flag_disciplina = 1
        ' Set after Flag_disciplina so the default matches one-gun mode.
        Me.Valore_piattello = "2" 'lo stato di default è a metà da entrambe le parti

        aggiornaLayout()

    End Sub
    ''' <summary>
    ''' In both modes the idle value is gray, all ones is green and all zeros is red. In mode 2 each
    ''' character drives one half, so "10" paints half 1 green and half 2 red. A value or mode not
    ''' listed here leaves the current colors unchanged.
    ''' </summary>
    Private Sub aggiornaLayout()
        Select Case Flag_disciplina
            Case 1
                'le x non esistono in questa modalità quindi, se il cane non è girato entrambi i piattelli sono grigi, se è girato d'entrambe le parti sono rossi
                Select Case Valore_piattello
                    Case "2"
                        Me.PiattelloHalf1.BackColor = Color.LightGray
                        Me.PiattelloHalf2.BackColor = Color.LightGray

                    Case "1"
                        Me.PiattelloHalf1.BackColor = Color.Green
                        Me.PiattelloHalf2.BackColor = Color.Green
                    Case "0"
                        Me.PiattelloHalf1.BackColor = Color.Red
                        Me.PiattelloHalf2.BackColor = Color.Red

                End Select
            Case 2
                Select Case Valore_piattello
                    Case "22"
                        Me.PiattelloHalf1.BackColor = Color.LightGray
                        Me.PiattelloHalf2.BackColor = Color.LightGray
                    Case "11"
                        Me.PiattelloHalf1.BackColor = Color.Green
                        Me.PiattelloHalf2.BackColor = Color.Green
                    Case "00"
                        Me.PiattelloHalf1.BackColor = Color.Red
                        Me.PiattelloHalf2.BackColor = Color.Red
                    Case "10"
                        Me.PiattelloHalf1.BackColor = Color.Green
                        Me.PiattelloHalf2.BackColor = Color.Red
                    Case "01"
                        Me.PiattelloHalf1.BackColor = Color.Red
                        Me.PiattelloHalf2.BackColor = Color.Green

                End Select
        End Select

    End Sub

    Private Sub clickPiattello()
        'gestisco il cambiamento di stato del piattello

        If Me.Valore_piattello Is Nothing Then
            If Me.Flag_disciplina = 1 Then
                Me.Valore_piattello = "2"
            Else
                Me.Valore_piattello = "22"
            End If
        End If
        ' Mode 1 cycles 2 → 1 → 0 → 1, and mode 2 cycles 22 → 10 → 11 → 01 → 00 → 10, so in
        ' neither mode does a click bring the target back to gray. A value outside the current
        ' mode's list stays unchanged, and the event is still raised.
        Select Case Me.Flag_disciplina
            Case 1
                ' il piattello variabile
                Select Case Me.Valore_piattello
                    Case "2"
                        Me.Valore_piattello = "1"
                    Case "1"
                        Me.Valore_piattello = "0"
                    Case "0"
                        Me.Valore_piattello = "1"
                End Select

            Case 2
                Select Case Me.Valore_piattello
                    Case "22"
                        Me.Valore_piattello = "10"
                    Case "10"
                        Me.Valore_piattello = "11"
                    Case "11"
                        Me.Valore_piattello = "01"
                    Case "01"
                        Me.Valore_piattello = "00"
                    Case "00"
                        Me.Valore_piattello = "10"
                End Select
        End Select
        Me.aggiornaLayout()

        ' Listeners receive the value only after the control has been repainted.
        Dim escs As New AggiornoPiattelloFGSArgs(Me.Valore_piattello)
        RaiseEvent aggiornoPiattelloFGS(Me, escs)
    End Sub
    ''' <summary>
    ''' In mode 2 the score is the count of '1' characters, so "10" gives 1 and "11" gives 2; in
    ''' mode 1 only "1" scores. Gray states, unknown values and modes other than 1 or 2 reach the
    ''' final Return 0.
    ''' </summary>
    Public Function getPunti() As Integer
        'torno il punteggio del singolo target: 2 se palla grande 1 se piccola 0 se miss
        Select Case Me.Flag_disciplina
            Case 1
                Select Case Me.Valore_piattello
                    Case "2"
                        Return 0
                    Case "1"
                        Return 1
                    Case "0"
                        Return 0

                End Select
            Case 2
                Select Case Me.Valore_piattello
                    Case "22"
                        Return 0
                    Case "11"
                        Return 2
                    Case "00"
                        Return 0
                    Case "10"
                        Return 1
                    Case "01"
                        Return 1

                End Select
        End Select
        Return 0

    End Function

#Region "eventi piattello"
    ''' <summary>
    ''' Both halves and the rectangle use the same click path, so clicking either half changes the
    ''' whole target and not just that half.
    ''' </summary>
    Private Sub PiattelloHalf1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PiattelloHalf1.Click
        clickPiattello()
    End Sub

    Private Sub PiattelloHalf2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PiattelloHalf2.Click
        clickPiattello()
    End Sub
#End Region

    ''' <summary>
    ''' Repaints on load so the colors match the mode and value set before the control was shown.
    ''' </summary>
    Private Sub C_Target1_FGS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        aggiornaLayout()
    End Sub

    Private Sub rectangle_Click(sender As Object, e As EventArgs) Handles rectangle.Click
        clickPiattello()
    End Sub
End Class
