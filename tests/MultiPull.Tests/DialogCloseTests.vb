Imports System.Windows.Forms
Imports Multi_Pull
Imports Multi_Pull.Module1
Imports Xunit
Imports MultiPull.Tests.ProgramHost

''' <summary>
''' Dialogs that end themselves (the program's own "nothing to show" message, a pick from a list)
''' leave the program running and the window beneath them taking input again.
''' </summary>
Public Class DialogCloseTests

    ''' <summary>
    ''' Opens a dialog with apri; once it is shown, the user does in it what fai says, from inside its
    ''' modal loop (the host's watch on dialogs does not tick while one of its answers waits).
    ''' </summary>
    Friend Shared Function Dentro(Of T As Form)(apri As Action, fai As Action(Of T)) As Boolean
        Dim visto As Boolean = False
        Using utente As New Timer With {.Interval = 200}
            AddHandler utente.Tick, Sub()
                                        Dim d As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal)
                                        If d Is Nothing Then Return
                                        utente.Stop()
                                        visto = True
                                        fai(d)
                                    End Sub
            utente.Start()
            apri()
        End Using
        Return visto
    End Function

    ''' <summary>E-mail with no competition: its message, then the main window goes on.</summary>
    <Fact>
    Public Sub Email_with_no_competition_warns_and_the_main_window_goes_on()
        Avvio(Sub(principale)
                  Risposta = AddressOf Si
                  principale.EmailToolStripMenuItem.PerformClick()
                  Application.DoEvents()
                  Assert.Equal({"U_MsgBox_ok"}, Risposte.ToArray())
                  Assert.False(Application.OpenForms.OfType(Of F_G_Email)().Any())
                  Assert.True(principale.Enabled)
              End Sub)
    End Sub

    ''' <summary>
    ''' On the Entries screen, a shooter picked from the archive comes back in the name box and the
    ''' Entries screen takes input again.
    ''' </summary>
    <Fact>
    Public Sub Shooter_picked_from_the_archive_leaves_the_entries_screen_usable()
        Avvio(Sub(principale)
                  SetupRegistrationTests.NuovaGara("ARCHIVIO", 0, 50)
                  Esegui("INSERT INTO tab_tiratori_db (nome, tessera, anno) VALUES (@p0, @p1, @p2)", "ROSSI MARIO", "T123", Date.Today.Year.ToString())
                  Dim nome As String = Nothing
                  Dim abilitata As Boolean = False
                  Risposta = Function(f)
                                 If Si(f) Then Return True
                                 If TypeOf f IsNot F_G_Tiratori_Fitasc Then Return False
                                 Dim iscrizioni As F_G_Tiratori_Fitasc = DirectCast(f, F_G_Tiratori_Fitasc)
                                 iscrizioni.TextBox1.Text = "ROSSI"
                                 Assert.True(Dentro(Of F_G_Tiratori_db)(Sub() iscrizioni.Button1.PerformClick(),
                                                                        Sub(archivio) DoppioClic(Controllo(Of DataGridView)(archivio, "DataGridView1"), 0)))
                                 Application.DoEvents()
                                 nome = iscrizioni.TextBox1.Text & " " & iscrizioni.TextBox2.Text
                                 abilitata = iscrizioni.Enabled
                                 Return True
                             End Function
                  principale.TiratoriToolStripMenuItem.PerformClick()
                  Assert.Equal("ROSSI MARIO", nome.Trim())
                  Assert.True(abilitata)
              End Sub)
    End Sub

End Class
