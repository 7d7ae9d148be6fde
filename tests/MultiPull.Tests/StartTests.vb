Imports System.IO
Imports Xunit

''' <summary>
''' The main window, opened on a folder with no database, makes the database from
''' the shipped schema, writes the default settings row of tab_cfg and lays out the field panels the
''' settings ask for (n_campi 3 = six fields).
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_on_a_fresh_database_loads_the_default_settings_and_shows_their_fields()
        ProgramHost.Avvio(
            Sub(principale)
                Assert.True(File.Exists(Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "DBMulti.sdf")))
                Dim cfg As DataTable = ProgramHost.Leggi("SELECT * FROM tab_cfg WHERE riga_buona=1")
                Assert.Equal(1, cfg.Rows.Count)
                Assert.Equal(3, CInt(cfg.Rows(0)("n_campi")))

                Dim visibili As Integer = 0
                For n As Integer = 1 To 12
                    If principale.Controls.Find("C_Maschera_Campo" & n, True)(0).Visible Then visibili += 1
                Next
                Assert.Equal(6, visibili)
            End Sub)
    End Sub

End Class
