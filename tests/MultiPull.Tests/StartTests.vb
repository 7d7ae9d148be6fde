Imports System.IO
Imports Xunit

''' <summary>
''' Job 1, the start: the main window, opened on a folder with no database, makes the database from
''' the shipped schema, writes the default settings row of tab_cfg and lays out the field panels the
''' settings ask for (n_campi 3 = six fields).
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The program runs in an AppDomain of its own, based on the test folder with a closing
    ''' separator as a program's folder has (the program builds paths as BaseDirectory + file name),
    ''' and with fresh globals.
    ''' </summary>
    <Fact>
    Public Sub Start_on_a_fresh_database_loads_the_default_settings_and_shows_their_fields()
        Dim cartella As String = Path.Combine(Path.GetTempPath(), "mp_start_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(cartella)
        Dim impostazioni As New AppDomainSetup With {
            .ApplicationBase = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar,
            .ConfigurationFile = AppDomain.CurrentDomain.SetupInformation.ConfigurationFile}
        Dim programma As AppDomain = AppDomain.CreateDomain("MultiPull", Nothing, impostazioni)
        Try
            programma.SetData("DataDirectory", cartella)
            programma.DoCallBack(AddressOf Avvio)
        Finally
            AppDomain.Unload(programma)
        End Try
    End Sub

    Private Shared Sub Avvio()
        Dim principale As New Multi_Pull.epmenu()
        Try
            principale.Show()
            Application.DoEvents()

            Assert.True(File.Exists(Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "DBMulti.sdf")))
            Dim cfg As DataTable = Multi_Pull.U_OpenDB.GetTable("SELECT * FROM tab_cfg WHERE riga_buona=1")
            Assert.Equal(1, cfg.Rows.Count)
            Assert.Equal(3, CInt(cfg.Rows(0)("n_campi")))

            Dim visibili As Integer = 0
            For n As Integer = 1 To 12
                If principale.Controls.Find("C_Maschera_Campo" & n, True)(0).Visible Then visibili += 1
            Next
            Assert.Equal(6, visibili)
        Finally
            principale.Close()
        End Try
    End Sub

End Class
