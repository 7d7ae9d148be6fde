' Lists the ready removable drives in a grid and, on Button2, writes every code from
' chip_tab_banditi to the selected drive as one JSON object. FindUSB runs at load and on Button1,
' and its result decides whether Button2 is enabled. Button2_Click then reads the grid's current
' row, so the list must be filled before a send.
Imports System.IO
Imports Newtonsoft.Json

''' <summary>
''' Sends the black list to the AG5 card units by USB stick, as Chip_UsbReport exchanges reports:
''' the codes of chip_tab_banditi are written to the stick as MPbanned.dat (JSON MpBannedRequest).
''' Opened by Chip_Banditi.
''' </summary>
Public Class Chip_UsbBanditi
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(Chip_UsbBanditi))

    Private Sub Chip_UsbBanditi_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "USB Black List"
        Me.Icon = My.Resources.cerchi_new

        Label2.Text = Resources.Master.Resources.stringhe.chip_USB_selection
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Aggiornamento
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Invio & " - " & Resources.Master.Resources.stringhe.Generic_tiratoribanditi
        Label1.Text = ""

        FindUSB()
    End Sub

    Private Sub FindUSB()
        Dim usb_list As New List(Of Chip_UsbReport.USBinfo)()

        For Each drive As IO.DriveInfo In IO.DriveInfo.GetDrives()
            ' IsReady is tested first because reading VolumeLabel of a drive with no medium raises
            ' an exception; drives that are not ready are simply left out of the list.
            If drive.IsReady AndAlso drive.DriveType = DriveType.Removable Then
                Dim uinfo = New Chip_UsbReport.USBinfo
                uinfo.VolumeLabel = drive.VolumeLabel
                uinfo.Name = drive.Name
                usb_list.Add(uinfo)
            End If
        Next

        DataGridView1.DataSource = Nothing
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridView1.DataSource = usb_list
        ' With no stick found the send button stays disabled, which keeps Button2_Click from
        ' reading a current row of an empty grid.
        Button2.Enabled = usb_list.Count > 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Label1.Text = ""
        FindUSB()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Label1.Text = ""
        Try
            Dim request As New dorsato.pi.chipag5tomp.model.MpBannedRequest()
            Dim tab_banditi As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_banditi ORDER BY codice ASC")
            For Each riga As DataRow In tab_banditi.Rows
                request.BannedList.Add(riga.Item("codice").ToString)
            Next

            ' Column 1 is USBinfo.Name, the drive root with its trailing separator.
            Dim usbPath As String = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString()
            Dim ser As New JsonSerializer()
            ' The file name is appended straight to the drive root, e.g. "E:\" gives
            ' "E:\MPbanned.dat". An existing file there is overwritten, not appended to.
            Using sw As New StreamWriter(usbPath & "MPbanned.dat")
                Using jw As JsonWriter = New JsonTextWriter(sw)
                    ser.Serialize(jw, request)
                End Using
            End Using

            Label1.Text = "Black List Write Succefully - " & request.BannedList.Count
        Catch ex As Exception
            log.Error(ex)
            Label1.Text = "Error"
        End Try
    End Sub

    Private Sub Chip_UsbBanditi_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
