' Displays and scores one row of 25 target controls, keeping a 50-character result string, the
' partial score, the qualification score and the total in step. A string loaded through
' setStringaPiattelli is cut into one slot per position by AggiornaPiattelli, according to
' tipo_disciplina, and pushed into each child. When a child reports a change, AggiornatoPiattello
' rebuilds the string from the children, re-sums their points and raises aggiornoPiazzolaFGS for
' the owner. Shooter details are properties that raise PropertyChanged, and three of them are
' bound to text boxes. tipo_disciplina must be set before a string is loaded, since it decides the
' slicing.
Imports System.ComponentModel
Imports System.Text

Public Class C_Targets25_FGS
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Carries the changed value and the target position as strings; setAll sends Nothing for both,
    ''' so receivers of aggiornoPiazzolaFGS must accept null fields.
    ''' </summary>
    Public Class aggiornoPiazzolaFGSArgs
        Inherits EventArgs
        Public valore_piattello As String
        Public indice_piattello As String
        Public Sub New(ByVal S As String, ByVal I As String)
            Me.valore_piattello = S
            Me.indice_piattello = I
        End Sub
    End Class
    Public Event aggiornoPiazzolaFGS(ByVal sender As Object, ByVal e As aggiornoPiazzolaFGSArgs)
    ''' <summary>
    ''' Writes the qualification score into its box only; Totale is not recomputed until the next
    ''' load, target change or focus leaving the box.
    ''' </summary>
    Public Sub setQualifica(ByVal qualifica As Integer)
        Me.Qualifica.Text = qualifica
    End Sub
    ''' <summary>
    ''' The 25 child targets, added in the constructor from position 25 down to 1; every loop sorts
    ''' by N_posizione, so insertion order does not matter.
    ''' </summary>
    Private listaSpot As New List(Of C_Target1_FGS)
    ''' <summary>
    ''' A blank value falls back to fifty '2' characters. The value must hold enough characters for
    ''' every position under the current tipo_disciplina (25 for type 1, 50 for type 2), or the
    ''' slicing in AggiornaPiattelli reads past the end.
    ''' </summary>
    Public Sub setStringaPiattelli(ByVal value As String)
        If String.IsNullOrWhiteSpace(value) Then
            stringa_piattelli = "".PadRight(50, "2"c)
        Else
            stringa_piattelli = value
        End If
        AggiornaPiattelli()
    End Sub
    ''' <summary>
    ''' Returns the same fifty-'2' default when nothing is stored, so callers never get Nothing or a
    ''' blank string.
    ''' </summary>
    Public Function getStringaPiattelli() As String
        If String.IsNullOrWhiteSpace(stringa_piattelli) Then
            Return "".PadRight(50, "2"c)
        Else
            Return stringa_piattelli
        End If
    End Function
    ''' <summary>
    ''' Only stored; changing it does not re-slice the current string, so setStringaPiattelli has to
    ''' be called again afterwards.
    ''' </summary>
    Public Property tipo_disciplina As Integer
        Set(value As Integer)
            _tipo_disciplina = value
        End Set
        Get
            Return _tipo_disciplina
        End Get
    End Property
    Public Property riga As Integer
        Set(value As Integer)
            _riga = value
        End Set
        Get
            Return _riga
        End Get
    End Property
    Public Sub setStringaMacchine(ByVal value As String)
        stringa_macchine = value
    End Sub
    ''' <summary>
    ''' Toggle for setAll: False means the next call fills with '2', True means it restores the '1'
    ''' layout.
    ''' </summary>
    Private SwitchSetUnset As Boolean = False
    ''' <summary>
    ''' Alternates between two fixed strings on each call. For type 2 the restore gives fifty '1',
    ''' so "11" in every pair; for type 1 and any other type it gives 25 '1' followed by 25 '2', of
    ''' which the targets read only the first 25. The owner is then notified with null arguments.
    ''' </summary>
    Public Sub setAll()
        If SwitchSetUnset Then
            '
            'configurazione originale
            '
            Select Case tipo_disciplina
                Case 1
                    MyClass.setStringaPiattelli("".PadRight(25, "1"c) & "".PadRight(25, "2"c))
                Case 2
                    MyClass.setStringaPiattelli("".PadRight(50, "1"c))
                Case Else
                    MyClass.setStringaPiattelli("".PadRight(25, "1"c) & "".PadRight(25, "2"c))
            End Select


            SwitchSetUnset = False
        Else
            Select Case tipo_disciplina
                Case 1
                    MyClass.setStringaPiattelli("".PadRight(25, "2"c) & "".PadRight(25, "2"c))
                Case 2
                    MyClass.setStringaPiattelli("".PadRight(50, "2"c))
                Case Else
                    MyClass.setStringaPiattelli("".PadRight(25, "2"c) & "".PadRight(25, "2"c))
            End Select
            SwitchSetUnset = True
        End If
        RaiseEvent aggiornoPiazzolaFGS(Me, New aggiornoPiazzolaFGSArgs(Nothing, Nothing))
    End Sub

    ''' <summary>
    ''' Cuts stringa_piattelli into slots: one character for type 1 and unknown types, two
    ''' characters for type 2. Example, type 2, target at N_posizione 3: slot index 2 is
    ''' Substring(4, 2). With type 1, a 50-character string yields 50 slots and positions 1 to 25
    ''' read only the first 25.
    ''' </summary>
    Private Sub AggiornaPiattelli()
        Dim spot_s() As String
        Select Case tipo_disciplina
            Case 1
                spot_s = Enumerable.Range(0, stringa_piattelli.Length \ 1). _
                   Select(Function(i) stringa_piattelli.Substring(i * 1, 1)). _
                   ToArray()
            Case 2
                spot_s = Enumerable.Range(0, stringa_piattelli.Length \ 2). _
                   Select(Function(i) stringa_piattelli.Substring(i * 2, 2)). _
                   ToArray()
            Case Else
                spot_s = Enumerable.Range(0, stringa_piattelli.Length \ 1). _
                   Select(Function(i) stringa_piattelli.Substring(i * 1, 1)). _
                   ToArray()
        End Select
        ' Each target gets the mode before its value and reads slot N_posizione - 1, so positions
        ' are expected to run from 1 up to the slot count.
        listaSpot.OrderBy(Function(x) x.N_posizione).ToList().ForEach(Sub(X)
                                                                          '
                                                                          'imposta la disciplina e il valore del piattello
                                                                          '
                                                                          X.Flag_disciplina = tipo_disciplina
                                                                          X.Valore_piattello = spot_s(X.N_posizione - 1)
                                                                      End Sub)
        Dim parziale As Integer = CalcolaParziale()
        Me.Parziale.MaskedTextBox1.Text = parziale
        ' CDbl depends on Qualifica holding a number; the constructor and the Leave handler keep
        ' it at least at 0.
        Me.Totale.Text = parziale + CDbl(Me.Qualifica.Text)
    End Sub
    ''' <summary>
    ''' Handler shared by all 25 targets. It re-sums every target's points and rebuilds the whole
    ''' result string from their current values in position order, so the stored string mirrors the
    ''' children rather than patching one slot.
    ''' </summary>
    Private Sub AggiornatoPiattello(ByVal sender As Object, ByVal e As C_Target1_FGS.AggiornoPiattelloFGSArgs)
        '
        'calcolo nuovo parziale
        '
        Dim parziale As Integer = 0
        Dim sb As New StringBuilder
        listaSpot.OrderBy(Function(x) x.N_posizione).ToList().ForEach(Sub(X)
                                                                      parziale += X.getPunti
                                                                      sb.Append(X.Valore_piattello)
                                                                  End Sub)
        ' With type 1, the 25 single characters are padded with 25 '2' to the 50-character layout
        ' setAll produces; with two-character values the padding adds nothing.
        stringa_piattelli = sb.ToString.PadRight(50, "2"c)
        Me.Parziale.MaskedTextBox1.Text = parziale
        Me.Totale.Text = parziale + CDbl(Me.Qualifica.Text)
        ' Forwards the changed value and the sender's position, converted to String, so the owner
        ' knows which slot moved; sender must be one of the C_Target1_FGS children.
        RaiseEvent aggiornoPiazzolaFGS(Me, New aggiornoPiazzolaFGSArgs(e.valore_piattello, DirectCast(sender, C_Target1_FGS).N_posizione))
    End Sub
    ''' <summary>
    ''' Each child target is both hooked to AggiornatoPiattello and added to listaSpot; a target
    ''' left out would be neither scored nor written into the result string.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione
        InitializeComponent()

        ' Aggiungere tutte le eventuali istruzioni inizializzazione dopo la chiamata a InitializeComponent().
        AddHandler C_Target125.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target125)
        AddHandler C_Target124.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target124)
        AddHandler C_Target123.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target123)
        AddHandler C_Target122.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target122)
        AddHandler C_Target121.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target121)
        AddHandler C_Target120.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target120)
        AddHandler C_Target119.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target119)
        AddHandler C_Target118.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target118)
        AddHandler C_Target117.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target117)
        AddHandler C_Target116.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target116)
        AddHandler C_Target115.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target115)
        AddHandler C_Target114.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target114)
        AddHandler C_Target113.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target113)
        AddHandler C_Target112.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target112)
        AddHandler C_Target111.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target111)
        AddHandler C_Target110.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target110)
        AddHandler C_Target19.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target19)
        AddHandler C_Target18.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target18)
        AddHandler C_Target17.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target17)
        AddHandler C_Target16.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target16)
        AddHandler C_Target15.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target15)
        AddHandler C_Target14.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target14)
        AddHandler C_Target13.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target13)
        AddHandler C_Target12.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target12)
        AddHandler C_Target11.aggiornoPiattelloFGS, AddressOf AggiornatoPiattello
        listaSpot.Add(Me.C_Target11)
        ' The partial is written only by code, and Qualifica and Totale start at 0 so the CDbl
        ' calls on Qualifica succeed before anything is typed.
        Me.Parziale.MaskedTextBox1.ReadOnly = True
        Me.Qualifica.Text = 0
        Me.Totale.Text = 0

        ' Binding to this instance works because the Bib, Nome and Nazione setters raise
        ' PropertyChanged, which refreshes the boxes when those properties are set from code.
        Me.BibTextBox.DataBindings.Add("Text", Me, "Bib")
        Me.NomeTextBox.DataBindings.Add("Text", Me, "Nome")
        Me.NazTextBox.DataBindings.Add("Text", Me, "Nazione")

    End Sub
    Private _n_piattelli As Integer
    Public Property n_piattelli() As Integer
        Get
            Return _n_piattelli
        End Get
        Set(ByVal value As Integer)
            _n_piattelli = value
        End Set
    End Property

    Private _pettorale As Integer
    Private _squadra As Integer
    Private _serie As String
    Private _nome As String
    Private _nazione As String
    Private _bib As String

    Private stringa_piattelli As String
    Private _tipo_disciplina As Integer
    Private _riga As Integer
    Private stringa_macchine As String

    ''' <summary>
    ''' Each setter raises PropertyChanged with its own property name, which the bindings in the
    ''' constructor rely on; Pettorale, Squadra and Serie are not bound here.
    ''' </summary>
    Public Property Pettorale() As Integer
        Get
            Return _pettorale
        End Get
        Set(ByVal value As Integer)
            _pettorale = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Pettorale)))
        End Set
    End Property
    Public Property Squadra() As Integer
        Get
            Return _squadra
        End Get
        Set(ByVal value As Integer)
            _squadra = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Squadra)))
        End Set
    End Property
    Public Property Serie() As String
        Get
            Return _serie
        End Get
        Set(ByVal value As String)
            _serie = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Serie)))
        End Set
    End Property

    Public Property Nome() As String
        Get
            Return _nome
        End Get
        Set(ByVal value As String)
            _nome = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Nome)))
        End Set
    End Property
    Public Property Nazione() As String
        Get
            Return _nazione
        End Get
        Set(ByVal value As String)
            _nazione = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Nazione)))
        End Set
    End Property
    Public Property Bib() As String
        Get
            Return _bib
        End Get
        Set(ByVal value As String)
            _bib = value
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(NameOf(Bib)))
        End Set
    End Property
    ''' <summary>
    ''' Sums getPunti over all targets without touching the result string; used where only a new
    ''' load or a new qualification score changes the total.
    ''' </summary>
    Private Function CalcolaParziale() As Integer
        '
        'calcolo nuovo parziale
        '
        Dim parziale As Integer = 0
        Dim sb As New StringBuilder
        listaSpot.OrderBy(Function(x) x.N_posizione).ToList().ForEach(Sub(X)
                                                                      parziale += X.getPunti
                                                                  End Sub)
        Return parziale
    End Function

    ''' <summary>
    ''' This runs when focus leaves the qualification box and recomputes the total with the new
    ''' score. A cleared box is set back to 0, which the other totals read.
    ''' </summary>
    Private Sub Qualifica_MouseLeave(sender As Object, e As EventArgs) Handles Qualifica.Leave
        ' TryParse leaves 0 when the text is not a number, so "abc" becomes 0 and the total
        ' becomes the partial alone.
        Dim valoreQualifica As Double
        Double.TryParse(Me.Qualifica.Text, valoreQualifica)
        Me.Qualifica.Text = valoreQualifica
        Me.Totale.Text = CalcolaParziale() + valoreQualifica
    End Sub
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Blank text gives 0; otherwise the text is converted implicitly to Integer, so a total that
    ''' includes a fractional qualification score is rounded.
    ''' </summary>
    Public Function getTotale() As Integer
        If String.IsNullOrWhiteSpace(Me.Totale.Text) Then
            Return 0
        Else
            Return Me.Totale.Text
        End If
    End Function
End Class
