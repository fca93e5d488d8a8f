Imports System.IO

''' <summary>
''' Connect and Send through Form1 against the stand-in unit that stubs/unit/run puts on the line;
''' the unit's folder is in UNIT_DIR. Each test leaves the unit in a state the others accept.
''' </summary>
Public Class SerialTests
    Private ReadOnly unit As String = Environment.GetEnvironmentVariable("UNIT_DIR")
    Private ReadOnly config As String = Path.Combine(unit, "home/kiwi/app/kiwi_ai/anticollision/config.txt")
    Private ReadOnly wants As String = Path.Combine(unit, "etc/systemd/system/graphical.target.wants")

    Private Function Log() As String()
        Return File.ReadAllLines(Path.Combine(unit, "commands.log"))
    End Function

    Private Function GuiLinked() As Boolean
        Return Directory.GetFileSystemEntries(wants).Contains(Path.Combine(wants, "gui.service"))
    End Function

    <Fact>
    Public Sub ConnectReadsTheUnitsConfig()
        ' Without a config on the unit, cat's answer holds no section and nothing is written.
        File.Move(config, config + ".away")
        Try
            Using form = Open()
                Assert.Equal({"Errore nella lettura e backup della configurazione attuale. Nessun file è stato scritto"}, Click(form, "ButtonConnect"))
                Assert.False(File.Exists(WorkingCopy))
            End Using
        Finally
            File.Move(config + ".away", config)
        End Try
        Using form = Open()
            Assert.Equal({"Configurazione attuale letta con successo "}, Click(form, "ButtonConnect"))
            Assert.Equal(File.ReadAllText(WorkingCopy), File.ReadAllText(BackupCopy))
            Assert.Equal("21034455", Find(Of TextBox)(form, "TextBoxCameraFL").Text)
            Assert.Equal("", Find(Of TextBox)(form, "TextBoxCameraFCL").Text)
            Assert.Equal("0.6", Find(Of TextBox)(form, "TextBoxDetectionThreshold").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SendWithoutAWorkingCopyAsksToSave()
        Using form = Open()
            Assert.Equal({"Save Configuration First"}, Click(form, "ButtonSend"))
        End Using
    End Sub

    <Fact>
    Public Sub SendWritesTheFormToTheUnitAndConnectReadsItBack()
        Using form = Open()
            Click(form, "ButtonConnect")
            Find(Of TextBox)(form, "TextBoxNormalTAF").Text = "999"
            Find(Of CheckBox)(form, "CheckBoxSystemWithETS").Checked = False
            Assert.Equal({"Nuova configurazione inviata con successo "}, Click(form, "ButtonSend"))
        End Using
        Assert.Contains("threshold_alarm_front = 999", File.ReadAllLines(config))
        Assert.Contains("alarm_out_serial_msg = $SR0 97\r\n", File.ReadAllLines(config))
        ' The backup is the unit's first config, from before any send.
        Assert.Contains("threshold_alarm_front = 150", File.ReadAllLines(config.Replace("config.txt", "config_bkp.txt")))
        Assert.False(GuiLinked())
        Dim done = Log()
        Assert.Equal({"sudo systemctl disable gui.service", "sudo systemctl stop gui.service"}, done.Skip(done.Length - 4).Take(2))
        Assert.Equal("sudo systemctl restart process.service", done.Last())

        Using form = Open()
            Click(form, "ButtonConnect")
            Assert.Equal("999", Find(Of TextBox)(form, "TextBoxNormalTAF").Text)
            Assert.False(Find(Of CheckBox)(form, "CheckBoxSystemWithETS").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub SendWithEtsLinksAndEnablesTheGui()
        File.Delete(Path.Combine(wants, "gui.service"))
        ' The unit's console is at its login prompt, as after a reboot.
        Using port As New IO.Ports.SerialPort("/dev/ttyUSB0") With {.ReadTimeout = 10000}
            port.Open()
            port.WriteLine("exit")
            port.ReadTo("login: ")
        End Using
        ' A send that waits for a prompt that never comes would hang the run.
        Using form = Open(File.ReadAllText(config)),
              watchdog As New Threading.Timer(Sub(state) Environment.FailFast("Send still waits for a prompt"), Nothing, 120000, Threading.Timeout.Infinite)
            Click(form, "ButtonLoad")
            Find(Of CheckBox)(form, "CheckBoxSystemWithETS").Checked = True
            Assert.Equal({"Nuova configurazione inviata con successo "}, Click(form, "ButtonSend"))
        End Using
        Assert.True(GuiLinked())
        Assert.Contains("rtsp_stream_out = 1", File.ReadAllLines(config))
        Dim done = Log()
        Assert.Equal({"sudo chmod +x /home/kiwi/app/kiwieye_app/kiwieye-app", "sudo systemctl enable gui.service", "sudo systemctl restart gui.service"},
                     done.Skip(done.Length - 5).Take(3))
    End Sub
End Class
