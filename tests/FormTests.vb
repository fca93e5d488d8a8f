Imports System.IO

''' <summary>
''' The local jobs, Start, Load, Save and Advanced, and the rules they rest on, through Form1.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub StartShowsTheVersionInTheTitle()
        Using form = Open()
            ' The title has to end with a space followed by the four-part version of the assembly
            ' that holds Form1, as Version.ToString() writes it with no argument.
            Assert.EndsWith(" " + GetType(Form1).Assembly.GetName().Version.ToString(), form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadFillsBothPanelsFromTheWorkingCopy()
        Using form = Open(Ini("threshold_alarm_front = 150", "camera_front_left = 21034455"))
            ' A Load that succeeds shows no message box, so the list of what was said stays empty.
            Assert.Empty(Click(form, "ButtonLoad"))
            Assert.Equal("150", Find(Of TextBox)(form, "TextBoxNormalTAF").Text)
            Assert.Equal("21034455", Find(Of TextBox)(form, "TextBoxCameraFL").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadAndSaveWithoutAWorkingCopyAskToConnect()
        Using form = Open()
            Assert.Equal({"Connect to device first"}, Click(form, "ButtonLoad"))
            Assert.Equal({"Connect to device first"}, Click(form, "ButtonSave"))
            Assert.False(File.Exists(WorkingCopy))
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesBothPanelsBack()
        Using form = Open(Ini("threshold_alarm_front = 150"))
            Click(form, "ButtonLoad")
            Find(Of TextBox)(form, "TextBoxNormalTAF").Text = "175"
            Find(Of TextBox)(form, "TextBoxCameraRL").Text = "9876"
            ' The working copy was loaded as "key = value", but it is saved as "key=value", so the
            ' assertions match the form without spaces.
            Assert.Equal({"configurazione salvata con successo"}, Click(form, "ButtonSave"))
            Assert.Contains("threshold_alarm_front=175", SavedLines())
            ' camera_rear_left was not in the loaded copy, so Save adds the key instead of failing
            ' to find it.
            Assert.Contains("camera_rear_left=9876", SavedLines())
        End Using
    End Sub

    <Fact>
    Public Sub AdvancedSwapsThePanels()
        Using form = Open()
            Dim advanced = Find(Of CheckBox)(form, "CheckBoxAdvanced")
            advanced.Checked = True
            ' Ticking the box shows the advanced panel and hides the normal one, and unticking
            ' reverses both, so exactly one panel is visible in each state.
            Assert.True(Find(Of Panel)(form, "PanelAdvanced").Visible)
            Assert.False(Find(Of Panel)(form, "PanelNormal").Visible)
            advanced.Checked = False
            Assert.False(Find(Of Panel)(form, "PanelAdvanced").Visible)
            Assert.True(Find(Of Panel)(form, "PanelNormal").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CameraSerialZeroShowsEmptyAndEmptySavesZero()
        Using form = Open(Ini("camera_front_left = 0", "camera_rear_right = 5"))
            Click(form, "ButtonLoad")
            ' A serial of 0 shows as an empty box, while a nonzero serial such as 5 shows as it
            ' is.
            Assert.Equal("", Find(Of TextBox)(form, "TextBoxCameraFL").Text)
            Assert.Equal("5", Find(Of TextBox)(form, "TextboxCameraRearRight").Text)
            Find(Of TextBox)(form, "TextboxCameraRearRight").Text = ""
            Click(form, "ButtonSave")
            Assert.Contains("camera_front_left=0", SavedLines())
            ' The reverse rule applies on save: the front left serial, left empty since load, is
            ' written back as 0, and the rear right box that was cleared saves 0 as well.
            Assert.Contains("camera_rear_right=0", SavedLines())
        End Using
    End Sub

    <Fact>
    Public Sub MirrorAndDetectionFlagsAreReadAndSaved()
        ' The flags take three kinds of value here: "1", an empty value and "true".
        Using form = Open(Ini("mirror_front_camera = 1", "mirror_rear_camera =", "forklift_detection_enable = true"))
            Click(form, "ButtonLoad")
            Assert.True(Find(Of CheckBox)(form, "CheckBoxMirrorFrontCamera").Checked)
            ' mirror_rear_camera is empty: unticked.
            Assert.False(Find(Of CheckBox)(form, "CheckBoxMirrorRearCamera").Checked)
            Assert.True(Find(Of CheckBox)(form, "CheckBoxForkliftDetection").Checked)
            ' aruco_detection_enable is absent: unticked by default.
            Assert.False(Find(Of CheckBox)(form, "CheckBoxSignDetection").Checked)
            Find(Of CheckBox)(form, "CheckBoxMirrorFrontCamera").Checked = False
            Find(Of CheckBox)(form, "CheckBoxSignDetection").Checked = True
            Click(form, "ButtonSave")
            Assert.Contains("mirror_front_camera=0", SavedLines())
            ' A flag loaded as "true" is written back as 1, not as the text it was read from.
            Assert.Contains("forklift_detection_enable=1", SavedLines())
            Assert.Contains("aruco_detection_enable=1", SavedLines())
        End Using
    End Sub

    ''' <summary>
    ''' Gives the names of one row's ticked outputs, joined by commas in the fixed order Rele1 to
    ''' Beep, for example "Rele1,Red,Beep", or "" when none is ticked.
    ''' </summary>
    Private Function Ticked(form As Form, row As String) As String
        Return String.Join(",", {"Rele1", "Rele2", "Rele3", "Green", "Yellow", "Red", "Beep"}.Where(Function(output) Find(Of CheckBox)(form, "CheckBox" + row + output).Checked))
    End Function

    <Fact>
    Public Sub WithoutEtsMasksAreDecimal()
        ' A single token is read as the ETS form even without ETS; six characters or fewer read 0.
        Using form = Open(Ini("rtsp_stream_out = 0", "[serial]", "alarm_out_serial_msg = $SR0 97\r\n",
                              "warning_out_serial_msg = :S18CN0000000000001200;", "ok_out_serial_msg = $SR0"))
            Click(form, "ButtonLoad")
            Assert.False(Find(Of CheckBox)(form, "CheckBoxSystemWithETS").Checked)
            ' The assertions fit the weights 1, 2, 4, 8, 16, 32 and 64 in Ticked's order: 97 = 1 +
            ' 32 + 64 gives Rele1, Red and Beep, and 18 = 2 + 16 gives Rele2 and Yellow.
            Assert.Equal("Rele1,Red,Beep", Ticked(form, "Alarm"))
            Assert.Equal("Rele2,Yellow", Ticked(form, "Warn"))
            Assert.Equal("", Ticked(form, "Ok"))
            Click(form, "ButtonSave")
            ' "\r\n" is the literal backslash text, because Visual Basic strings have no escapes,
            ' so the mask is saved as "$SR0" followed by a space and the decimal number.
            Assert.Contains("alarm_out_serial_msg=$SR0 97\r\n", SavedLines())
            Assert.Contains("warning_out_serial_msg=$SR0 18\r\n", SavedLines())
            Assert.Contains("ok_out_serial_msg=$SR0 0\r\n", SavedLines())
            Assert.Contains("rtsp_stream_out=0", SavedLines())
            ' Without ETS, rtsp_stream_out is 0, use_etsdn_status is 1 and
            ' forward_msg_for_local_gui is 0; the ETS test expects the opposite of all three.
            Assert.Contains("use_etsdn_status=1", SavedLines())
            Assert.Contains("forward_msg_for_local_gui=0", SavedLines())
        End Using
    End Sub

    <Fact>
    Public Sub WithEtsMasksAreHex()
        ' An ETS message of 20 characters or fewer reads 0.
        Using form = Open(Ini("rtsp_stream_out = 1", "[serial]", "alarm_out_serial_msg = :S18CN0000000000006100;",
                              "warning_out_serial_msg = :S18CN0000000000000800;", "ok_out_serial_msg = :S18CN00;"))
            Click(form, "ButtonLoad")
            Assert.True(Find(Of CheckBox)(form, "CheckBoxSystemWithETS").Checked)
            ' In the ETS form, the mask is two hex digits followed by "00": "6100" is 0x61 = 97
            ' and "0800" is 8, which is Green alone.
            Assert.Equal("Rele1,Red,Beep", Ticked(form, "Alarm"))
            Assert.Equal("Green", Ticked(form, "Warn"))
            Assert.Equal("", Ticked(form, "Ok"))
            Find(Of CheckBox)(form, "CheckBoxOkRele3").Checked = True
            Click(form, "ButtonSave")
            Assert.Contains("alarm_out_serial_msg=:S18CN0000000000006100;", SavedLines())
            Assert.Contains("warning_out_serial_msg=:S18CN0000000000000800;", SavedLines())
            ' Ticking Rele3 makes the mask 4, so the ok message is rebuilt at full length with
            ' "0400".
            Assert.Contains("ok_out_serial_msg=:S18CN0000000000000400;", SavedLines())
            Assert.Contains("rtsp_stream_out=1", SavedLines())
            Assert.Contains("use_etsdn_status=0", SavedLines())
            Assert.Contains("forward_msg_for_local_gui=1", SavedLines())
        End Using
    End Sub

    <Fact>
    Public Sub InputsAreStoredOneBased()
        Using form = Open(Ini("[serial]", "backward_mask_etsdn_digital_status = 3", "key_on_mask_etsdn_digital_status = 4"))
            Click(form, "ButtonLoad")
            ' The stored value is the list index plus one, so 3 selects IN1, 4 selects IN2, and
            ' choosing index 0 saves 1.
            Assert.Equal("IN1", Find(Of ComboBox)(form, "ComboBoxBackwardInput").Text)
            Assert.Equal("IN2", Find(Of ComboBox)(form, "ComboBoxKeyInput").Text)
            Find(Of ComboBox)(form, "ComboBoxKeyInput").SelectedIndex = 0
            Click(form, "ButtonSave")
            Assert.Contains("backward_mask_etsdn_digital_status=3", SavedLines())
            Assert.Contains("key_on_mask_etsdn_digital_status=1", SavedLines())
        End Using
        Using form = Open(Ini("[serial]"))
            Click(form, "ButtonLoad")
            ' When both keys are absent, the backward input defaults to IP2 and the key input
            ' defaults to IP1.
            Assert.Equal("IP2", Find(Of ComboBox)(form, "ComboBoxBackwardInput").Text)
            Assert.Equal("IP1", Find(Of ComboBox)(form, "ComboBoxKeyInput").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ScreenFormatFollowsTheWidth()
        Using form = Open(Ini("stream_width = 1024"))
            Click(form, "ButtonLoad")
            Dim format = Find(Of ComboBox)(form, "ComboBoxScreenFormat")
            ' A width of 1024 reads as 4:3 and saves 1024×768, and choosing index 1 saves
            ' 1280×800.
            Assert.Equal("4:3", format.Text)
            Click(form, "ButtonSave")
            Assert.Contains("stream_width=1024", SavedLines())
            Assert.Contains("stream_height=768", SavedLines())
            format.SelectedIndex = 1
            Click(form, "ButtonSave")
            Assert.Contains("stream_width=1280", SavedLines())
            Assert.Contains("stream_height=800", SavedLines())
        End Using
        Using form = Open(Ini())
            Click(form, "ButtonLoad")
            ' With no stream_width at all, the format defaults to 16:9.
            Assert.Equal("16:9", Find(Of ComboBox)(form, "ComboBoxScreenFormat").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SaveKeepsWhatTheFormDoesNotShowInOrder()
        Using form = Open(Ini("fps = 15", "threshold_alarm_front = 150", "", "[extra]", "url = a=b", "  name  =  unit 7  "))
            Click(form, "ButtonLoad")
            Click(form, "ButtonSave")
            Dim lines = SavedLines()
            ' Ini's own keys come first, then the loaded keys in file order, and only then the
            ' keys the form adds, such as camera_front_left.
            Assert.Equal({"[section_1]", "mirror_front_camera=0", "mirror_rear_camera=0", "fps=15", "threshold_alarm_front=150", "camera_front_left=0"}, lines.Take(6))
            ' An unknown section and its keys survive, the value "a=b" keeps everything after the
            ' first "=", padded spaces are trimmed, and a blank line ends each section.
            Assert.Equal({"[extra]", "url=a=b", "name=unit 7", "", "[serial]"}, lines.SkipWhile(Function(l) l <> "[extra]").Take(5))
        End Using
    End Sub
End Class
