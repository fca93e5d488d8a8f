' Reads a device's configuration over a serial console, keeps it as an INI file in the user
' profile, shows its values in the form's controls, and writes edited values back to the device as
' shell commands. Connect logs in, runs cat on the device's config file, writes the text to the
' working file and to a backup, then loadLocalIni fills the controls through leggiIni. Save runs
' saveIni, which reloads the working file into the shared ini object, overwrites keys from the
' controls and saves it. Send runs saveIni first, then replays the file line by line with echo
' into a new file on the remounted root filesystem. Load, Save and Send do nothing useful until
' the working file exists, so Connect must have succeeded at least once.
Imports System.IO.Ports
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Shared by leggiIni, saveIni and the two iniGetValue helpers; loadLocalIni and saveIni each
    ''' reload it from configFilePath before they use it.
    ''' </summary>
    Private ini As IniFile = New IniFile()
    ''' <summary>
    ''' Both paths stay empty until Form1_Load sets them, so no file access works before the form
    ''' has loaded.
    ''' </summary>
    Private configFilePath As String = ""
    Private configFileBackupPath As String = ""

    ''' <summary>
    ''' Reads the config by typing commands at the device's console and capturing everything it
    ''' echoes back. It saves the part from the first "[" up to the appended marker to both files,
    ''' then reloads the form. The return value is the saved text, or an empty string on failure.
    ''' </summary>
    Function ReceiveSerialData() As String
        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 1
        ' 26 steps: four commands, one per received line and two more at the end; Increment stops
        ' at Maximum, so long output just holds the bar full.
        ProgressBar1.Maximum = 26
        ProgressBar1.Value = 1
        ProgressBar1.Step = 1

        Dim Incoming As String = ""

        Dim Com1 As SerialPort = Nothing
        Dim comPort As String = ""
        ' The loop keeps the last name listed. With no ports, comPort stays empty, OpenSerialPort
        ' throws, the Catch swallows it, and the empty Incoming leads to "Connection Error".
        For Each myPort As String In My.Computer.Ports.SerialPortNames
            comPort = myPort
        Next

        Try
            Com1 = My.Computer.Ports.OpenSerialPort(comPort)
            Com1.ReadTimeout = 10000
            Com1.BaudRate = 115200
            ' Login name, password and cd are sent blind with 500 ms pauses; nothing is read back
            ' until the cat command, so all of the echoed login text ends up in Incoming.
            Com1.WriteLine("kiwi")
            ProgressBar1.Increment(1)
            Threading.Thread.Sleep(500)

            Com1.WriteLine("DEVICE_PASSWORD")
            ProgressBar1.Increment(1)
            Threading.Thread.Sleep(500)

            Com1.WriteLine("cd /")
            ProgressBar1.Increment(1)
            Threading.Thread.Sleep(500)

            Com1.WriteLine("cat /home/kiwi/app/kiwi_ai/anticollision/config.txt")
            ProgressBar1.Increment(1)

            ' The loop ends when ReadLine throws TimeoutException after 10 seconds without a
            ' complete line; the empty Catch turns that into the normal exit, so a read always
            ' takes at least 10 seconds.
            While True
                Dim s As String = Com1.ReadLine()
                If s Is Nothing Then
                    Exit While
                End If
                Incoming = Incoming + s + vbNewLine
                ProgressBar1.Increment(1)
            End While
        Catch ex As Exception

        Finally

            ' Runs on both the success and the exception path, so the port is closed before any
            ' message box appears.
            If Com1 IsNot Nothing Then
                Com1.Close()
            End If
        End Try

        If Incoming.Length = 0 Then
            MsgBox("Connection Error")
            ProgressBar1.Visible = False
            Return Incoming
        End If
        ' The marker gives the text a fixed end that the "STOP" split below cuts off; anything
        ' after the first "STOP" is dropped with it.
        Incoming = Incoming + "STOP reading on serial port"
        ProgressBar1.Increment(1)
        Threading.Thread.Sleep(500)

        ' Limit 2 splits only at the first "[": echoed commands and login text before it go into
        ' element 0, and the rest, which starts with the first section name, goes into element 1.
        Dim readingArray = Split(Incoming, "[", 2, CompareMethod.Binary)
        ' Without a "[" nothing was read as config, e.g. a failed login or a missing config.txt.
        If readingArray.Length < 2 Then
            MsgBox("Errore nella lettura e backup della configurazione attuale. Nessun file è stato scritto")
            ProgressBar1.Visible = False
            Return ""
        End If
        Dim configVar = Split(readingArray(1), "STOP", 2, CompareMethod.Binary)
        ' Puts back the "[" removed by the split, after CR and CRLF. Example: "...cat
        ' ...\n[section_1]\nk = 1\n...STOP reading..." becomes CR CRLF "[section_1]\nk = 1\n...".
        Dim config = vbCr + vbCrLf + "[" + configVar(0)
        ' And, not AndAlso, so both writes run even if the backup fails. The backup is written
        ' first, and the success message needs both writes to succeed.
        If writeToFile(configFileBackupPath, config) = True And
            writeToFile(configFilePath, config) Then
            MsgBox("Configurazione attuale letta con successo ")
        Else
            MsgBox("Errore nella lettura e backup della configurazione attuale. Nessun file è stato scritto")
        End If

        ProgressBar1.Value = ProgressBar1.Maximum

        ' Reloads the file just written and fills the controls; this also runs after a failed
        ' write, loading whatever file is already there.
        loadLocalIni()
        ProgressBar1.Visible = False
        ' ButtonConnect_Click discards this value; the files and the controls carry the result.
        Return config
    End Function

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Appends the running assembly's version to the window title.
        Me.Text = Me.Text + " " + System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        ' Both files sit in the user profile; only ReceiveSerialData writes the backup, while
        ' saveIni rewrites only the working file.
        configFilePath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + Path.DirectorySeparatorChar + ".ke-cfg.ini"
        configFileBackupPath = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) + Path.DirectorySeparatorChar + ".ke-cfg_backup.ini"
    End Sub

    Private Sub ButtonConnect_Click(sender As Object, e As EventArgs) Handles ButtonConnect.Click
        ReceiveSerialData()
    End Sub

    Private Sub createLocalIni()

    End Sub

    Private Sub loadLocalIni()
        'get configFilePath 
        If File.Exists(configFilePath) Then
            ' leggiIni reads only from ini, so the Load has to come first.
            ini.Load(configFilePath, False)
            leggiIni()
        Else
            MsgBox("Connect to device first")
        End If

    End Sub

    Private Sub ButtonLoad_Click(sender As Object, e As EventArgs) Handles ButtonLoad.Click
        loadLocalIni()
    End Sub
    ''' <summary>
    ''' Fills every control from ini. Camera serials are trimmed and "0" means none; thresholds are
    ''' copied untrimmed. The three serial output messages are decoded into 7-bit masks that drive
    ''' the checkbox grid.
    ''' </summary>
    Private Sub leggiIni()
        TextBoxCameraFL.Text = ini.GetKeyValue("section_1", "camera_front_left").Trim()
        If TextBoxCameraFL.Text = "0" Then
            TextBoxCameraFL.Text = ""
        End If
        TextBoxCameraFCL.Text = ini.GetKeyValue("section_1", "camera_front_center_left").Trim()
        If TextBoxCameraFCL.Text = "0" Then
            TextBoxCameraFCL.Text = ""
        End If

        TextBoxCameraFCR.Text = ini.GetKeyValue("section_1", "camera_front_center_right").Trim()
        If TextBoxCameraFCR.Text = "0" Then
            TextBoxCameraFCR.Text = ""
        End If
        TextBoxCameraFR.Text = ini.GetKeyValue("section_1", "camera_front_right").Trim()
        If TextBoxCameraFR.Text = "0" Then
            TextBoxCameraFR.Text = ""
        End If

        ' Missing or empty keys fall back to the given default; see iniGetValueBoolean.
        CheckBoxMirrorFrontCamera.Checked = iniGetValueBoolean("section_1", "mirror_front_camera", False)
        'Rear
        TextBoxCameraRL.Text = ini.GetKeyValue("section_1", "camera_rear_left").Trim()
        If TextBoxCameraRL.Text = "0" Then
            TextBoxCameraRL.Text = ""
        End If
        TextBoxCameraRCL.Text = ini.GetKeyValue("section_1", "camera_rear_center_left").Trim()
        If TextBoxCameraRCL.Text = "0" Then
            TextBoxCameraRCL.Text = ""
        End If

        TextBoxCameraRCR.Text = ini.GetKeyValue("section_1", "camera_rear_center_right").Trim()
        If TextBoxCameraRCR.Text = "0" Then
            TextBoxCameraRCR.Text = ""
        End If

        TextboxCameraRearRight.Text = ini.GetKeyValue("section_1", "camera_rear_right").Trim()
        If TextboxCameraRearRight.Text = "0" Then
            TextboxCameraRearRight.Text = ""
        End If
        CheckBoxMirrorRearCamera.Checked = iniGetValueBoolean("section_1", "mirror_rear_camera", False)

        'Person
        TextBoxNormalTAF.Text = ini.GetKeyValue("section_1", "threshold_alarm_front")
        TextBoxNormalTWF.Text = ini.GetKeyValue("section_1", "threshold_warning_front")
        TextBoxNormalTAR.Text = ini.GetKeyValue("section_1", "threshold_alarm_rear")
        TextBoxNormalTWR.Text = ini.GetKeyValue("section_1", "threshold_warning_rear")
        TextBoxDetectionThreshold.Text = ini.GetKeyValue("section_1", "threshold_detection")

        'Forklift
        TextBoxAlarmFrontForklift.Text = ini.GetKeyValue("section_1", "threshold_forklift_alarm_front")
        TextBoxWarningFrontForklift.Text = ini.GetKeyValue("section_1", "threshold_forklift_warning_front")
        TextBoxAlarmRearForklift.Text = ini.GetKeyValue("section_1", "threshold_forklift_alarm_rear")
        TextBoxWarningRearForklift.Text = ini.GetKeyValue("section_1", "threshold_forklift_warning_rear")
        TextBoxDetectionThresholdForklift.Text = ini.GetKeyValue("section_1", "forklift_threshold_detection")
        CheckBoxForkliftDetection.Checked = iniGetValueBoolean("section_1", "forklift_detection_enable", False)

        'Sign
        TextBoxAlarmFrontSign.Text = ini.GetKeyValue("section_1", "threshold_aruco_alarm_front")
        TextBoxWarningFrontSign.Text = ini.GetKeyValue("section_1", "threshold_aruco_warning_front")
        TextBoxAlarmRearSign.Text = ini.GetKeyValue("section_1", "threshold_aruco_alarm_rear")
        TextBoxWarningRearSign.Text = ini.GetKeyValue("section_1", "threshold_aruco_warning_rear")
        TextBoxDetectionThresholdSign.Text = ini.GetKeyValue("section_1", "aruco_threshold_detection")
        CheckBoxSignDetection.Checked = iniGetValueBoolean("section_1", "aruco_detection_enable", False)

        ' Missing means checked. This value also chooses which message format the decoder below
        ' expects.
        CheckBoxSystemWithETS.Checked = iniGetValueBoolean("section_1", "rtsp_stream_out", True)

        ' Each value holds one output set as bits: 64 beep, 32 red, 16 yellow, 8 green, 4, 2 and 1
        ' for relays 3, 2 and 1. Bit 128 has no checkbox. A missing or too short message leaves 0,
        ' so all of its boxes are cleared.
        Dim alarmCheck As Int16 = 0
        Dim warnCheck As Int16 = 0
        Dim okCheck As Int16 = 0
        ' ETS format: ":S18CN" plus twelve zeros is 18 characters, then two hex digits, then
        ' "00;", 23 in all. Example: ":S18CN0000000000002800;" gives "28", which is 40 = 32 + 8,
        ' Red and Green.
        If CheckBoxSystemWithETS.Checked And ini.GetKeyValue("serial", "alarm_out_serial_msg").Trim().StartsWith(":S") Then
            Dim alarmString = "00"
            ' Tests the untrimmed length; anything of 20 characters or fewer keeps "00", which
            ' decodes to 0.
            If ini.GetKeyValue("serial", "alarm_out_serial_msg").Length > 20 Then
                alarmString = ini.GetKeyValue("serial", "alarm_out_serial_msg").Trim().Substring(18, 2)
            End If


            Dim warningString = "00"
            If ini.GetKeyValue("serial", "warning_out_serial_msg").Length > 20 Then
                warningString = ini.GetKeyValue("serial", "warning_out_serial_msg").Trim().Substring(18, 2)
            End If
            Dim okString = "00"
            If ini.GetKeyValue("serial", "ok_out_serial_msg").Length > 20 Then
                okString = ini.GetKeyValue("serial", "ok_out_serial_msg").Trim().Substring(18, 2)
            End If
            ' Non-hex characters at positions 18 and 19 make Convert.ToByte throw FormatException,
            ' and nothing in leggiIni catches it.
            alarmCheck = Convert.ToByte(alarmString, 16)
            warnCheck = Convert.ToByte(warningString, 16)
            okCheck = Convert.ToByte(okString, 16)
        Else
            ' Non-ETS format: "$SR0 97\r\n", where \r\n is four literal characters. Splitting at
            ' spaces gives "97\r\n"; removing the literal text leaves "97", decimal 97 = 64 + 32 +
            ' 1, Beep, Red and Rele1.
            Dim ALARM_SERIAL = "0"
            If ini.GetKeyValue("serial", "alarm_out_serial_msg").Length > 6 Then
                ' Without a space, the message is taken as ETS format even though the checkbox is
                ' off: the prefix and "00;" are removed and the rest is read as hex, e.g.
                ' ":S18CN0000000000002800;" becomes "28", which is 40.
                If ini.GetKeyValue("serial", "alarm_out_serial_msg").Trim().Split(" ").Count > 1 Then
                    ALARM_SERIAL = ini.GetKeyValue("serial", "alarm_out_serial_msg").Trim().Split(" ")(1).Replace("\r\n", "")
                    alarmCheck = Convert.ToByte(ALARM_SERIAL, 10)
                Else
                    ALARM_SERIAL = ini.GetKeyValue("serial", "alarm_out_serial_msg").Trim().Replace(":S18CN000000000000", "").Replace("00;", "")
                    alarmCheck = Convert.ToByte(ALARM_SERIAL, 16)
                End If

            End If

            ' Same decoding as the alarm message; 6 characters or fewer leave warnCheck at 0.
            Dim WARN_SERIAL = "0"
            If ini.GetKeyValue("serial", "warning_out_serial_msg").Length > 6 Then
                If ini.GetKeyValue("serial", "warning_out_serial_msg").Trim().Split(" ").Count > 1 Then
                    WARN_SERIAL = ini.GetKeyValue("serial", "warning_out_serial_msg").Trim().Split(" ")(1).Replace("\r\n", "")
                    warnCheck = Convert.ToByte(WARN_SERIAL, 10)
                Else
                    WARN_SERIAL = ini.GetKeyValue("serial", "warning_out_serial_msg").Trim().Replace(":S18CN000000000000", "").Replace("00;", "")
                    warnCheck = Convert.ToByte(WARN_SERIAL, 16)
                End If

            End If

            ' Same decoding again, for the OK message.
            Dim OK_SERIAL = "0"
            If ini.GetKeyValue("serial", "ok_out_serial_msg").Length > 6 Then
                If ini.GetKeyValue("serial", "ok_out_serial_msg").Trim().Split(" ").Count > 1 Then
                    OK_SERIAL = ini.GetKeyValue("serial", "ok_out_serial_msg").Trim().Split(" ")(1).Replace("\r\n", "")
                    okCheck = Convert.ToByte(OK_SERIAL, 10)
                Else
                    OK_SERIAL = ini.GetKeyValue("serial", "ok_out_serial_msg").Trim().Replace(":S18CN000000000000", "").Replace("00;", "")
                    okCheck = Convert.ToByte(OK_SERIAL, 16)
                End If

            End If

        End If

        'Parse serials

        ' Beep, red, yellow, green, relay3-2-1
        CheckBoxAlarmBeep.Checked = ((alarmCheck And 64) > 0)
        ' The masks must match the bit positions saveIni builds from its lists; changing one side
        ' alone swaps outputs.
        CheckBoxAlarmRed.Checked = ((alarmCheck And 32) > 0)
        CheckBoxAlarmYellow.Checked = ((alarmCheck And 16) > 0)
        CheckBoxAlarmGreen.Checked = ((alarmCheck And 8) > 0)
        CheckBoxAlarmRele3.Checked = ((alarmCheck And 4) > 0)
        CheckBoxAlarmRele2.Checked = ((alarmCheck And 2) > 0)
        CheckBoxAlarmRele1.Checked = ((alarmCheck And 1) > 0)

        ' Example: warnCheck 24 = 16 + 8 checks only Yellow and Green.
        CheckBoxWarnBeep.Checked = ((warnCheck And 64) > 0)
        CheckBoxWarnRed.Checked = ((warnCheck And 32) > 0)
        CheckBoxWarnYellow.Checked = ((warnCheck And 16) > 0)
        CheckBoxWarnGreen.Checked = ((warnCheck And 8) > 0)
        CheckBoxWarnRele3.Checked = ((warnCheck And 4) > 0)
        CheckBoxWarnRele2.Checked = ((warnCheck And 2) > 0)
        CheckBoxWarnRele1.Checked = ((warnCheck And 1) > 0)

        ' Same masks for the OK state; a value of 0 clears all seven boxes.
        CheckBoxOkBeep.Checked = ((okCheck And 64) > 0)
        CheckBoxOkRed.Checked = ((okCheck And 32) > 0)
        CheckBoxOkYellow.Checked = ((okCheck And 16) > 0)
        CheckBoxOkGreen.Checked = ((okCheck And 8) > 0)
        CheckBoxOkRele3.Checked = ((okCheck And 4) > 0)
        CheckBoxOkRele2.Checked = ((okCheck And 2) > 0)
        CheckBoxOkRele1.Checked = ((okCheck And 1) > 0)
        'Serial signal


        ComboBoxBackwardInput.SelectedIndex = iniGetValueInteger("serial", "backward_mask_etsdn_digital_status", 2) - 1
        ' Both masks are stored 1-based and the combo indices are 0-based: the line above defaults
        ' backward input to 2 (index 1), and this one defaults key input to 1 (index 0). A stored
        ' value outside 1 to the item count makes the assignment throw
        ' ArgumentOutOfRangeException.
        ComboBoxKeyInput.SelectedIndex = iniGetValueInteger("serial", "key_on_mask_etsdn_digital_status", 1) - 1

        'screen format
        If iniGetValueInteger("section_1", "stream_width", 1280) = 1280 Then
            ' A missing or unparsable width defaults to 1280 and selects index 1 (HD); any other
            ' number, e.g. 1024, selects index 0, matching what saveIni writes for each index.
            ComboBoxScreenFormat.SelectedIndex = 1
        Else
            ComboBoxScreenFormat.SelectedIndex = 0

        End If
    End Sub


    ''' <summary>
    ''' Shows one panel and hides the other; sender is read late-bound, and BringToFront puts the
    ''' shown panel on top of the z-order.
    ''' </summary>
    Private Sub CheckBoxAdvanced_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAdvanced.CheckedChanged
        If sender.checkState = CheckState.Checked Then
            PanelAdvanced.Visible = True
            PanelNormal.Visible = False
            PanelAdvanced.BringToFront()
        Else
            PanelAdvanced.Visible = False
            PanelNormal.Visible = True
            PanelNormal.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Copies every control back into ini and saves the working file. The file must exist, because
    ''' ini is reloaded from it first.
    ''' </summary>
    Private Sub saveIni()
        If File.Exists(configFilePath) Then

            ' Reloading first means keys the form does not edit keep the values on disk, and only
            ' the keys set below change.
            ini.Load(configFilePath, False)
            'Leggi Cam All
            iniSetCameraSerialValue("section_1", "camera_front_left", TextBoxCameraFL.Text)
            iniSetCameraSerialValue("section_1", "camera_front_center_left", TextBoxCameraFCL.Text)
            iniSetCameraSerialValue("section_1", "camera_front_center_right", TextBoxCameraFCR.Text)
            iniSetCameraSerialValue("section_1", "camera_front_right", TextBoxCameraFR.Text)
            If CheckBoxMirrorFrontCamera.Checked Then
                ini.SetKeyValue("section_1", "mirror_front_camera", "1")
            Else
                ini.SetKeyValue("section_1", "mirror_front_camera", "0")
            End If


            iniSetCameraSerialValue("section_1", "camera_rear_left", TextBoxCameraRL.Text)
            iniSetCameraSerialValue("section_1", "camera_rear_center_left", TextBoxCameraRCL.Text)
            iniSetCameraSerialValue("section_1", "camera_rear_center_right", TextBoxCameraRCR.Text)
            iniSetCameraSerialValue("section_1", "camera_rear_right", TextboxCameraRearRight.Text)
            If CheckBoxMirrorRearCamera.Checked Then
                ini.SetKeyValue("section_1", "mirror_rear_camera", "1")
            Else
                ini.SetKeyValue("section_1", "mirror_rear_camera", "0")
            End If

            'normal
            ini.SetKeyValue("section_1", "threshold_alarm_front", TextBoxNormalTAF.Text)
            ' Thresholds are written exactly as typed, with no numeric check.
            ini.SetKeyValue("section_1", "threshold_warning_front", TextBoxNormalTWF.Text)
            ini.SetKeyValue("section_1", "threshold_alarm_rear", TextBoxNormalTAR.Text)
            ini.SetKeyValue("section_1", "threshold_warning_rear", TextBoxNormalTWR.Text)
            ini.SetKeyValue("section_1", "threshold_detection", TextBoxDetectionThreshold.Text)

            ' One checkbox drives three keys, with use_etsdn_status inverted: checked writes 1, 0,
            ' 1; unchecked writes 0, 1, 0.
            ini.SetKeyValue("section_1", "rtsp_stream_out", If(CheckBoxSystemWithETS.Checked, "1", "0"))
            ini.SetKeyValue("section_1", "use_etsdn_status", If(CheckBoxSystemWithETS.Checked, "0", "1"))
            ini.SetKeyValue("section_1", "forward_msg_for_local_gui", If(CheckBoxSystemWithETS.Checked, "1", "0"))

            'Advanced Forklift

            ini.SetKeyValue("section_1", "threshold_forklift_alarm_front", TextBoxAlarmFrontForklift.Text)
            ini.SetKeyValue("section_1", "threshold_forklift_warning_front", TextBoxWarningFrontForklift.Text)
            ini.SetKeyValue("section_1", "threshold_forklift_alarm_rear", TextBoxAlarmRearForklift.Text)
            ini.SetKeyValue("section_1", "threshold_forklift_warning_rear", TextBoxWarningRearForklift.Text)
            ini.SetKeyValue("section_1", "forklift_threshold_detection", TextBoxDetectionThresholdForklift.Text)
            ini.SetKeyValue("section_1", "forklift_detection_enable", If(CheckBoxForkliftDetection.Checked, "1", "0"))

            'Advanced Sign
            ini.SetKeyValue("section_1", "threshold_aruco_alarm_front", TextBoxAlarmFrontSign.Text)
            ini.SetKeyValue("section_1", "threshold_aruco_warning_front", TextBoxWarningFrontSign.Text)
            ini.SetKeyValue("section_1", "threshold_aruco_alarm_rear", TextBoxAlarmRearSign.Text)
            ini.SetKeyValue("section_1", "threshold_aruco_warning_rear", TextBoxWarningRearSign.Text)
            ini.SetKeyValue("section_1", "aruco_threshold_detection", TextBoxDetectionThresholdSign.Text)
            ini.SetKeyValue("section_1", "aruco_detection_enable", If(CheckBoxSignDetection.Checked, "1", "0"))

            'Advanced Serial
            ' Beep, red, yellow, green, relay3-2-1
            Dim alarmCheck As New List(Of Boolean) From {
                CheckBoxAlarmRele1.Checked,
                CheckBoxAlarmRele2.Checked,
                CheckBoxAlarmRele3.Checked,
                CheckBoxAlarmGreen.Checked,
                CheckBoxAlarmYellow.Checked,
                CheckBoxAlarmRed.Checked,
                CheckBoxAlarmBeep.Checked
            }

            Dim warnCheck As New List(Of Boolean) From {
                CheckBoxWarnRele1.Checked,
                CheckBoxWarnRele2.Checked,
                CheckBoxWarnRele3.Checked,
                CheckBoxWarnGreen.Checked,
                CheckBoxWarnYellow.Checked,
                CheckBoxWarnRed.Checked,
                CheckBoxWarnBeep.Checked
            }
            Dim okCheck As New List(Of Boolean) From {
                CheckBoxOkRele1.Checked,
                CheckBoxOkRele2.Checked,
                CheckBoxOkRele3.Checked,
                CheckBoxOkGreen.Checked,
                CheckBoxOkYellow.Checked,
                CheckBoxOkRed.Checked,
                CheckBoxOkBeep.Checked
            }
            ' Position in each list is the bit number: Rele1 bit 0, Rele2 bit 1, Rele3 bit 2,
            ' Green bit 3, Yellow bit 4, Red bit 5, Beep bit 6. These match the masks leggiIni
            ' tests. Example: Beep, Red and Rele1 give 64 + 32 + 1 = 97, hex 61. Reordering a list
            ' changes what the device receives.
            Dim alarmCheckSerial As Byte = 0
            Dim warnCheckSerial As Byte = 0
            Dim okCheckSerial As Byte = 0
            Dim index As Integer = 0
            ' 1 << index sets bit index; seven entries reach at most bit 6 (64), so the OR of all
            ' of them is 127 and CByte cannot overflow.
            For Each item In alarmCheck
                If item Then
                    alarmCheckSerial = CByte(alarmCheckSerial Or (1 << index))
                End If
                index += 1
            Next
            ' index must go back to 0 before each list, or the second list would start at bit 7.
            index = 0
            For Each item In warnCheck
                If item Then
                    warnCheckSerial = CByte(warnCheckSerial Or (1 << index))
                End If
                index += 1
            Next
            index = 0
            For Each item In okCheck
                If item Then
                    okCheckSerial = CByte(okCheckSerial Or (1 << index))
                End If
                index += 1
            Next

            Dim alarmString = ""
            Dim warnString = ""
            Dim okString = ""

            Dim alarmStringHex = ""
            Dim warnStringHex = ""
            Dim okStringHex = ""

            ' Hex gives no leading zero, so single digits are padded: 5 becomes "05", while 97
            ' stays "61". The fixed width keeps the byte at positions 18 and 19, where leggiIni
            ' reads it.
            If Hex(alarmCheckSerial).Length > 1 Then
                alarmStringHex = Hex(alarmCheckSerial)
            Else
                alarmStringHex = "0" + Hex(alarmCheckSerial)
            End If

            If Hex(warnCheckSerial).Length > 1 Then
                warnStringHex = Hex(warnCheckSerial)
            Else
                warnStringHex = "0" + Hex(warnCheckSerial)
            End If

            If Hex(okCheckSerial).Length > 1 Then
                okStringHex = Hex(okCheckSerial)
            Else
                okStringHex = "0" + Hex(okCheckSerial)
            End If

            ' Example for 97: ETS gives ":S18CN0000000000006100;", otherwise "$SR0 97\r\n". VB
            ' strings have no escape sequences, so \r\n is four literal characters, which leggiIni
            ' removes when reading.
            If CheckBoxSystemWithETS.Checked Then
                alarmString = ":S18CN000000000000" + alarmStringHex + "00;"
                warnString = ":S18CN000000000000" + warnStringHex + "00;"
                okString = ":S18CN000000000000" + okStringHex + "00;"
            Else
                alarmString = "$SR0 " + alarmCheckSerial.ToString() + "\r\n"
                warnString = "$SR0 " + warnCheckSerial.ToString() + "\r\n"
                okString = "$SR0 " + okCheckSerial.ToString() + "\r\n"
            End If
            ini.SetKeyValue("serial", "alarm_out_serial_msg", alarmString)
            ini.SetKeyValue("serial", "warning_out_serial_msg", warnString)
            ini.SetKeyValue("serial", "ok_out_serial_msg", okString)
            ' Converts back to the 1-based mask; with nothing selected, SelectedIndex is -1 and 0
            ' is stored.
            ini.SetKeyValue("serial", "backward_mask_etsdn_digital_status", ComboBoxBackwardInput.SelectedIndex + 1)
            ini.SetKeyValue("serial", "key_on_mask_etsdn_digital_status", ComboBoxKeyInput.SelectedIndex + 1)

            'Advanced Screen

            If ComboBoxScreenFormat.SelectedIndex = 1 Then
                'HD
                ini.SetKeyValue("section_1", "stream_width", 1280)
                ' HD writes 1280×800 and SD 1024×768; leggiIni looks only at the width.
                ini.SetKeyValue("section_1", "stream_height", 800)
            Else
                'SD
                ini.SetKeyValue("section_1", "stream_width", 1024)
                ini.SetKeyValue("section_1", "stream_height", 768)
            End If

            ' Saves to the working file only; the backup keeps the configuration last read from
            ' the device.
            ini.Save(configFilePath)

        Else
            ' Reached when Connect has never written the working file.
            MsgBox("Connect to device first")
        End If


    End Sub
    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        saveIni()
        ' Uses the same existence test as saveIni, so the success message appears only when
        ' saveIni got past its own error branch.
        If File.Exists(configFilePath) Then
            MsgBox("configurazione salvata con successo")
        End If
    End Sub

    ''' <summary>
    ''' Creates or overwrites the file. Any exception, such as access denied, gives False. With no
    ''' declared return type, the Boolean is returned as Object.
    ''' </summary>
    Private Function writeToFile(filename As String, content As String)
        Dim objWriter As StreamWriter
        Dim result As Boolean
        Try
            objWriter = New StreamWriter(filename)
            objWriter.Write(content)
            objWriter.Close()
            result = True
        Catch ex As Exception
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Untyped parameters bind late at run time; the section is always "section_1".
    ''' </summary>
    Private Sub editSingleKeyValue(key, value, myIniFile)
        myIniFile.SetKeyValue("section_1", key, value)
    End Sub

    ''' <summary>
    ''' Saves the form, then rebuilds the device's config file through the console. It remounts the
    ''' root filesystem read-write, enters a chroot, echoes each line into a new file, switches the
    ''' GUI service, copies the new file over config.txt, and remounts read-only. Each command waits
    ''' for a prompt in ExecuteComCommand.
    ''' </summary>
    Private Sub ButtonSend_Click(sender As Object, e As EventArgs) Handles ButtonSend.Click

        Dim myFile As String = ""
        If File.Exists(configFilePath) Then
            ' Runs saveIni first, so the file read next holds the current control values; the
            ' existence check above means saveIni does not reach its error branch.
            saveIni()
            myFile = File.ReadAllText(configFilePath)
            Dim reader As New StringReader(myFile)

            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 1
            ProgressBar1.Maximum = 50
            ProgressBar1.Value = 1
            ProgressBar1.Step = 1

            Dim Com1 As SerialPort = Nothing
            Dim comPort As String = ""
            ' Picks the last listed port, as Connect does, but an empty list ends the method here
            ' instead of throwing.
            For Each myPort As String In My.Computer.Ports.SerialPortNames
                comPort = myPort
            Next

            If comPort = "" Then
                MsgBox("Connection Error")
                ProgressBar1.Visible = False
                Exit Sub
            End If

            Try
                Com1 = My.Computer.Ports.OpenSerialPort(comPort)
                Com1.ReadTimeout = 10000
                Com1.BaudRate = 115200


                ' ExecuteComCommand waits for the next prompt, so no fixed pause is needed between
                ' login steps; after the login name the wait ends on "Password:".
                ExecuteComCommand(Com1, "kiwi")
                ProgressBar1.Increment(1)
                ExecuteComCommand(Com1, "DEVICE_PASSWORD")
                ProgressBar1.Increment(1)



                Dim i As Integer = 0
                Dim remounted As Boolean = False
                ' Up to five tries. Each one runs the remount followed by echo $?, so the exit
                ' status is the last line before the prompt, e.g. {..., "0"} counts as success.
                ' After five failures the send goes on, with a warning only.
                While i < 5
                    Dim output = ExecuteComCommand(Com1, "echo DEVICE_PASSWORD | sudo -S mount -o remount,rw /mnt/root-ro ; echo $?")
                    If output.Last.StartsWith("0") Then
                        remounted = True
                        Exit While
                    End If
                    i += 1
                End While
                If Not remounted Then
                    MsgBox("Unable to remount RW, the saved configuration will not be persistent")
                End If

                ProgressBar1.Increment(1)
                Threading.Thread.Sleep(500)
                ' Binds /run into the mounted root so that the chrooted commands below can use it.
                ExecuteComCommand(Com1, "sudo mount -o bind /run /mnt/root-ro/run")
                ProgressBar1.Increment(1)
                Threading.Thread.Sleep(500)
                ' The symlink in graphical.target.wants enables the GUI at boot; this runs before
                ' the chroot, so the path carries the /mnt/root-ro prefix.
                If CheckBoxSystemWithETS.Checked Then
                    ExecuteComCommand(Com1, "sudo ln -s /lib/systemd/system/gui.service /mnt/root-ro/etc/systemd/system/graphical.target.wants/gui.service")
                Else
                    ExecuteComCommand(Com1, "sudo rm /mnt/root-ro/etc/systemd/system/graphical.target.wants/gui.service")
                End If

                Threading.Thread.Sleep(500)
                ' Inside the chroot the prompt starts with "root@", which ExecuteComCommand
                ' accepts. Every command up to "exit" acts on the mounted root tree.
                ExecuteComCommand(Com1, "sudo chroot /mnt/root-ro")
                ProgressBar1.Increment(1)
                Threading.Thread.Sleep(500)
                ' -n keeps an existing backup, so config_bkp.txt holds the config from before the
                ' first send and later sends leave it alone.
                ExecuteComCommand(Com1, "cp -n /home/kiwi/app/kiwi_ai/anticollision/config.txt /home/kiwi/app/kiwi_ai/anticollision/config_bkp.txt")
                ' > truncates any earlier new file and starts it with a comment line; each config
                ' line is then appended with >>.
                ExecuteComCommand(Com1, "echo ""#new config"" > /home/kiwi/config_new.txt")
                ProgressBar1.Increment(1)
                Threading.Thread.Sleep(500)
                While True
                    Dim tempLine As String = reader.ReadLine()
                    If tempLine Is Nothing Then
                        Exit While
                    End If
                    ' The three replaces normalise "=" spacing: "key=1" and "key= 1" both become
                    ' "key = 1".
                    tempLine = Replace(tempLine, "= ", " = ")
                    tempLine = Replace(tempLine, " = ", "=")
                    tempLine = Replace(tempLine, "=", " = ")
                    ' Escapes for a double-quoted shell string. Backslashes come first so that the
                    ' backslashes added after them are not doubled again. Example: a"b$c becomes
                    ' a\"b\$c.
                    tempLine = Replace(tempLine, "\", "\\")
                    tempLine = Replace(tempLine, "$", "\$")
                    tempLine = Replace(tempLine, """", "\""")
                    tempLine = Replace(tempLine, "`", "\`")

                    ' One command and a 500 ms pause per line, so a 40-line file adds about 20
                    ' seconds.
                    ExecuteComCommand(Com1, "echo """ + tempLine + """ >> /home/kiwi/config_new.txt")
                    ProgressBar1.Increment(1)
                    Threading.Thread.Sleep(500)
                End While
                Threading.Thread.Sleep(500)
                ' Runs inside the chroot and matches the symlink choice above: ETS enables and
                ' restarts the GUI service, otherwise it is disabled and stopped.
                If CheckBoxSystemWithETS.Checked Then
                    ExecuteComCommand(Com1, "sudo chmod +x /home/kiwi/app/kiwieye_app/kiwieye-app")
                    Threading.Thread.Sleep(500)
                    ExecuteComCommand(Com1, "sudo systemctl enable gui.service")
                    Threading.Thread.Sleep(500)
                    ExecuteComCommand(Com1, "sudo systemctl restart gui.service")
                Else
                    ExecuteComCommand(Com1, "sudo systemctl disable gui.service")
                    Threading.Thread.Sleep(500)
                    ExecuteComCommand(Com1, "sudo systemctl stop gui.service")
                End If
                Threading.Thread.Sleep(500)
                ' The live config.txt is replaced only after every line has been appended to the
                ' new file.
                ExecuteComCommand(Com1, "cp /home/kiwi/config_new.txt /home/kiwi/app/kiwi_ai/anticollision/config.txt")
                ProgressBar1.Increment(1)
                ' Leaves the chroot, so the prompt goes back to the login user's and the remount
                ' below runs outside it.
                ExecuteComCommand(Com1, "exit")
                ProgressBar1.Increment(1)
                Threading.Thread.Sleep(500)

                i = 0
                remounted = False
                ' Same five-try check as the read-write remount; a failure only shows a message.
                While i < 5
                    Dim output = ExecuteComCommand(Com1, "sudo mount -o remount,ro /mnt/root-ro ; echo $?")
                    If output.Last.StartsWith("0") Then
                        remounted = True
                        Exit While
                    End If
                    i += 1
                End While
                If Not remounted Then
                    MsgBox("Unable to remount RO")
                End If


                ProgressBar1.Increment(1)
                Threading.Thread.Sleep(500)
                ' Restarts the processing service once the filesystem is read-only again.
                ExecuteComCommand(Com1, "sudo systemctl restart process.service")
                Threading.Thread.Sleep(500)
                ProgressBar1.Increment(1)
                Threading.Thread.Sleep(500)
            Catch ex As Exception
                ' Any exception ends the send with this message; Finally still closes the port.
                MsgBox("Connection Error")
                Exit Sub
            Finally
                If Com1 IsNot Nothing Then
                    Com1.Close()
                End If
            End Try

            ' The success message depends only on reaching this point without an exception;
            ' remount failures above give warnings only.
            ProgressBar1.Value = ProgressBar1.Maximum
            MsgBox("Nuova configurazione inviata con successo ")

        Else
            ' Send needs the working file, which only Connect creates.
            MsgBox("Save Configuration First")
            ProgressBar1.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Sends one command and collects output until the last line starts with a shell prompt:
    ''' "kiwi@", or "root@" inside the sudo chroot, or with the login's "Password:" prompt, which
    ''' the user name gets at a console that is logged out. ReadExisting does not block, so
    ''' ReadTimeout never applies and the loop spins until a prompt arrives.
    ''' </summary>
    Private Function ExecuteComCommand(com As SerialPort, cmd As String) As String()
        Dim Incoming As String = ""
        Dim result As String() = {}
        com.WriteLine(cmd)

        While True
            ' Polls without a pause or timeout; ReadExisting returns only what has already
            ' arrived, so output builds up over several passes.
            If com.BytesToRead > 0 Then
                Incoming += com.ReadExisting()
                ' Splits on Environment.NewLine (CRLF on Windows), so prompt detection depends on
                ' the device ending lines that way.
                result = Incoming.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
                If result.Last.StartsWith("kiwi@") OrElse result.Last.StartsWith("root@") OrElse result.Last.StartsWith("Password:") Then
                    ' Drops the final element, the prompt. Example: "cmd\r\n0\r\nuser@host:~$ "
                    ' splits into {"cmd", "0", "user@host:~$ "} and becomes {"cmd", "0"}, so Last
                    ' is "0".
                    ReDim Preserve result(result.Count - 2)
                    Exit While
                End If
            End If
        End While

        Return result
    End Function

    Private Sub leggiNormal()
        TextBoxNormalTWF.Text = ini.GetKeyValue("section_1", "mirror_rear_camera")
        TextBoxNormalTAF.Text = ini.GetKeyValue("section_1", "mirror_rear_camera")
    End Sub
    ''' <summary>
    ''' Empty gives defaultValue. "1" or "true" in any case gives True, and any other text gives
    ''' False, e.g. "TRUE" is True and "yes" is False.
    ''' </summary>
    Private Function iniGetValueBoolean(section As String, param As String, defaultValue As Boolean) As Boolean

        Dim istr As String = ini.GetKeyValue(section, param).Trim()
        If istr Is Nothing Or istr = "" Then
            Return defaultValue
        Else
            If istr = "1" Or istr.ToLower() = "true" Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Empty or unparsable values give defaultValue: " 5 " is 5 after Trim, while "1.5" or "12abc"
    ''' makes Convert.ToInt32 throw and returns the default.
    ''' </summary>
    Private Function iniGetValueInteger(section As String, param As String, defaultValue As Integer) As Integer

        Dim istr As String = ini.GetKeyValue(section, param).Trim()
        If istr Is Nothing Or istr = "" Then
            Return defaultValue
        Else
            Try
                Return Convert.ToInt32(istr)
            Catch
                Return defaultValue
            End Try
        End If
    End Function

    ''' <summary>
    ''' An empty serial is stored as "0", the value leggiIni shows as empty.
    ''' </summary>
    Private Sub iniSetCameraSerialValue(section As String, param As String, value As String)
        If value = "" Then
            value = "0"
        End If
        ini.SetKeyValue(section, param, value)
    End Sub

    ''' <summary>
    ''' This and the handlers below have empty bodies; their Handles clauses only bind them to their
    ''' controls' events.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    Private Sub TextBoxNormalTWR_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNormalTWR.TextChanged

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub TextBoxNormalTAR_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNormalTAR.TextChanged

    End Sub

    Private Sub LabelAllarmeRear_Click(sender As Object, e As EventArgs) Handles LabelAllarmeRear.Click

    End Sub

    Private Sub LabelWarningRear_Click(sender As Object, e As EventArgs) Handles LabelWarningRear.Click

    End Sub

    Private Sub LabelThresholdDetection_Click(sender As Object, e As EventArgs) Handles LabelThresholdDetection.Click

    End Sub

    Private Sub TextBoxDetectionThreshold_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDetectionThreshold.TextChanged

    End Sub

    Private Sub TextBoxAlarmFrontSign_TextChanged(sender As Object, e As EventArgs) Handles TextBoxAlarmFrontSign.TextChanged

    End Sub
End Class
