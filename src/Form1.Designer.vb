<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.CheckBoxAdvanced = New System.Windows.Forms.CheckBox()
        Me.ButtonLoad = New System.Windows.Forms.Button()
        Me.ButtonConnect = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.PanelNormal = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPagePerson = New System.Windows.Forms.TabPage()
        Me.TextBoxDetectionThreshold = New System.Windows.Forms.TextBox()
        Me.LabelThresholdDetection = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LabelAllarmeRear = New System.Windows.Forms.Label()
        Me.LabelWarningFront = New System.Windows.Forms.Label()
        Me.LabelWarningRear = New System.Windows.Forms.Label()
        Me.TextBoxNormalTAR = New System.Windows.Forms.TextBox()
        Me.TextBoxNormalTWR = New System.Windows.Forms.TextBox()
        Me.TextBoxNormalTAF = New System.Windows.Forms.TextBox()
        Me.TextBoxNormalTWF = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPageForklift = New System.Windows.Forms.TabPage()
        Me.CheckBoxForkliftDetection = New System.Windows.Forms.CheckBox()
        Me.TextBoxDetectionThresholdForklift = New System.Windows.Forms.TextBox()
        Me.LabelDetectionThresholdForklift = New System.Windows.Forms.Label()
        Me.LabelAlarmFrontForklift = New System.Windows.Forms.Label()
        Me.LabelAlarmRearForklft = New System.Windows.Forms.Label()
        Me.LabelWarningFrontForklift = New System.Windows.Forms.Label()
        Me.LabelWarningRearForklift = New System.Windows.Forms.Label()
        Me.TextBoxAlarmRearForklift = New System.Windows.Forms.TextBox()
        Me.TextBoxWarningRearForklift = New System.Windows.Forms.TextBox()
        Me.TextBoxAlarmFrontForklift = New System.Windows.Forms.TextBox()
        Me.TextBoxWarningFrontForklift = New System.Windows.Forms.TextBox()
        Me.TabPageCodeSign = New System.Windows.Forms.TabPage()
        Me.CheckBoxSignDetection = New System.Windows.Forms.CheckBox()
        Me.TextBoxDetectionThresholdSign = New System.Windows.Forms.TextBox()
        Me.LabelDetectionThresholdSign = New System.Windows.Forms.Label()
        Me.LabelAlarmFrontSign = New System.Windows.Forms.Label()
        Me.LabelAlarmRearSign = New System.Windows.Forms.Label()
        Me.LabelWarningFrontSign = New System.Windows.Forms.Label()
        Me.LabelWarningRearSign = New System.Windows.Forms.Label()
        Me.TextBoxAlarmRearSign = New System.Windows.Forms.TextBox()
        Me.TextBoxWarningRearSign = New System.Windows.Forms.TextBox()
        Me.TextBoxAlarmFrontSign = New System.Windows.Forms.TextBox()
        Me.TextBoxWarningFrontSign = New System.Windows.Forms.TextBox()
        Me.PanelAdvanced = New System.Windows.Forms.Panel()
        Me.ScreenFormatLabel = New System.Windows.Forms.Label()
        Me.ComboBoxScreenFormat = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxKeyInput = New System.Windows.Forms.ComboBox()
        Me.LabelKeyInput = New System.Windows.Forms.Label()
        Me.LabelBackwardInput = New System.Windows.Forms.Label()
        Me.ComboBoxBackwardInput = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CheckBoxAlarmBeep = New System.Windows.Forms.CheckBox()
        Me.LabelRed = New System.Windows.Forms.Label()
        Me.LabelYellow = New System.Windows.Forms.Label()
        Me.LabelGreen = New System.Windows.Forms.Label()
        Me.LabelRele1 = New System.Windows.Forms.Label()
        Me.LabelRele2 = New System.Windows.Forms.Label()
        Me.LabelRele3 = New System.Windows.Forms.Label()
        Me.CheckBoxWarnBeep = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOkBeep = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlarmRed = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarnRed = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOkRed = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlarmYellow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarnYellow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOkYellow = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlarmGreen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarnGreen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOkGreen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlarmRele1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarnRele1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOkRele1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlarmRele2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarnRele2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOkRele2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOkRele3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAlarmRele3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWarnRele3 = New System.Windows.Forms.CheckBox()
        Me.LabelBeep = New System.Windows.Forms.Label()
        Me.GroupBoxCamerasSettings = New System.Windows.Forms.GroupBox()
        Me.labelCameraFrontLeft = New System.Windows.Forms.Label()
        Me.labelCameraFrontCenterLeft = New System.Windows.Forms.Label()
        Me.TextboxCameraRearRight = New System.Windows.Forms.TextBox()
        Me.labelCameraFrontCenterRight = New System.Windows.Forms.Label()
        Me.TextBoxCameraRCR = New System.Windows.Forms.TextBox()
        Me.labelCameraFrontRight = New System.Windows.Forms.Label()
        Me.TextBoxCameraRCL = New System.Windows.Forms.TextBox()
        Me.LabelCameraMirrorRear = New System.Windows.Forms.Label()
        Me.TextBoxCameraRL = New System.Windows.Forms.TextBox()
        Me.LabelCameraMirrorFront = New System.Windows.Forms.Label()
        Me.labelCameraRearRight = New System.Windows.Forms.Label()
        Me.LabelCameraRearLeft = New System.Windows.Forms.Label()
        Me.labelCameraRearCenterRight = New System.Windows.Forms.Label()
        Me.labelCameraRearCenterLeft = New System.Windows.Forms.Label()
        Me.CheckBoxMirrorFrontCamera = New System.Windows.Forms.CheckBox()
        Me.TextBoxCameraFL = New System.Windows.Forms.TextBox()
        Me.CheckBoxMirrorRearCamera = New System.Windows.Forms.CheckBox()
        Me.TextBoxCameraFCL = New System.Windows.Forms.TextBox()
        Me.TextBoxCameraFR = New System.Windows.Forms.TextBox()
        Me.TextBoxCameraFCR = New System.Windows.Forms.TextBox()
        Me.CheckBoxSystemWithETS = New System.Windows.Forms.CheckBox()
        Me.LabelAdvanced = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelNormal.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPagePerson.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageForklift.SuspendLayout()
        Me.TabPageCodeSign.SuspendLayout()
        Me.PanelAdvanced.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBoxCamerasSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBoxAdvanced
        '
        Me.CheckBoxAdvanced.AutoSize = True
        Me.CheckBoxAdvanced.Location = New System.Drawing.Point(32, 27)
        Me.CheckBoxAdvanced.Name = "CheckBoxAdvanced"
        Me.CheckBoxAdvanced.Size = New System.Drawing.Size(75, 17)
        Me.CheckBoxAdvanced.TabIndex = 3
        Me.CheckBoxAdvanced.Text = "Advanced"
        Me.CheckBoxAdvanced.UseVisualStyleBackColor = True
        '
        'ButtonLoad
        '
        Me.ButtonLoad.Location = New System.Drawing.Point(512, 23)
        Me.ButtonLoad.Name = "ButtonLoad"
        Me.ButtonLoad.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLoad.TabIndex = 1
        Me.ButtonLoad.Text = "Load"
        Me.ButtonLoad.UseVisualStyleBackColor = True
        '
        'ButtonConnect
        '
        Me.ButtonConnect.Location = New System.Drawing.Point(593, 23)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(75, 23)
        Me.ButtonConnect.TabIndex = 0
        Me.ButtonConnect.Text = "Connect"
        Me.ButtonConnect.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ProgressBar1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonSend)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonSave)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBoxAdvanced)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonConnect)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ButtonLoad)
        Me.SplitContainer1.Panel1.Cursor = System.Windows.Forms.Cursors.Arrow
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PanelNormal)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PanelAdvanced)
        Me.SplitContainer1.Size = New System.Drawing.Size(815, 455)
        Me.SplitContainer1.SplitterDistance = 62
        Me.SplitContainer1.TabIndex = 4
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(123, 23)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(212, 23)
        Me.ProgressBar1.Step = 20
        Me.ProgressBar1.TabIndex = 6
        Me.ProgressBar1.Visible = False
        '
        'ButtonSend
        '
        Me.ButtonSend.Location = New System.Drawing.Point(352, 23)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSend.TabIndex = 5
        Me.ButtonSend.Text = "Send"
        Me.ButtonSend.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(431, 23)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSave.TabIndex = 4
        Me.ButtonSave.Text = "Save dummy ini"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'PanelNormal
        '
        Me.PanelNormal.AutoSize = True
        Me.PanelNormal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelNormal.BackgroundImage = CType(resources.GetObject("PanelNormal.BackgroundImage"), System.Drawing.Image)
        Me.PanelNormal.Controls.Add(Me.TabControl1)
        Me.PanelNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelNormal.Location = New System.Drawing.Point(0, 0)
        Me.PanelNormal.Name = "PanelNormal"
        Me.PanelNormal.Size = New System.Drawing.Size(815, 389)
        Me.PanelNormal.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPagePerson)
        Me.TabControl1.Controls.Add(Me.TabPageForklift)
        Me.TabControl1.Controls.Add(Me.TabPageCodeSign)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(815, 389)
        Me.TabControl1.TabIndex = 12
        '
        'TabPagePerson
        '
        Me.TabPagePerson.Controls.Add(Me.TextBoxDetectionThreshold)
        Me.TabPagePerson.Controls.Add(Me.LabelThresholdDetection)
        Me.TabPagePerson.Controls.Add(Me.Label8)
        Me.TabPagePerson.Controls.Add(Me.LabelAllarmeRear)
        Me.TabPagePerson.Controls.Add(Me.LabelWarningFront)
        Me.TabPagePerson.Controls.Add(Me.LabelWarningRear)
        Me.TabPagePerson.Controls.Add(Me.TextBoxNormalTAR)
        Me.TabPagePerson.Controls.Add(Me.TextBoxNormalTWR)
        Me.TabPagePerson.Controls.Add(Me.TextBoxNormalTAF)
        Me.TabPagePerson.Controls.Add(Me.TextBoxNormalTWF)
        Me.TabPagePerson.Controls.Add(Me.PictureBox1)
        Me.TabPagePerson.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePerson.Name = "TabPagePerson"
        Me.TabPagePerson.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePerson.Size = New System.Drawing.Size(807, 363)
        Me.TabPagePerson.TabIndex = 0
        Me.TabPagePerson.Text = "Person"
        Me.TabPagePerson.UseVisualStyleBackColor = True
        '
        'TextBoxDetectionThreshold
        '
        Me.TextBoxDetectionThreshold.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TextBoxDetectionThreshold.Location = New System.Drawing.Point(353, 41)
        Me.TextBoxDetectionThreshold.Name = "TextBoxDetectionThreshold"
        Me.TextBoxDetectionThreshold.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxDetectionThreshold.TabIndex = 23
        '
        'LabelThresholdDetection
        '
        Me.LabelThresholdDetection.AutoSize = True
        Me.LabelThresholdDetection.Location = New System.Drawing.Point(244, 44)
        Me.LabelThresholdDetection.Name = "LabelThresholdDetection"
        Me.LabelThresholdDetection.Size = New System.Drawing.Size(103, 13)
        Me.LabelThresholdDetection.TabIndex = 22
        Me.LabelThresholdDetection.Text = "Detection Threshold"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(588, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Alarm"
        '
        'LabelAllarmeRear
        '
        Me.LabelAllarmeRear.AutoSize = True
        Me.LabelAllarmeRear.Location = New System.Drawing.Point(4, 112)
        Me.LabelAllarmeRear.Name = "LabelAllarmeRear"
        Me.LabelAllarmeRear.Size = New System.Drawing.Size(33, 13)
        Me.LabelAllarmeRear.TabIndex = 20
        Me.LabelAllarmeRear.Text = "Alarm"
        '
        'LabelWarningFront
        '
        Me.LabelWarningFront.AutoSize = True
        Me.LabelWarningFront.Location = New System.Drawing.Point(582, 88)
        Me.LabelWarningFront.Name = "LabelWarningFront"
        Me.LabelWarningFront.Size = New System.Drawing.Size(47, 13)
        Me.LabelWarningFront.TabIndex = 19
        Me.LabelWarningFront.Text = "Warning"
        '
        'LabelWarningRear
        '
        Me.LabelWarningRear.AutoSize = True
        Me.LabelWarningRear.Location = New System.Drawing.Point(-1, 86)
        Me.LabelWarningRear.Name = "LabelWarningRear"
        Me.LabelWarningRear.Size = New System.Drawing.Size(47, 13)
        Me.LabelWarningRear.TabIndex = 18
        Me.LabelWarningRear.Text = "Warning"
        '
        'TextBoxNormalTAR
        '
        Me.TextBoxNormalTAR.BackColor = System.Drawing.Color.LightCoral
        Me.TextBoxNormalTAR.Location = New System.Drawing.Point(51, 109)
        Me.TextBoxNormalTAR.Name = "TextBoxNormalTAR"
        Me.TextBoxNormalTAR.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxNormalTAR.TabIndex = 17
        '
        'TextBoxNormalTWR
        '
        Me.TextBoxNormalTWR.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxNormalTWR.Location = New System.Drawing.Point(51, 83)
        Me.TextBoxNormalTWR.Name = "TextBoxNormalTWR"
        Me.TextBoxNormalTWR.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxNormalTWR.TabIndex = 16
        '
        'TextBoxNormalTAF
        '
        Me.TextBoxNormalTAF.BackColor = System.Drawing.Color.LightCoral
        Me.TextBoxNormalTAF.Location = New System.Drawing.Point(636, 112)
        Me.TextBoxNormalTAF.Name = "TextBoxNormalTAF"
        Me.TextBoxNormalTAF.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxNormalTAF.TabIndex = 15
        '
        'TextBoxNormalTWF
        '
        Me.TextBoxNormalTWF.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxNormalTWF.Location = New System.Drawing.Point(636, 85)
        Me.TextBoxNormalTWF.Name = "TextBoxNormalTWF"
        Me.TextBoxNormalTWF.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxNormalTWF.TabIndex = 14
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-6, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(814, 357)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'TabPageForklift
        '
        Me.TabPageForklift.BackgroundImage = CType(resources.GetObject("TabPageForklift.BackgroundImage"), System.Drawing.Image)
        Me.TabPageForklift.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TabPageForklift.Controls.Add(Me.CheckBoxForkliftDetection)
        Me.TabPageForklift.Controls.Add(Me.TextBoxDetectionThresholdForklift)
        Me.TabPageForklift.Controls.Add(Me.LabelDetectionThresholdForklift)
        Me.TabPageForklift.Controls.Add(Me.LabelAlarmFrontForklift)
        Me.TabPageForklift.Controls.Add(Me.LabelAlarmRearForklft)
        Me.TabPageForklift.Controls.Add(Me.LabelWarningFrontForklift)
        Me.TabPageForklift.Controls.Add(Me.LabelWarningRearForklift)
        Me.TabPageForklift.Controls.Add(Me.TextBoxAlarmRearForklift)
        Me.TabPageForklift.Controls.Add(Me.TextBoxWarningRearForklift)
        Me.TabPageForklift.Controls.Add(Me.TextBoxAlarmFrontForklift)
        Me.TabPageForklift.Controls.Add(Me.TextBoxWarningFrontForklift)
        Me.TabPageForklift.Location = New System.Drawing.Point(4, 22)
        Me.TabPageForklift.Name = "TabPageForklift"
        Me.TabPageForklift.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageForklift.Size = New System.Drawing.Size(807, 363)
        Me.TabPageForklift.TabIndex = 1
        Me.TabPageForklift.Text = "Forklift"
        Me.TabPageForklift.UseVisualStyleBackColor = True
        '
        'CheckBoxForkliftDetection
        '
        Me.CheckBoxForkliftDetection.AutoSize = True
        Me.CheckBoxForkliftDetection.Location = New System.Drawing.Point(47, 43)
        Me.CheckBoxForkliftDetection.Name = "CheckBoxForkliftDetection"
        Me.CheckBoxForkliftDetection.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxForkliftDetection.TabIndex = 36
        Me.CheckBoxForkliftDetection.Text = "Forklift Detection"
        Me.CheckBoxForkliftDetection.UseVisualStyleBackColor = True
        '
        'TextBoxDetectionThresholdForklift
        '
        Me.TextBoxDetectionThresholdForklift.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TextBoxDetectionThresholdForklift.Location = New System.Drawing.Point(353, 41)
        Me.TextBoxDetectionThresholdForklift.Name = "TextBoxDetectionThresholdForklift"
        Me.TextBoxDetectionThresholdForklift.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxDetectionThresholdForklift.TabIndex = 34
        '
        'LabelDetectionThresholdForklift
        '
        Me.LabelDetectionThresholdForklift.AutoSize = True
        Me.LabelDetectionThresholdForklift.Location = New System.Drawing.Point(244, 44)
        Me.LabelDetectionThresholdForklift.Name = "LabelDetectionThresholdForklift"
        Me.LabelDetectionThresholdForklift.Size = New System.Drawing.Size(103, 13)
        Me.LabelDetectionThresholdForklift.TabIndex = 33
        Me.LabelDetectionThresholdForklift.Text = "Detection Threshold"
        '
        'LabelAlarmFrontForklift
        '
        Me.LabelAlarmFrontForklift.AutoSize = True
        Me.LabelAlarmFrontForklift.Location = New System.Drawing.Point(588, 115)
        Me.LabelAlarmFrontForklift.Name = "LabelAlarmFrontForklift"
        Me.LabelAlarmFrontForklift.Size = New System.Drawing.Size(41, 13)
        Me.LabelAlarmFrontForklift.TabIndex = 32
        Me.LabelAlarmFrontForklift.Text = "Allarme"
        '
        'LabelAlarmRearForklft
        '
        Me.LabelAlarmRearForklft.AutoSize = True
        Me.LabelAlarmRearForklft.Location = New System.Drawing.Point(4, 112)
        Me.LabelAlarmRearForklft.Name = "LabelAlarmRearForklft"
        Me.LabelAlarmRearForklft.Size = New System.Drawing.Size(33, 13)
        Me.LabelAlarmRearForklft.TabIndex = 31
        Me.LabelAlarmRearForklft.Text = "Alarm"
        '
        'LabelWarningFrontForklift
        '
        Me.LabelWarningFrontForklift.AutoSize = True
        Me.LabelWarningFrontForklift.Location = New System.Drawing.Point(582, 88)
        Me.LabelWarningFrontForklift.Name = "LabelWarningFrontForklift"
        Me.LabelWarningFrontForklift.Size = New System.Drawing.Size(47, 13)
        Me.LabelWarningFrontForklift.TabIndex = 30
        Me.LabelWarningFrontForklift.Text = "Warning"
        '
        'LabelWarningRearForklift
        '
        Me.LabelWarningRearForklift.AutoSize = True
        Me.LabelWarningRearForklift.Location = New System.Drawing.Point(-1, 86)
        Me.LabelWarningRearForklift.Name = "LabelWarningRearForklift"
        Me.LabelWarningRearForklift.Size = New System.Drawing.Size(47, 13)
        Me.LabelWarningRearForklift.TabIndex = 29
        Me.LabelWarningRearForklift.Text = "Warning"
        '
        'TextBoxAlarmRearForklift
        '
        Me.TextBoxAlarmRearForklift.BackColor = System.Drawing.Color.LightCoral
        Me.TextBoxAlarmRearForklift.Location = New System.Drawing.Point(51, 109)
        Me.TextBoxAlarmRearForklift.Name = "TextBoxAlarmRearForklift"
        Me.TextBoxAlarmRearForklift.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxAlarmRearForklift.TabIndex = 28
        '
        'TextBoxWarningRearForklift
        '
        Me.TextBoxWarningRearForklift.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxWarningRearForklift.Location = New System.Drawing.Point(51, 83)
        Me.TextBoxWarningRearForklift.Name = "TextBoxWarningRearForklift"
        Me.TextBoxWarningRearForklift.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxWarningRearForklift.TabIndex = 27
        '
        'TextBoxAlarmFrontForklift
        '
        Me.TextBoxAlarmFrontForklift.BackColor = System.Drawing.Color.LightCoral
        Me.TextBoxAlarmFrontForklift.Location = New System.Drawing.Point(636, 112)
        Me.TextBoxAlarmFrontForklift.Name = "TextBoxAlarmFrontForklift"
        Me.TextBoxAlarmFrontForklift.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxAlarmFrontForklift.TabIndex = 26
        '
        'TextBoxWarningFrontForklift
        '
        Me.TextBoxWarningFrontForklift.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxWarningFrontForklift.Location = New System.Drawing.Point(636, 85)
        Me.TextBoxWarningFrontForklift.Name = "TextBoxWarningFrontForklift"
        Me.TextBoxWarningFrontForklift.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxWarningFrontForklift.TabIndex = 25
        '
        'TabPageCodeSign
        '
        Me.TabPageCodeSign.BackgroundImage = CType(resources.GetObject("TabPageCodeSign.BackgroundImage"), System.Drawing.Image)
        Me.TabPageCodeSign.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TabPageCodeSign.Controls.Add(Me.CheckBoxSignDetection)
        Me.TabPageCodeSign.Controls.Add(Me.TextBoxDetectionThresholdSign)
        Me.TabPageCodeSign.Controls.Add(Me.LabelDetectionThresholdSign)
        Me.TabPageCodeSign.Controls.Add(Me.LabelAlarmFrontSign)
        Me.TabPageCodeSign.Controls.Add(Me.LabelAlarmRearSign)
        Me.TabPageCodeSign.Controls.Add(Me.LabelWarningFrontSign)
        Me.TabPageCodeSign.Controls.Add(Me.LabelWarningRearSign)
        Me.TabPageCodeSign.Controls.Add(Me.TextBoxAlarmRearSign)
        Me.TabPageCodeSign.Controls.Add(Me.TextBoxWarningRearSign)
        Me.TabPageCodeSign.Controls.Add(Me.TextBoxAlarmFrontSign)
        Me.TabPageCodeSign.Controls.Add(Me.TextBoxWarningFrontSign)
        Me.TabPageCodeSign.Location = New System.Drawing.Point(4, 22)
        Me.TabPageCodeSign.Name = "TabPageCodeSign"
        Me.TabPageCodeSign.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCodeSign.Size = New System.Drawing.Size(807, 363)
        Me.TabPageCodeSign.TabIndex = 2
        Me.TabPageCodeSign.Text = "Code Sign"
        Me.TabPageCodeSign.UseVisualStyleBackColor = True
        '
        'CheckBoxSignDetection
        '
        Me.CheckBoxSignDetection.AutoSize = True
        Me.CheckBoxSignDetection.Location = New System.Drawing.Point(47, 43)
        Me.CheckBoxSignDetection.Name = "CheckBoxSignDetection"
        Me.CheckBoxSignDetection.Size = New System.Drawing.Size(124, 17)
        Me.CheckBoxSignDetection.TabIndex = 35
        Me.CheckBoxSignDetection.Text = "Code Sign Detection"
        Me.CheckBoxSignDetection.UseVisualStyleBackColor = True
        '
        'TextBoxDetectionThresholdSign
        '
        Me.TextBoxDetectionThresholdSign.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.TextBoxDetectionThresholdSign.Location = New System.Drawing.Point(353, 41)
        Me.TextBoxDetectionThresholdSign.Name = "TextBoxDetectionThresholdSign"
        Me.TextBoxDetectionThresholdSign.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxDetectionThresholdSign.TabIndex = 34
        '
        'LabelDetectionThresholdSign
        '
        Me.LabelDetectionThresholdSign.AutoSize = True
        Me.LabelDetectionThresholdSign.Location = New System.Drawing.Point(244, 44)
        Me.LabelDetectionThresholdSign.Name = "LabelDetectionThresholdSign"
        Me.LabelDetectionThresholdSign.Size = New System.Drawing.Size(103, 13)
        Me.LabelDetectionThresholdSign.TabIndex = 33
        Me.LabelDetectionThresholdSign.Text = "Detection Threshold"
        '
        'LabelAlarmFrontSign
        '
        Me.LabelAlarmFrontSign.AutoSize = True
        Me.LabelAlarmFrontSign.Location = New System.Drawing.Point(588, 115)
        Me.LabelAlarmFrontSign.Name = "LabelAlarmFrontSign"
        Me.LabelAlarmFrontSign.Size = New System.Drawing.Size(33, 13)
        Me.LabelAlarmFrontSign.TabIndex = 32
        Me.LabelAlarmFrontSign.Text = "Alarm"
        '
        'LabelAlarmRearSign
        '
        Me.LabelAlarmRearSign.AutoSize = True
        Me.LabelAlarmRearSign.Location = New System.Drawing.Point(4, 112)
        Me.LabelAlarmRearSign.Name = "LabelAlarmRearSign"
        Me.LabelAlarmRearSign.Size = New System.Drawing.Size(33, 13)
        Me.LabelAlarmRearSign.TabIndex = 31
        Me.LabelAlarmRearSign.Text = "Alarm"
        '
        'LabelWarningFrontSign
        '
        Me.LabelWarningFrontSign.AutoSize = True
        Me.LabelWarningFrontSign.Location = New System.Drawing.Point(582, 88)
        Me.LabelWarningFrontSign.Name = "LabelWarningFrontSign"
        Me.LabelWarningFrontSign.Size = New System.Drawing.Size(47, 13)
        Me.LabelWarningFrontSign.TabIndex = 30
        Me.LabelWarningFrontSign.Text = "Warning"
        '
        'LabelWarningRearSign
        '
        Me.LabelWarningRearSign.AutoSize = True
        Me.LabelWarningRearSign.Location = New System.Drawing.Point(-1, 86)
        Me.LabelWarningRearSign.Name = "LabelWarningRearSign"
        Me.LabelWarningRearSign.Size = New System.Drawing.Size(47, 13)
        Me.LabelWarningRearSign.TabIndex = 29
        Me.LabelWarningRearSign.Text = "Warning"
        '
        'TextBoxAlarmRearSign
        '
        Me.TextBoxAlarmRearSign.BackColor = System.Drawing.Color.LightCoral
        Me.TextBoxAlarmRearSign.Location = New System.Drawing.Point(51, 109)
        Me.TextBoxAlarmRearSign.Name = "TextBoxAlarmRearSign"
        Me.TextBoxAlarmRearSign.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxAlarmRearSign.TabIndex = 28
        '
        'TextBoxWarningRearSign
        '
        Me.TextBoxWarningRearSign.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxWarningRearSign.Location = New System.Drawing.Point(51, 83)
        Me.TextBoxWarningRearSign.Name = "TextBoxWarningRearSign"
        Me.TextBoxWarningRearSign.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxWarningRearSign.TabIndex = 27
        '
        'TextBoxAlarmFrontSign
        '
        Me.TextBoxAlarmFrontSign.BackColor = System.Drawing.Color.LightCoral
        Me.TextBoxAlarmFrontSign.Location = New System.Drawing.Point(636, 112)
        Me.TextBoxAlarmFrontSign.Name = "TextBoxAlarmFrontSign"
        Me.TextBoxAlarmFrontSign.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxAlarmFrontSign.TabIndex = 26
        '
        'TextBoxWarningFrontSign
        '
        Me.TextBoxWarningFrontSign.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxWarningFrontSign.Location = New System.Drawing.Point(636, 85)
        Me.TextBoxWarningFrontSign.Name = "TextBoxWarningFrontSign"
        Me.TextBoxWarningFrontSign.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxWarningFrontSign.TabIndex = 25
        '
        'PanelAdvanced
        '
        Me.PanelAdvanced.Controls.Add(Me.ScreenFormatLabel)
        Me.PanelAdvanced.Controls.Add(Me.ComboBoxScreenFormat)
        Me.PanelAdvanced.Controls.Add(Me.Label5)
        Me.PanelAdvanced.Controls.Add(Me.Label4)
        Me.PanelAdvanced.Controls.Add(Me.Label3)
        Me.PanelAdvanced.Controls.Add(Me.Label2)
        Me.PanelAdvanced.Controls.Add(Me.Label1)
        Me.PanelAdvanced.Controls.Add(Me.ComboBoxKeyInput)
        Me.PanelAdvanced.Controls.Add(Me.LabelKeyInput)
        Me.PanelAdvanced.Controls.Add(Me.LabelBackwardInput)
        Me.PanelAdvanced.Controls.Add(Me.ComboBoxBackwardInput)
        Me.PanelAdvanced.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelAdvanced.Controls.Add(Me.GroupBoxCamerasSettings)
        Me.PanelAdvanced.Controls.Add(Me.CheckBoxSystemWithETS)
        Me.PanelAdvanced.Controls.Add(Me.LabelAdvanced)
        Me.PanelAdvanced.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAdvanced.Location = New System.Drawing.Point(0, 0)
        Me.PanelAdvanced.Name = "PanelAdvanced"
        Me.PanelAdvanced.Size = New System.Drawing.Size(815, 389)
        Me.PanelAdvanced.TabIndex = 1
        Me.PanelAdvanced.Visible = False
        '
        'ScreenFormatLabel
        '
        Me.ScreenFormatLabel.AutoSize = True
        Me.ScreenFormatLabel.Location = New System.Drawing.Point(501, 53)
        Me.ScreenFormatLabel.Name = "ScreenFormatLabel"
        Me.ScreenFormatLabel.Size = New System.Drawing.Size(76, 13)
        Me.ScreenFormatLabel.TabIndex = 35
        Me.ScreenFormatLabel.Text = "Screen Format"
        '
        'ComboBoxScreenFormat
        '
        Me.ComboBoxScreenFormat.FormattingEnabled = True
        Me.ComboBoxScreenFormat.Items.AddRange(New Object() {"4:3", "16:9"})
        Me.ComboBoxScreenFormat.Location = New System.Drawing.Point(504, 77)
        Me.ComboBoxScreenFormat.Name = "ComboBoxScreenFormat"
        Me.ComboBoxScreenFormat.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxScreenFormat.TabIndex = 34
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(579, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 15)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Relay"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(374, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(203, 15)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Signal tower"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(315, 208)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 15)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Ok"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(316, 182)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Warning"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(316, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 15)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Alarm"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ComboBoxKeyInput
        '
        Me.ComboBoxKeyInput.FormattingEnabled = True
        Me.ComboBoxKeyInput.Items.AddRange(New Object() {"IP1", "IP2", "IN1", "IN2"})
        Me.ComboBoxKeyInput.Location = New System.Drawing.Point(393, 300)
        Me.ComboBoxKeyInput.Name = "ComboBoxKeyInput"
        Me.ComboBoxKeyInput.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxKeyInput.TabIndex = 28
        '
        'LabelKeyInput
        '
        Me.LabelKeyInput.AutoSize = True
        Me.LabelKeyInput.Location = New System.Drawing.Point(307, 303)
        Me.LabelKeyInput.Name = "LabelKeyInput"
        Me.LabelKeyInput.Size = New System.Drawing.Size(51, 13)
        Me.LabelKeyInput.TabIndex = 27
        Me.LabelKeyInput.Text = "Key input"
        '
        'LabelBackwardInput
        '
        Me.LabelBackwardInput.AutoSize = True
        Me.LabelBackwardInput.Location = New System.Drawing.Point(307, 267)
        Me.LabelBackwardInput.Name = "LabelBackwardInput"
        Me.LabelBackwardInput.Size = New System.Drawing.Size(81, 13)
        Me.LabelBackwardInput.TabIndex = 26
        Me.LabelBackwardInput.Text = "Backward input"
        '
        'ComboBoxBackwardInput
        '
        Me.ComboBoxBackwardInput.FormattingEnabled = True
        Me.ComboBoxBackwardInput.Items.AddRange(New Object() {"IP1", "IP2", "IN1", "IN2"})
        Me.ComboBoxBackwardInput.Location = New System.Drawing.Point(393, 261)
        Me.ComboBoxBackwardInput.Name = "ComboBoxBackwardInput"
        Me.ComboBoxBackwardInput.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxBackwardInput.TabIndex = 25
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxAlarmBeep, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelRed, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelYellow, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelGreen, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelRele1, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelRele2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelRele3, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxWarnBeep, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxOkBeep, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxAlarmRed, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxWarnRed, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxOkRed, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxAlarmYellow, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxWarnYellow, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxOkYellow, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxAlarmGreen, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxWarnGreen, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxOkGreen, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxAlarmRele1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxWarnRele1, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxOkRele1, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxAlarmRele2, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxWarnRele2, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxOkRele2, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxOkRele3, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxAlarmRele3, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckBoxWarnRele3, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelBeep, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(369, 136)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Padding = New System.Windows.Forms.Padding(5)
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(373, 104)
        Me.TableLayoutPanel1.TabIndex = 24
        '
        'CheckBoxAlarmBeep
        '
        Me.CheckBoxAlarmBeep.AutoSize = True
        Me.CheckBoxAlarmBeep.Location = New System.Drawing.Point(9, 23)
        Me.CheckBoxAlarmBeep.Name = "CheckBoxAlarmBeep"
        Me.CheckBoxAlarmBeep.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlarmBeep.TabIndex = 0
        Me.CheckBoxAlarmBeep.UseVisualStyleBackColor = True
        '
        'LabelRed
        '
        Me.LabelRed.AutoSize = True
        Me.LabelRed.Location = New System.Drawing.Point(60, 6)
        Me.LabelRed.Name = "LabelRed"
        Me.LabelRed.Size = New System.Drawing.Size(27, 13)
        Me.LabelRed.TabIndex = 2
        Me.LabelRed.Text = "Red"
        '
        'LabelYellow
        '
        Me.LabelYellow.AutoSize = True
        Me.LabelYellow.Location = New System.Drawing.Point(111, 6)
        Me.LabelYellow.Name = "LabelYellow"
        Me.LabelYellow.Size = New System.Drawing.Size(38, 13)
        Me.LabelYellow.TabIndex = 3
        Me.LabelYellow.Text = "Yellow"
        '
        'LabelGreen
        '
        Me.LabelGreen.AutoSize = True
        Me.LabelGreen.Location = New System.Drawing.Point(162, 6)
        Me.LabelGreen.Name = "LabelGreen"
        Me.LabelGreen.Size = New System.Drawing.Size(36, 13)
        Me.LabelGreen.TabIndex = 4
        Me.LabelGreen.Text = "Green"
        '
        'LabelRele1
        '
        Me.LabelRele1.AutoSize = True
        Me.LabelRele1.Location = New System.Drawing.Point(213, 6)
        Me.LabelRele1.Name = "LabelRele1"
        Me.LabelRele1.Size = New System.Drawing.Size(43, 13)
        Me.LabelRele1.TabIndex = 5
        Me.LabelRele1.Text = "Relay 1"
        '
        'LabelRele2
        '
        Me.LabelRele2.AutoSize = True
        Me.LabelRele2.Location = New System.Drawing.Point(264, 6)
        Me.LabelRele2.Name = "LabelRele2"
        Me.LabelRele2.Size = New System.Drawing.Size(43, 13)
        Me.LabelRele2.TabIndex = 6
        Me.LabelRele2.Text = "Relay 2"
        '
        'LabelRele3
        '
        Me.LabelRele3.AutoSize = True
        Me.LabelRele3.Location = New System.Drawing.Point(315, 6)
        Me.LabelRele3.Name = "LabelRele3"
        Me.LabelRele3.Size = New System.Drawing.Size(43, 13)
        Me.LabelRele3.TabIndex = 7
        Me.LabelRele3.Text = "Relay 3"
        '
        'CheckBoxWarnBeep
        '
        Me.CheckBoxWarnBeep.AutoSize = True
        Me.CheckBoxWarnBeep.Location = New System.Drawing.Point(9, 46)
        Me.CheckBoxWarnBeep.Name = "CheckBoxWarnBeep"
        Me.CheckBoxWarnBeep.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxWarnBeep.TabIndex = 8
        Me.CheckBoxWarnBeep.UseVisualStyleBackColor = True
        '
        'CheckBoxOkBeep
        '
        Me.CheckBoxOkBeep.AutoSize = True
        Me.CheckBoxOkBeep.Location = New System.Drawing.Point(9, 74)
        Me.CheckBoxOkBeep.Name = "CheckBoxOkBeep"
        Me.CheckBoxOkBeep.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOkBeep.TabIndex = 9
        Me.CheckBoxOkBeep.UseVisualStyleBackColor = True
        '
        'CheckBoxAlarmRed
        '
        Me.CheckBoxAlarmRed.AutoSize = True
        Me.CheckBoxAlarmRed.Location = New System.Drawing.Point(60, 23)
        Me.CheckBoxAlarmRed.Name = "CheckBoxAlarmRed"
        Me.CheckBoxAlarmRed.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlarmRed.TabIndex = 10
        Me.CheckBoxAlarmRed.UseVisualStyleBackColor = True
        '
        'CheckBoxWarnRed
        '
        Me.CheckBoxWarnRed.AutoSize = True
        Me.CheckBoxWarnRed.Location = New System.Drawing.Point(60, 46)
        Me.CheckBoxWarnRed.Name = "CheckBoxWarnRed"
        Me.CheckBoxWarnRed.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxWarnRed.TabIndex = 11
        Me.CheckBoxWarnRed.UseVisualStyleBackColor = True
        '
        'CheckBoxOkRed
        '
        Me.CheckBoxOkRed.AutoSize = True
        Me.CheckBoxOkRed.Location = New System.Drawing.Point(60, 74)
        Me.CheckBoxOkRed.Name = "CheckBoxOkRed"
        Me.CheckBoxOkRed.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOkRed.TabIndex = 12
        Me.CheckBoxOkRed.UseVisualStyleBackColor = True
        '
        'CheckBoxAlarmYellow
        '
        Me.CheckBoxAlarmYellow.AutoSize = True
        Me.CheckBoxAlarmYellow.Location = New System.Drawing.Point(111, 23)
        Me.CheckBoxAlarmYellow.Name = "CheckBoxAlarmYellow"
        Me.CheckBoxAlarmYellow.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlarmYellow.TabIndex = 13
        Me.CheckBoxAlarmYellow.UseVisualStyleBackColor = True
        '
        'CheckBoxWarnYellow
        '
        Me.CheckBoxWarnYellow.AutoSize = True
        Me.CheckBoxWarnYellow.Location = New System.Drawing.Point(111, 46)
        Me.CheckBoxWarnYellow.Name = "CheckBoxWarnYellow"
        Me.CheckBoxWarnYellow.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxWarnYellow.TabIndex = 14
        Me.CheckBoxWarnYellow.UseVisualStyleBackColor = True
        '
        'CheckBoxOkYellow
        '
        Me.CheckBoxOkYellow.AutoSize = True
        Me.CheckBoxOkYellow.Location = New System.Drawing.Point(111, 74)
        Me.CheckBoxOkYellow.Name = "CheckBoxOkYellow"
        Me.CheckBoxOkYellow.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOkYellow.TabIndex = 15
        Me.CheckBoxOkYellow.UseVisualStyleBackColor = True
        '
        'CheckBoxAlarmGreen
        '
        Me.CheckBoxAlarmGreen.AutoSize = True
        Me.CheckBoxAlarmGreen.Location = New System.Drawing.Point(162, 23)
        Me.CheckBoxAlarmGreen.Name = "CheckBoxAlarmGreen"
        Me.CheckBoxAlarmGreen.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlarmGreen.TabIndex = 16
        Me.CheckBoxAlarmGreen.UseVisualStyleBackColor = True
        '
        'CheckBoxWarnGreen
        '
        Me.CheckBoxWarnGreen.AutoSize = True
        Me.CheckBoxWarnGreen.Location = New System.Drawing.Point(162, 46)
        Me.CheckBoxWarnGreen.Name = "CheckBoxWarnGreen"
        Me.CheckBoxWarnGreen.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxWarnGreen.TabIndex = 17
        Me.CheckBoxWarnGreen.UseVisualStyleBackColor = True
        '
        'CheckBoxOkGreen
        '
        Me.CheckBoxOkGreen.AutoSize = True
        Me.CheckBoxOkGreen.Location = New System.Drawing.Point(162, 74)
        Me.CheckBoxOkGreen.Name = "CheckBoxOkGreen"
        Me.CheckBoxOkGreen.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOkGreen.TabIndex = 18
        Me.CheckBoxOkGreen.UseVisualStyleBackColor = True
        '
        'CheckBoxAlarmRele1
        '
        Me.CheckBoxAlarmRele1.AutoSize = True
        Me.CheckBoxAlarmRele1.Location = New System.Drawing.Point(213, 23)
        Me.CheckBoxAlarmRele1.Name = "CheckBoxAlarmRele1"
        Me.CheckBoxAlarmRele1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlarmRele1.TabIndex = 19
        Me.CheckBoxAlarmRele1.UseVisualStyleBackColor = True
        '
        'CheckBoxWarnRele1
        '
        Me.CheckBoxWarnRele1.AutoSize = True
        Me.CheckBoxWarnRele1.Location = New System.Drawing.Point(213, 46)
        Me.CheckBoxWarnRele1.Name = "CheckBoxWarnRele1"
        Me.CheckBoxWarnRele1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxWarnRele1.TabIndex = 20
        Me.CheckBoxWarnRele1.UseVisualStyleBackColor = True
        '
        'CheckBoxOkRele1
        '
        Me.CheckBoxOkRele1.AutoSize = True
        Me.CheckBoxOkRele1.Location = New System.Drawing.Point(213, 74)
        Me.CheckBoxOkRele1.Name = "CheckBoxOkRele1"
        Me.CheckBoxOkRele1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOkRele1.TabIndex = 21
        Me.CheckBoxOkRele1.UseVisualStyleBackColor = True
        '
        'CheckBoxAlarmRele2
        '
        Me.CheckBoxAlarmRele2.AutoSize = True
        Me.CheckBoxAlarmRele2.Location = New System.Drawing.Point(264, 23)
        Me.CheckBoxAlarmRele2.Name = "CheckBoxAlarmRele2"
        Me.CheckBoxAlarmRele2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlarmRele2.TabIndex = 22
        Me.CheckBoxAlarmRele2.UseVisualStyleBackColor = True
        '
        'CheckBoxWarnRele2
        '
        Me.CheckBoxWarnRele2.AutoSize = True
        Me.CheckBoxWarnRele2.Location = New System.Drawing.Point(264, 46)
        Me.CheckBoxWarnRele2.Name = "CheckBoxWarnRele2"
        Me.CheckBoxWarnRele2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxWarnRele2.TabIndex = 23
        Me.CheckBoxWarnRele2.UseVisualStyleBackColor = True
        '
        'CheckBoxOkRele2
        '
        Me.CheckBoxOkRele2.AutoSize = True
        Me.CheckBoxOkRele2.Location = New System.Drawing.Point(264, 74)
        Me.CheckBoxOkRele2.Name = "CheckBoxOkRele2"
        Me.CheckBoxOkRele2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOkRele2.TabIndex = 24
        Me.CheckBoxOkRele2.UseVisualStyleBackColor = True
        '
        'CheckBoxOkRele3
        '
        Me.CheckBoxOkRele3.AutoSize = True
        Me.CheckBoxOkRele3.Location = New System.Drawing.Point(315, 74)
        Me.CheckBoxOkRele3.Name = "CheckBoxOkRele3"
        Me.CheckBoxOkRele3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxOkRele3.TabIndex = 25
        Me.CheckBoxOkRele3.UseVisualStyleBackColor = True
        '
        'CheckBoxAlarmRele3
        '
        Me.CheckBoxAlarmRele3.AutoSize = True
        Me.CheckBoxAlarmRele3.Location = New System.Drawing.Point(315, 23)
        Me.CheckBoxAlarmRele3.Name = "CheckBoxAlarmRele3"
        Me.CheckBoxAlarmRele3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxAlarmRele3.TabIndex = 26
        Me.CheckBoxAlarmRele3.UseVisualStyleBackColor = True
        '
        'CheckBoxWarnRele3
        '
        Me.CheckBoxWarnRele3.AutoSize = True
        Me.CheckBoxWarnRele3.Location = New System.Drawing.Point(315, 46)
        Me.CheckBoxWarnRele3.Name = "CheckBoxWarnRele3"
        Me.CheckBoxWarnRele3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxWarnRele3.TabIndex = 27
        Me.CheckBoxWarnRele3.UseVisualStyleBackColor = True
        '
        'LabelBeep
        '
        Me.LabelBeep.AutoSize = True
        Me.LabelBeep.Location = New System.Drawing.Point(9, 6)
        Me.LabelBeep.Name = "LabelBeep"
        Me.LabelBeep.Size = New System.Drawing.Size(32, 13)
        Me.LabelBeep.TabIndex = 1
        Me.LabelBeep.Text = "Beep"
        '
        'GroupBoxCamerasSettings
        '
        Me.GroupBoxCamerasSettings.Controls.Add(Me.labelCameraFrontLeft)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.labelCameraFrontCenterLeft)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextboxCameraRearRight)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.labelCameraFrontCenterRight)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextBoxCameraRCR)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.labelCameraFrontRight)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextBoxCameraRCL)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.LabelCameraMirrorRear)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextBoxCameraRL)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.LabelCameraMirrorFront)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.labelCameraRearRight)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.LabelCameraRearLeft)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.labelCameraRearCenterRight)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.labelCameraRearCenterLeft)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.CheckBoxMirrorFrontCamera)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextBoxCameraFL)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.CheckBoxMirrorRearCamera)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextBoxCameraFCL)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextBoxCameraFR)
        Me.GroupBoxCamerasSettings.Controls.Add(Me.TextBoxCameraFCR)
        Me.GroupBoxCamerasSettings.Location = New System.Drawing.Point(15, 53)
        Me.GroupBoxCamerasSettings.Name = "GroupBoxCamerasSettings"
        Me.GroupBoxCamerasSettings.Size = New System.Drawing.Size(273, 319)
        Me.GroupBoxCamerasSettings.TabIndex = 22
        Me.GroupBoxCamerasSettings.TabStop = False
        Me.GroupBoxCamerasSettings.Text = "Cameras settings"
        '
        'labelCameraFrontLeft
        '
        Me.labelCameraFrontLeft.AutoSize = True
        Me.labelCameraFrontLeft.Location = New System.Drawing.Point(11, 32)
        Me.labelCameraFrontLeft.Name = "labelCameraFrontLeft"
        Me.labelCameraFrontLeft.Size = New System.Drawing.Size(76, 13)
        Me.labelCameraFrontLeft.TabIndex = 2
        Me.labelCameraFrontLeft.Text = "Font-Left serial"
        '
        'labelCameraFrontCenterLeft
        '
        Me.labelCameraFrontCenterLeft.AutoSize = True
        Me.labelCameraFrontCenterLeft.Location = New System.Drawing.Point(11, 62)
        Me.labelCameraFrontCenterLeft.Name = "labelCameraFrontCenterLeft"
        Me.labelCameraFrontCenterLeft.Size = New System.Drawing.Size(113, 13)
        Me.labelCameraFrontCenterLeft.TabIndex = 3
        Me.labelCameraFrontCenterLeft.Text = "Front-Center-Left serial"
        '
        'TextboxCameraRearRight
        '
        Me.TextboxCameraRearRight.Location = New System.Drawing.Point(147, 270)
        Me.TextboxCameraRearRight.Name = "TextboxCameraRearRight"
        Me.TextboxCameraRearRight.Size = New System.Drawing.Size(120, 20)
        Me.TextboxCameraRearRight.TabIndex = 20
        '
        'labelCameraFrontCenterRight
        '
        Me.labelCameraFrontCenterRight.AutoSize = True
        Me.labelCameraFrontCenterRight.Location = New System.Drawing.Point(11, 94)
        Me.labelCameraFrontCenterRight.Name = "labelCameraFrontCenterRight"
        Me.labelCameraFrontCenterRight.Size = New System.Drawing.Size(120, 13)
        Me.labelCameraFrontCenterRight.TabIndex = 4
        Me.labelCameraFrontCenterRight.Text = "Front-Center-Right serial"
        '
        'TextBoxCameraRCR
        '
        Me.TextBoxCameraRCR.Location = New System.Drawing.Point(147, 238)
        Me.TextBoxCameraRCR.Name = "TextBoxCameraRCR"
        Me.TextBoxCameraRCR.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxCameraRCR.TabIndex = 19
        '
        'labelCameraFrontRight
        '
        Me.labelCameraFrontRight.AutoSize = True
        Me.labelCameraFrontRight.Location = New System.Drawing.Point(11, 123)
        Me.labelCameraFrontRight.Name = "labelCameraFrontRight"
        Me.labelCameraFrontRight.Size = New System.Drawing.Size(86, 13)
        Me.labelCameraFrontRight.TabIndex = 5
        Me.labelCameraFrontRight.Text = "Front-Right serial"
        '
        'TextBoxCameraRCL
        '
        Me.TextBoxCameraRCL.Location = New System.Drawing.Point(148, 208)
        Me.TextBoxCameraRCL.Name = "TextBoxCameraRCL"
        Me.TextBoxCameraRCL.Size = New System.Drawing.Size(119, 20)
        Me.TextBoxCameraRCL.TabIndex = 18
        '
        'LabelCameraMirrorRear
        '
        Me.LabelCameraMirrorRear.AutoSize = True
        Me.LabelCameraMirrorRear.Location = New System.Drawing.Point(11, 298)
        Me.LabelCameraMirrorRear.Name = "LabelCameraMirrorRear"
        Me.LabelCameraMirrorRear.Size = New System.Drawing.Size(86, 13)
        Me.LabelCameraMirrorRear.TabIndex = 6
        Me.LabelCameraMirrorRear.Text = "Mirror-Rear serial"
        '
        'TextBoxCameraRL
        '
        Me.TextBoxCameraRL.Location = New System.Drawing.Point(148, 178)
        Me.TextBoxCameraRL.Name = "TextBoxCameraRL"
        Me.TextBoxCameraRL.Size = New System.Drawing.Size(119, 20)
        Me.TextBoxCameraRL.TabIndex = 17
        '
        'LabelCameraMirrorFront
        '
        Me.LabelCameraMirrorFront.AutoSize = True
        Me.LabelCameraMirrorFront.Location = New System.Drawing.Point(11, 152)
        Me.LabelCameraMirrorFront.Name = "LabelCameraMirrorFront"
        Me.LabelCameraMirrorFront.Size = New System.Drawing.Size(101, 13)
        Me.LabelCameraMirrorFront.TabIndex = 6
        Me.LabelCameraMirrorFront.Text = "Mirror-Front enabled"
        '
        'labelCameraRearRight
        '
        Me.labelCameraRearRight.AutoSize = True
        Me.labelCameraRearRight.Location = New System.Drawing.Point(11, 270)
        Me.labelCameraRearRight.Name = "labelCameraRearRight"
        Me.labelCameraRearRight.Size = New System.Drawing.Size(85, 13)
        Me.labelCameraRearRight.TabIndex = 15
        Me.labelCameraRearRight.Text = "Rear-Right serial"
        '
        'LabelCameraRearLeft
        '
        Me.LabelCameraRearLeft.AutoSize = True
        Me.LabelCameraRearLeft.Location = New System.Drawing.Point(11, 181)
        Me.LabelCameraRearLeft.Name = "LabelCameraRearLeft"
        Me.LabelCameraRearLeft.Size = New System.Drawing.Size(78, 13)
        Me.LabelCameraRearLeft.TabIndex = 7
        Me.LabelCameraRearLeft.Text = "Rear-Left serial"
        '
        'labelCameraRearCenterRight
        '
        Me.labelCameraRearCenterRight.AutoSize = True
        Me.labelCameraRearCenterRight.Location = New System.Drawing.Point(11, 241)
        Me.labelCameraRearCenterRight.Name = "labelCameraRearCenterRight"
        Me.labelCameraRearCenterRight.Size = New System.Drawing.Size(119, 13)
        Me.labelCameraRearCenterRight.TabIndex = 14
        Me.labelCameraRearCenterRight.Text = "Rear-Center-Right serial"
        '
        'labelCameraRearCenterLeft
        '
        Me.labelCameraRearCenterLeft.AutoSize = True
        Me.labelCameraRearCenterLeft.Location = New System.Drawing.Point(11, 211)
        Me.labelCameraRearCenterLeft.Name = "labelCameraRearCenterLeft"
        Me.labelCameraRearCenterLeft.Size = New System.Drawing.Size(112, 13)
        Me.labelCameraRearCenterLeft.TabIndex = 8
        Me.labelCameraRearCenterLeft.Text = "Rear-Center-Left serial"
        '
        'CheckBoxMirrorFrontCamera
        '
        Me.CheckBoxMirrorFrontCamera.AutoSize = True
        Me.CheckBoxMirrorFrontCamera.Location = New System.Drawing.Point(147, 153)
        Me.CheckBoxMirrorFrontCamera.Name = "CheckBoxMirrorFrontCamera"
        Me.CheckBoxMirrorFrontCamera.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMirrorFrontCamera.TabIndex = 13
        Me.CheckBoxMirrorFrontCamera.UseVisualStyleBackColor = True
        '
        'TextBoxCameraFL
        '
        Me.TextBoxCameraFL.Location = New System.Drawing.Point(148, 27)
        Me.TextBoxCameraFL.Name = "TextBoxCameraFL"
        Me.TextBoxCameraFL.Size = New System.Drawing.Size(119, 20)
        Me.TextBoxCameraFL.TabIndex = 9
        '
        'CheckBoxMirrorRearCamera
        '
        Me.CheckBoxMirrorRearCamera.AutoSize = True
        Me.CheckBoxMirrorRearCamera.Location = New System.Drawing.Point(147, 298)
        Me.CheckBoxMirrorRearCamera.Name = "CheckBoxMirrorRearCamera"
        Me.CheckBoxMirrorRearCamera.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMirrorRearCamera.TabIndex = 13
        Me.CheckBoxMirrorRearCamera.UseVisualStyleBackColor = True
        '
        'TextBoxCameraFCL
        '
        Me.TextBoxCameraFCL.Location = New System.Drawing.Point(148, 59)
        Me.TextBoxCameraFCL.Name = "TextBoxCameraFCL"
        Me.TextBoxCameraFCL.Size = New System.Drawing.Size(119, 20)
        Me.TextBoxCameraFCL.TabIndex = 10
        '
        'TextBoxCameraFR
        '
        Me.TextBoxCameraFR.Location = New System.Drawing.Point(148, 121)
        Me.TextBoxCameraFR.Name = "TextBoxCameraFR"
        Me.TextBoxCameraFR.Size = New System.Drawing.Size(119, 20)
        Me.TextBoxCameraFR.TabIndex = 12
        '
        'TextBoxCameraFCR
        '
        Me.TextBoxCameraFCR.Location = New System.Drawing.Point(148, 91)
        Me.TextBoxCameraFCR.Name = "TextBoxCameraFCR"
        Me.TextBoxCameraFCR.Size = New System.Drawing.Size(119, 20)
        Me.TextBoxCameraFCR.TabIndex = 11
        '
        'CheckBoxSystemWithETS
        '
        Me.CheckBoxSystemWithETS.AutoSize = True
        Me.CheckBoxSystemWithETS.Location = New System.Drawing.Point(316, 61)
        Me.CheckBoxSystemWithETS.Name = "CheckBoxSystemWithETS"
        Me.CheckBoxSystemWithETS.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxSystemWithETS.TabIndex = 21
        Me.CheckBoxSystemWithETS.Text = "System with ETS"
        Me.CheckBoxSystemWithETS.UseVisualStyleBackColor = True
        '
        'LabelAdvanced
        '
        Me.LabelAdvanced.AutoSize = True
        Me.LabelAdvanced.Location = New System.Drawing.Point(12, 16)
        Me.LabelAdvanced.Name = "LabelAdvanced"
        Me.LabelAdvanced.Size = New System.Drawing.Size(56, 13)
        Me.LabelAdvanced.TabIndex = 1
        Me.LabelAdvanced.Text = "Advanced"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 455)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "KiwiEye Configurator"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelNormal.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPagePerson.ResumeLayout(False)
        Me.TabPagePerson.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageForklift.ResumeLayout(False)
        Me.TabPageForklift.PerformLayout()
        Me.TabPageCodeSign.ResumeLayout(False)
        Me.TabPageCodeSign.PerformLayout()
        Me.PanelAdvanced.ResumeLayout(False)
        Me.PanelAdvanced.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBoxCamerasSettings.ResumeLayout(False)
        Me.GroupBoxCamerasSettings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBoxAdvanced As CheckBox
    Friend WithEvents ButtonLoad As Button
    Friend WithEvents ButtonConnect As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents PanelAdvanced As Panel
    Friend WithEvents LabelAdvanced As Label
    Friend WithEvents TextBoxCameraFR As TextBox
    Friend WithEvents TextBoxCameraFCR As TextBox
    Friend WithEvents TextBoxCameraFCL As TextBox
    Friend WithEvents TextBoxCameraFL As TextBox
    Friend WithEvents labelCameraRearCenterLeft As Label
    Friend WithEvents LabelCameraRearLeft As Label
    Friend WithEvents LabelCameraMirrorFront As Label
    Friend WithEvents LabelCameraMirrorRear As Label
    Friend WithEvents labelCameraFrontRight As Label
    Friend WithEvents labelCameraFrontCenterRight As Label
    Friend WithEvents labelCameraFrontCenterLeft As Label
    Friend WithEvents labelCameraFrontLeft As Label
    Friend WithEvents CheckBoxMirrorFrontCamera As CheckBox
    Friend WithEvents CheckBoxMirrorRearCamera As CheckBox
    Friend WithEvents ButtonSave As Button
    Friend WithEvents labelCameraRearRight As Label
    Friend WithEvents labelCameraRearCenterRight As Label
    Friend WithEvents TextboxCameraRearRight As TextBox
    Friend WithEvents TextBoxCameraRCR As TextBox
    Friend WithEvents TextBoxCameraRCL As TextBox
    Friend WithEvents TextBoxCameraRL As TextBox
    Friend WithEvents ButtonSend As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents GroupBoxCamerasSettings As GroupBox
    Friend WithEvents CheckBoxSystemWithETS As CheckBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CheckBoxAlarmBeep As CheckBox
    Friend WithEvents LabelBeep As Label
    Friend WithEvents LabelRed As Label
    Friend WithEvents LabelYellow As Label
    Friend WithEvents LabelGreen As Label
    Friend WithEvents LabelRele1 As Label
    Friend WithEvents LabelRele2 As Label
    Friend WithEvents LabelRele3 As Label
    Friend WithEvents CheckBoxWarnBeep As CheckBox
    Friend WithEvents CheckBoxOkBeep As CheckBox
    Friend WithEvents CheckBoxAlarmRed As CheckBox
    Friend WithEvents CheckBoxWarnRed As CheckBox
    Friend WithEvents CheckBoxOkRed As CheckBox
    Friend WithEvents CheckBoxAlarmYellow As CheckBox
    Friend WithEvents CheckBoxWarnYellow As CheckBox
    Friend WithEvents CheckBoxOkYellow As CheckBox
    Friend WithEvents CheckBoxAlarmGreen As CheckBox
    Friend WithEvents CheckBoxWarnGreen As CheckBox
    Friend WithEvents CheckBoxOkGreen As CheckBox
    Friend WithEvents CheckBoxAlarmRele1 As CheckBox
    Friend WithEvents CheckBoxWarnRele1 As CheckBox
    Friend WithEvents CheckBoxOkRele1 As CheckBox
    Friend WithEvents CheckBoxAlarmRele2 As CheckBox
    Friend WithEvents CheckBoxWarnRele2 As CheckBox
    Friend WithEvents CheckBoxOkRele2 As CheckBox
    Friend WithEvents CheckBoxOkRele3 As CheckBox
    Friend WithEvents CheckBoxAlarmRele3 As CheckBox
    Friend WithEvents CheckBoxWarnRele3 As CheckBox
    Friend WithEvents ComboBoxKeyInput As ComboBox
    Friend WithEvents LabelKeyInput As Label
    Friend WithEvents LabelBackwardInput As Label
    Friend WithEvents ComboBoxBackwardInput As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ScreenFormatLabel As Label
    Friend WithEvents ComboBoxScreenFormat As ComboBox
    Friend WithEvents PanelNormal As Panel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPagePerson As TabPage
    Friend WithEvents TextBoxDetectionThreshold As TextBox
    Friend WithEvents LabelThresholdDetection As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents LabelAllarmeRear As Label
    Friend WithEvents LabelWarningFront As Label
    Friend WithEvents LabelWarningRear As Label
    Friend WithEvents TextBoxNormalTAR As TextBox
    Friend WithEvents TextBoxNormalTWR As TextBox
    Friend WithEvents TextBoxNormalTAF As TextBox
    Friend WithEvents TextBoxNormalTWF As TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents TabPageForklift As TabPage
    Friend WithEvents TabPageCodeSign As TabPage
    Friend WithEvents TextBoxDetectionThresholdForklift As TextBox
    Friend WithEvents LabelDetectionThresholdForklift As Label
    Friend WithEvents LabelAlarmFrontForklift As Label
    Friend WithEvents LabelAlarmRearForklft As Label
    Friend WithEvents LabelWarningFrontForklift As Label
    Friend WithEvents LabelWarningRearForklift As Label
    Friend WithEvents TextBoxAlarmRearForklift As TextBox
    Friend WithEvents TextBoxWarningRearForklift As TextBox
    Friend WithEvents TextBoxAlarmFrontForklift As TextBox
    Friend WithEvents TextBoxWarningFrontForklift As TextBox
    Friend WithEvents TextBoxDetectionThresholdSign As TextBox
    Friend WithEvents LabelDetectionThresholdSign As Label
    Friend WithEvents LabelAlarmFrontSign As Label
    Friend WithEvents LabelAlarmRearSign As Label
    Friend WithEvents LabelWarningFrontSign As Label
    Friend WithEvents LabelWarningRearSign As Label
    Friend WithEvents TextBoxAlarmRearSign As TextBox
    Friend WithEvents TextBoxWarningRearSign As TextBox
    Friend WithEvents TextBoxAlarmFrontSign As TextBox
    Friend WithEvents TextBoxWarningFrontSign As TextBox
    Friend WithEvents CheckBoxForkliftDetection As CheckBox
    Friend WithEvents CheckBoxSignDetection As CheckBox
End Class
