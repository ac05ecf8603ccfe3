Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.BtnHangUp = New System.Windows.Forms.Button()
        Me.BtnDial = New System.Windows.Forms.Button()
        Me.BtnDialPadNo = New System.Windows.Forms.Button()
        Me.ListIncomingCallIds = New System.Windows.Forms.ListBox()
        Me.ListIncomingCall = New System.Windows.Forms.ListBox()
        Me.CheckPlayRingTone = New System.Windows.Forms.CheckBox()
        Me.BtnDialPad0 = New System.Windows.Forms.Button()
        Me.BtnDialPadStar = New System.Windows.Forms.Button()
        Me.BtnDialPad9 = New System.Windows.Forms.Button()
        Me.BtnReject = New System.Windows.Forms.Button()
        Me.BtnAccept = New System.Windows.Forms.Button()
        Me.CheckSpkMute = New System.Windows.Forms.CheckBox()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BtnClearLog = New System.Windows.Forms.Button()
        Me.EditPhoneNo = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListStatusLog = New System.Windows.Forms.ListBox()
        Me.BtnOnline = New System.Windows.Forms.Button()
        Me.CheckMuteMic = New System.Windows.Forms.CheckBox()
        Me.BtnSaveToWaveFile = New System.Windows.Forms.Button()
        Me.Frame8 = New System.Windows.Forms.GroupBox()
        Me.SliderMicVol = New System.Windows.Forms.TrackBar()
        Me.MicProgBar = New System.Windows.Forms.ProgressBar()
        Me.SpkProgBar = New System.Windows.Forms.ProgressBar()
        Me.SliderSpkVol = New System.Windows.Forms.TrackBar()
        Me.LabelSpeakerVol = New System.Windows.Forms.Label()
        Me.LabelMicVol = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.CheckCaptureSoundDevice = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EditAccountDisplayName = New System.Windows.Forms.TextBox()
        Me.EditTotalLine = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.EditAccountSIPProxy = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckRegisterToProxy = New System.Windows.Forms.CheckBox()
        Me.EditAccountAuthLogin = New System.Windows.Forms.TextBox()
        Me.EditAccountAuthPassword = New System.Windows.Forms.TextBox()
        Me.EditAccountDomain = New System.Windows.Forms.TextBox()
        Me.EditAccountUserName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BtnDialPad8 = New System.Windows.Forms.Button()
        Me.BtnDialPad7 = New System.Windows.Forms.Button()
        Me.BtnDialPad6 = New System.Windows.Forms.Button()
        Me.BtnDialPad5 = New System.Windows.Forms.Button()
        Me.BtnDialPad4 = New System.Windows.Forms.Button()
        Me.BtnDialPad3 = New System.Windows.Forms.Button()
        Me.BtnDialPad2 = New System.Windows.Forms.Button()
        Me.BtnDialPad1 = New System.Windows.Forms.Button()
        Me.EditSaveFileName = New System.Windows.Forms.TextBox()
        Me.BtnTransferCall = New System.Windows.Forms.Button()
        Me.BtnPlayPause = New System.Windows.Forms.Button()
        Me.BtnPlayStop = New System.Windows.Forms.Button()
        Me.EditTransferPhoneNo = New System.Windows.Forms.TextBox()
        Me.Frame10 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnPlayForward = New System.Windows.Forms.Button()
        Me.BtnPlayRewind = New System.Windows.Forms.Button()
        Me.BtnStartPlay = New System.Windows.Forms.Button()
        Me.EditPlayFileName = New System.Windows.Forms.TextBox()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.BtnSetPlayFile = New System.Windows.Forms.Button()
        Me.CheckPlayListen = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckStartRecording = New System.Windows.Forms.CheckBox()
        Me.ComboAudioIn = New System.Windows.Forms.ComboBox()
        Me.ComboAudioOut = New System.Windows.Forms.ComboBox()
        Me.Frame11 = New System.Windows.Forms.GroupBox()
        Me.ListLines = New System.Windows.Forms.ListBox()
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.CheckForceInbandDTMF = New System.Windows.Forms.CheckBox()
        Me.CheckAGC = New System.Windows.Forms.CheckBox()
        Me.CheckDisturb = New System.Windows.Forms.CheckBox()
        Me.CheckMicBoost = New System.Windows.Forms.CheckBox()
        Me.CheckEchoCancel = New System.Windows.Forms.CheckBox()
        Me.CheckG711A = New System.Windows.Forms.CheckBox()
        Me.CheckiLBC = New System.Windows.Forms.CheckBox()
        Me.CheckGSM610 = New System.Windows.Forms.CheckBox()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.BtnResetRecordingBuffer = New System.Windows.Forms.Button()
        Me.TimerTick = New System.Windows.Forms.Timer(Me.components)
        Me.Frame7 = New System.Windows.Forms.GroupBox()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.CheckG729 = New System.Windows.Forms.CheckBox()
        Me.CheckG711U = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckForwardCall = New System.Windows.Forms.CheckBox()
        Me.EditForwardCallPhoneNo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ZalvinorSIPUserAgentOCX = New AxMiriTra.AxZalvinorSIPUserAgentOCX()
        Me.CheckPlayDialTone = New System.Windows.Forms.CheckBox()
        Me.Frame16 = New System.Windows.Forms.GroupBox()
        Me.CheckAllowSpeakConf = New System.Windows.Forms.CheckBox()
        Me.CheckAllowListenConf = New System.Windows.Forms.CheckBox()
        Me.CheckStartConf = New System.Windows.Forms.CheckBox()
        Me.Frame17 = New System.Windows.Forms.GroupBox()
        Me.CheckMuteLineMIC = New System.Windows.Forms.CheckBox()
        Me.CheckMuteLineSPK = New System.Windows.Forms.CheckBox()
        Me.CheckLeftSpkListen = New System.Windows.Forms.CheckBox()
        Me.CheckRightSpkListen = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboConsultLineB = New System.Windows.Forms.ComboBox()
        Me.ComboConsultLineA = New System.Windows.Forms.ComboBox()
        Me.BtnConsultTransfer = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioVCChipmunk = New System.Windows.Forms.RadioButton()
        Me.RadioVCHelium = New System.Windows.Forms.RadioButton()
        Me.RadioVCHouseHold = New System.Windows.Forms.RadioButton()
        Me.RadioVCGrandpa = New System.Windows.Forms.RadioButton()
        Me.RadioVCTeen = New System.Windows.Forms.RadioButton()
        Me.RadioVCNormal = New System.Windows.Forms.RadioButton()
        Me.Frame15 = New System.Windows.Forms.GroupBox()
        Me.ComboMyChatStatus = New System.Windows.Forms.ComboBox()
        Me.BtnAddChatContact = New System.Windows.Forms.Button()
        Me.BtnRemoveChatContact = New System.Windows.Forms.Button()
        Me.EditChatContact = New System.Windows.Forms.TextBox()
        Me.ListChatContact = New System.Windows.Forms.ListBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Frame14 = New System.Windows.Forms.GroupBox()
        Me.EditSendChatMsg = New System.Windows.Forms.TextBox()
        Me.EditSendChatUserName = New System.Windows.Forms.TextBox()
        Me.BtnSendChatMsg = New System.Windows.Forms.Button()
        Me.ListChatMsg = New System.Windows.Forms.ListBox()
        Me.LabelChatTyping = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.startupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.getipPush = New System.Windows.Forms.Button()
        Me.PingCmd = New System.Windows.Forms.Button()
        Me.controlCmd = New System.Windows.Forms.Button()
        Me.audioDevices = New System.Windows.Forms.Button()
        Me.SpeedTestCmd = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Frame3.SuspendLayout()
        Me.Frame8.SuspendLayout()
        CType(Me.SliderMicVol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SliderSpkVol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ZalvinorSIPUserAgentOCX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame16.SuspendLayout()
        Me.Frame17.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Frame15.SuspendLayout()
        Me.Frame14.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnHangUp
        '
        Me.BtnHangUp.BackColor = System.Drawing.SystemColors.Control
        Me.BtnHangUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnHangUp.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHangUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHangUp.Location = New System.Drawing.Point(215, 433)
        Me.BtnHangUp.Name = "BtnHangUp"
        Me.BtnHangUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnHangUp.Size = New System.Drawing.Size(73, 25)
        Me.BtnHangUp.TabIndex = 17
        Me.BtnHangUp.Text = "HangUp"
        Me.BtnHangUp.UseVisualStyleBackColor = False
        Me.BtnHangUp.Visible = False
        '
        'BtnDial
        '
        Me.BtnDial.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDial.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDial.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDial.Location = New System.Drawing.Point(134, 433)
        Me.BtnDial.Name = "BtnDial"
        Me.BtnDial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDial.Size = New System.Drawing.Size(73, 25)
        Me.BtnDial.TabIndex = 16
        Me.BtnDial.Text = "Dial"
        Me.BtnDial.UseVisualStyleBackColor = False
        Me.BtnDial.Visible = False
        '
        'BtnDialPadNo
        '
        Me.BtnDialPadNo.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPadNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPadNo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPadNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPadNo.Location = New System.Drawing.Point(566, 139)
        Me.BtnDialPadNo.Name = "BtnDialPadNo"
        Me.BtnDialPadNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPadNo.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPadNo.TabIndex = 14
        Me.BtnDialPadNo.Text = "#"
        Me.BtnDialPadNo.UseVisualStyleBackColor = False
        '
        'ListIncomingCallIds
        '
        Me.ListIncomingCallIds.BackColor = System.Drawing.SystemColors.Window
        Me.ListIncomingCallIds.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListIncomingCallIds.Enabled = False
        Me.ListIncomingCallIds.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListIncomingCallIds.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListIncomingCallIds.Location = New System.Drawing.Point(133, 97)
        Me.ListIncomingCallIds.Name = "ListIncomingCallIds"
        Me.ListIncomingCallIds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListIncomingCallIds.Size = New System.Drawing.Size(45, 17)
        Me.ListIncomingCallIds.TabIndex = 71
        Me.ListIncomingCallIds.Visible = False
        '
        'ListIncomingCall
        '
        Me.ListIncomingCall.BackColor = System.Drawing.SystemColors.Window
        Me.ListIncomingCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListIncomingCall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListIncomingCall.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListIncomingCall.Location = New System.Drawing.Point(7, 20)
        Me.ListIncomingCall.Name = "ListIncomingCall"
        Me.ListIncomingCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListIncomingCall.Size = New System.Drawing.Size(200, 69)
        Me.ListIncomingCall.TabIndex = 0
        '
        'CheckPlayRingTone
        '
        Me.CheckPlayRingTone.BackColor = System.Drawing.SystemColors.Control
        Me.CheckPlayRingTone.Checked = True
        Me.CheckPlayRingTone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPlayRingTone.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckPlayRingTone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckPlayRingTone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckPlayRingTone.Location = New System.Drawing.Point(7, 98)
        Me.CheckPlayRingTone.Name = "CheckPlayRingTone"
        Me.CheckPlayRingTone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckPlayRingTone.Size = New System.Drawing.Size(119, 17)
        Me.CheckPlayRingTone.TabIndex = 1
        Me.CheckPlayRingTone.Text = "Play ringtone"
        Me.CheckPlayRingTone.UseVisualStyleBackColor = False
        '
        'BtnDialPad0
        '
        Me.BtnDialPad0.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad0.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad0.Location = New System.Drawing.Point(486, 139)
        Me.BtnDialPad0.Name = "BtnDialPad0"
        Me.BtnDialPad0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad0.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad0.TabIndex = 13
        Me.BtnDialPad0.Text = "0"
        Me.BtnDialPad0.UseVisualStyleBackColor = False
        '
        'BtnDialPadStar
        '
        Me.BtnDialPadStar.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPadStar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPadStar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPadStar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPadStar.Location = New System.Drawing.Point(407, 139)
        Me.BtnDialPadStar.Name = "BtnDialPadStar"
        Me.BtnDialPadStar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPadStar.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPadStar.TabIndex = 12
        Me.BtnDialPadStar.Text = "*"
        Me.BtnDialPadStar.UseVisualStyleBackColor = False
        '
        'BtnDialPad9
        '
        Me.BtnDialPad9.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad9.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad9.Location = New System.Drawing.Point(566, 104)
        Me.BtnDialPad9.Name = "BtnDialPad9"
        Me.BtnDialPad9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad9.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad9.TabIndex = 11
        Me.BtnDialPad9.Text = "9"
        Me.BtnDialPad9.UseVisualStyleBackColor = False
        '
        'BtnReject
        '
        Me.BtnReject.BackColor = System.Drawing.SystemColors.Control
        Me.BtnReject.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnReject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReject.Location = New System.Drawing.Point(113, 120)
        Me.BtnReject.Name = "BtnReject"
        Me.BtnReject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnReject.Size = New System.Drawing.Size(101, 32)
        Me.BtnReject.TabIndex = 3
        Me.BtnReject.Text = "Reject"
        Me.BtnReject.UseVisualStyleBackColor = False
        '
        'BtnAccept
        '
        Me.BtnAccept.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAccept.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAccept.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAccept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAccept.Location = New System.Drawing.Point(7, 119)
        Me.BtnAccept.Name = "BtnAccept"
        Me.BtnAccept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAccept.Size = New System.Drawing.Size(101, 32)
        Me.BtnAccept.TabIndex = 2
        Me.BtnAccept.Text = "Accept"
        Me.BtnAccept.UseVisualStyleBackColor = False
        '
        'CheckSpkMute
        '
        Me.CheckSpkMute.BackColor = System.Drawing.SystemColors.Control
        Me.CheckSpkMute.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckSpkMute.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSpkMute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckSpkMute.Location = New System.Drawing.Point(187, 16)
        Me.CheckSpkMute.Name = "CheckSpkMute"
        Me.CheckSpkMute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckSpkMute.Size = New System.Drawing.Size(62, 17)
        Me.CheckSpkMute.TabIndex = 0
        Me.CheckSpkMute.Text = "Mute"
        Me.CheckSpkMute.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.White
        Me.Frame3.Controls.Add(Me.Label20)
        Me.Frame3.Controls.Add(Me.Label16)
        Me.Frame3.Controls.Add(Me.Label11)
        Me.Frame3.Controls.Add(Me.BtnHangUp)
        Me.Frame3.Controls.Add(Me.BtnClearLog)
        Me.Frame3.Controls.Add(Me.EditPhoneNo)
        Me.Frame3.Controls.Add(Me.TextBox1)
        Me.Frame3.Controls.Add(Me.BtnDial)
        Me.Frame3.Controls.Add(Me.ListStatusLog)
        Me.Frame3.Controls.Add(Me.BtnOnline)
        Me.Frame3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(7, 6)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(295, 461)
        Me.Frame3.TabIndex = 25
        Me.Frame3.TabStop = False
        Me.Frame3.Text = " Status Log "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(232, 403)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 16)
        Me.Label20.TabIndex = 178
        Me.Label20.Text = "30"
        Me.Label20.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(7, 417)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(118, 17)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "10 digit # to call:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(115, 369)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(50, 17)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Code#"
        '
        'BtnClearLog
        '
        Me.BtnClearLog.BackColor = System.Drawing.SystemColors.Control
        Me.BtnClearLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnClearLog.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearLog.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnClearLog.Location = New System.Drawing.Point(7, 374)
        Me.BtnClearLog.Name = "BtnClearLog"
        Me.BtnClearLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnClearLog.Size = New System.Drawing.Size(94, 24)
        Me.BtnClearLog.TabIndex = 1
        Me.BtnClearLog.Text = "Clear"
        Me.BtnClearLog.UseVisualStyleBackColor = False
        '
        'EditPhoneNo
        '
        Me.EditPhoneNo.AcceptsReturn = True
        Me.EditPhoneNo.BackColor = System.Drawing.SystemColors.Window
        Me.EditPhoneNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EditPhoneNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditPhoneNo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditPhoneNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditPhoneNo.Location = New System.Drawing.Point(7, 436)
        Me.EditPhoneNo.MaxLength = 0
        Me.EditPhoneNo.Name = "EditPhoneNo"
        Me.EditPhoneNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditPhoneNo.Size = New System.Drawing.Size(117, 20)
        Me.EditPhoneNo.TabIndex = 2
        Me.EditPhoneNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(108, 389)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.Size = New System.Drawing.Size(70, 21)
        Me.TextBox1.TabIndex = 26
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListStatusLog
        '
        Me.ListStatusLog.BackColor = System.Drawing.SystemColors.Window
        Me.ListStatusLog.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListStatusLog.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListStatusLog.ForeColor = System.Drawing.Color.Navy
        Me.ListStatusLog.ItemHeight = 14
        Me.ListStatusLog.Location = New System.Drawing.Point(5, 14)
        Me.ListStatusLog.Name = "ListStatusLog"
        Me.ListStatusLog.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListStatusLog.Size = New System.Drawing.Size(283, 354)
        Me.ListStatusLog.TabIndex = 0
        '
        'BtnOnline
        '
        Me.BtnOnline.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOnline.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnOnline.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOnline.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnOnline.Location = New System.Drawing.Point(187, 373)
        Me.BtnOnline.Name = "BtnOnline"
        Me.BtnOnline.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnOnline.Size = New System.Drawing.Size(101, 23)
        Me.BtnOnline.TabIndex = 9
        Me.BtnOnline.Text = "Offline"
        Me.BtnOnline.UseVisualStyleBackColor = False
        '
        'CheckMuteMic
        '
        Me.CheckMuteMic.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMuteMic.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMuteMic.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMuteMic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMuteMic.Location = New System.Drawing.Point(187, 77)
        Me.CheckMuteMic.Name = "CheckMuteMic"
        Me.CheckMuteMic.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMuteMic.Size = New System.Drawing.Size(62, 17)
        Me.CheckMuteMic.TabIndex = 3
        Me.CheckMuteMic.Text = "Mute"
        Me.CheckMuteMic.UseVisualStyleBackColor = False
        '
        'BtnSaveToWaveFile
        '
        Me.BtnSaveToWaveFile.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSaveToWaveFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSaveToWaveFile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveToWaveFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSaveToWaveFile.Location = New System.Drawing.Point(177, 62)
        Me.BtnSaveToWaveFile.Name = "BtnSaveToWaveFile"
        Me.BtnSaveToWaveFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSaveToWaveFile.Size = New System.Drawing.Size(57, 33)
        Me.BtnSaveToWaveFile.TabIndex = 3
        Me.BtnSaveToWaveFile.Text = "Save"
        Me.BtnSaveToWaveFile.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.SliderMicVol)
        Me.Frame8.Controls.Add(Me.MicProgBar)
        Me.Frame8.Controls.Add(Me.SpkProgBar)
        Me.Frame8.Controls.Add(Me.SliderSpkVol)
        Me.Frame8.Controls.Add(Me.CheckSpkMute)
        Me.Frame8.Controls.Add(Me.CheckMuteMic)
        Me.Frame8.Controls.Add(Me.LabelSpeakerVol)
        Me.Frame8.Controls.Add(Me.LabelMicVol)
        Me.Frame8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(757, 663)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(262, 146)
        Me.Frame8.TabIndex = 26
        Me.Frame8.TabStop = False
        Me.Frame8.Text = " Volume"
        '
        'SliderMicVol
        '
        Me.SliderMicVol.AutoSize = False
        Me.SliderMicVol.Location = New System.Drawing.Point(23, 96)
        Me.SliderMicVol.Name = "SliderMicVol"
        Me.SliderMicVol.Size = New System.Drawing.Size(216, 21)
        Me.SliderMicVol.TabIndex = 4
        Me.SliderMicVol.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'MicProgBar
        '
        Me.MicProgBar.Location = New System.Drawing.Point(30, 118)
        Me.MicProgBar.Name = "MicProgBar"
        Me.MicProgBar.Size = New System.Drawing.Size(204, 19)
        Me.MicProgBar.TabIndex = 5
        '
        'SpkProgBar
        '
        Me.SpkProgBar.Location = New System.Drawing.Point(30, 55)
        Me.SpkProgBar.Name = "SpkProgBar"
        Me.SpkProgBar.Size = New System.Drawing.Size(204, 19)
        Me.SpkProgBar.TabIndex = 2
        '
        'SliderSpkVol
        '
        Me.SliderSpkVol.AutoSize = False
        Me.SliderSpkVol.Location = New System.Drawing.Point(23, 35)
        Me.SliderSpkVol.Name = "SliderSpkVol"
        Me.SliderSpkVol.Size = New System.Drawing.Size(216, 21)
        Me.SliderSpkVol.TabIndex = 1
        Me.SliderSpkVol.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'LabelSpeakerVol
        '
        Me.LabelSpeakerVol.BackColor = System.Drawing.SystemColors.Control
        Me.LabelSpeakerVol.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSpeakerVol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSpeakerVol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSpeakerVol.Location = New System.Drawing.Point(9, 16)
        Me.LabelSpeakerVol.Name = "LabelSpeakerVol"
        Me.LabelSpeakerVol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSpeakerVol.Size = New System.Drawing.Size(70, 17)
        Me.LabelSpeakerVol.TabIndex = 32
        Me.LabelSpeakerVol.Text = "Speaker:"
        '
        'LabelMicVol
        '
        Me.LabelMicVol.BackColor = System.Drawing.SystemColors.Control
        Me.LabelMicVol.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMicVol.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMicVol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMicVol.Location = New System.Drawing.Point(9, 77)
        Me.LabelMicVol.Name = "LabelMicVol"
        Me.LabelMicVol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelMicVol.Size = New System.Drawing.Size(94, 17)
        Me.LabelMicVol.TabIndex = 31
        Me.LabelMicVol.Text = "Microphone:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(9, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(78, 17)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "File (.wav)"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.CheckPlayRingTone)
        Me.Frame2.Controls.Add(Me.ListIncomingCallIds)
        Me.Frame2.Controls.Add(Me.ListIncomingCall)
        Me.Frame2.Controls.Add(Me.BtnReject)
        Me.Frame2.Controls.Add(Me.BtnAccept)
        Me.Frame2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(107, 69)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(220, 15)
        Me.Frame2.TabIndex = 20
        Me.Frame2.TabStop = False
        Me.Frame2.Text = " Incoming Call(s) "
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.CheckCaptureSoundDevice)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.EditAccountDisplayName)
        Me.Frame1.Controls.Add(Me.EditTotalLine)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.EditAccountSIPProxy)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.CheckRegisterToProxy)
        Me.Frame1.Controls.Add(Me.EditAccountAuthLogin)
        Me.Frame1.Controls.Add(Me.EditAccountAuthPassword)
        Me.Frame1.Controls.Add(Me.EditAccountDomain)
        Me.Frame1.Controls.Add(Me.EditAccountUserName)
        Me.Frame1.Controls.Add(Me.Label18)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(721, 376)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(218, 41)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = " SIP Account Settings "
        '
        'CheckCaptureSoundDevice
        '
        Me.CheckCaptureSoundDevice.BackColor = System.Drawing.SystemColors.Control
        Me.CheckCaptureSoundDevice.Checked = True
        Me.CheckCaptureSoundDevice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckCaptureSoundDevice.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckCaptureSoundDevice.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckCaptureSoundDevice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckCaptureSoundDevice.Location = New System.Drawing.Point(276, 117)
        Me.CheckCaptureSoundDevice.Name = "CheckCaptureSoundDevice"
        Me.CheckCaptureSoundDevice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckCaptureSoundDevice.Size = New System.Drawing.Size(189, 17)
        Me.CheckCaptureSoundDevice.TabIndex = 8
        Me.CheckCaptureSoundDevice.Text = "Capture Sound Device"
        Me.CheckCaptureSoundDevice.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(45, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "CID"
        '
        'EditAccountDisplayName
        '
        Me.EditAccountDisplayName.AcceptsReturn = True
        Me.EditAccountDisplayName.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountDisplayName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountDisplayName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountDisplayName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountDisplayName.Location = New System.Drawing.Point(68, 12)
        Me.EditAccountDisplayName.MaxLength = 0
        Me.EditAccountDisplayName.Name = "EditAccountDisplayName"
        Me.EditAccountDisplayName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountDisplayName.Size = New System.Drawing.Size(96, 21)
        Me.EditAccountDisplayName.TabIndex = 1
        Me.EditAccountDisplayName.Text = "5550100123"
        '
        'EditTotalLine
        '
        Me.EditTotalLine.AcceptsReturn = True
        Me.EditTotalLine.BackColor = System.Drawing.SystemColors.Window
        Me.EditTotalLine.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditTotalLine.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditTotalLine.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditTotalLine.Location = New System.Drawing.Point(250, 82)
        Me.EditTotalLine.MaxLength = 0
        Me.EditTotalLine.Name = "EditTotalLine"
        Me.EditTotalLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditTotalLine.Size = New System.Drawing.Size(112, 21)
        Me.EditTotalLine.TabIndex = 7
        Me.EditTotalLine.Text = "2"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(250, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(104, 17)
        Me.Label8.TabIndex = 122
        Me.Label8.Text = "Total Lines"
        '
        'EditAccountSIPProxy
        '
        Me.EditAccountSIPProxy.AcceptsReturn = True
        Me.EditAccountSIPProxy.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountSIPProxy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountSIPProxy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountSIPProxy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountSIPProxy.Location = New System.Drawing.Point(7, 236)
        Me.EditAccountSIPProxy.MaxLength = 0
        Me.EditAccountSIPProxy.Name = "EditAccountSIPProxy"
        Me.EditAccountSIPProxy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountSIPProxy.Size = New System.Drawing.Size(200, 21)
        Me.EditAccountSIPProxy.TabIndex = 3
        Me.EditAccountSIPProxy.Text = "pbx.sip-provider.example"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(7, 221)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(85, 17)
        Me.Label7.TabIndex = 119
        Me.Label7.Text = "SIP Proxy"
        '
        'CheckRegisterToProxy
        '
        Me.CheckRegisterToProxy.BackColor = System.Drawing.SystemColors.Control
        Me.CheckRegisterToProxy.Checked = True
        Me.CheckRegisterToProxy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckRegisterToProxy.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckRegisterToProxy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckRegisterToProxy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckRegisterToProxy.Location = New System.Drawing.Point(276, 140)
        Me.CheckRegisterToProxy.Name = "CheckRegisterToProxy"
        Me.CheckRegisterToProxy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckRegisterToProxy.Size = New System.Drawing.Size(178, 17)
        Me.CheckRegisterToProxy.TabIndex = 7
        Me.CheckRegisterToProxy.Text = "Register to SIP Proxy"
        Me.CheckRegisterToProxy.UseVisualStyleBackColor = False
        '
        'EditAccountAuthLogin
        '
        Me.EditAccountAuthLogin.AcceptsReturn = True
        Me.EditAccountAuthLogin.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountAuthLogin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountAuthLogin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountAuthLogin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountAuthLogin.Location = New System.Drawing.Point(3, 111)
        Me.EditAccountAuthLogin.MaxLength = 0
        Me.EditAccountAuthLogin.Name = "EditAccountAuthLogin"
        Me.EditAccountAuthLogin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountAuthLogin.Size = New System.Drawing.Size(112, 21)
        Me.EditAccountAuthLogin.TabIndex = 4
        '
        'EditAccountAuthPassword
        '
        Me.EditAccountAuthPassword.AcceptsReturn = True
        Me.EditAccountAuthPassword.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountAuthPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountAuthPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountAuthPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountAuthPassword.Location = New System.Drawing.Point(7, 153)
        Me.EditAccountAuthPassword.MaxLength = 0
        Me.EditAccountAuthPassword.Name = "EditAccountAuthPassword"
        Me.EditAccountAuthPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountAuthPassword.Size = New System.Drawing.Size(112, 21)
        Me.EditAccountAuthPassword.TabIndex = 5
        '
        'EditAccountDomain
        '
        Me.EditAccountDomain.AcceptsReturn = True
        Me.EditAccountDomain.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountDomain.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountDomain.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountDomain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountDomain.Location = New System.Drawing.Point(7, 197)
        Me.EditAccountDomain.MaxLength = 0
        Me.EditAccountDomain.Name = "EditAccountDomain"
        Me.EditAccountDomain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountDomain.Size = New System.Drawing.Size(200, 21)
        Me.EditAccountDomain.TabIndex = 2
        Me.EditAccountDomain.Text = "pbx.sip-provider.example"
        '
        'EditAccountUserName
        '
        Me.EditAccountUserName.AcceptsReturn = True
        Me.EditAccountUserName.BackColor = System.Drawing.SystemColors.Window
        Me.EditAccountUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditAccountUserName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditAccountUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditAccountUserName.Location = New System.Drawing.Point(3, 76)
        Me.EditAccountUserName.MaxLength = 0
        Me.EditAccountUserName.Name = "EditAccountUserName"
        Me.EditAccountUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditAccountUserName.Size = New System.Drawing.Size(112, 21)
        Me.EditAccountUserName.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(3, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(104, 17)
        Me.Label18.TabIndex = 76
        Me.Label18.Text = "Auth Login"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(7, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(113, 17)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Auth Password"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(85, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Domain"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(86, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "User Name"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(721, 427)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(86, 20)
        Me.Button2.TabIndex = 130
        Me.Button2.Text = "Load INI"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(720, 455)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 20)
        Me.Button1.TabIndex = 129
        Me.Button1.Text = "Save INI"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ProgressTimer
        '
        Me.ProgressTimer.Interval = 20
        '
        'BtnDialPad8
        '
        Me.BtnDialPad8.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad8.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad8.Location = New System.Drawing.Point(486, 104)
        Me.BtnDialPad8.Name = "BtnDialPad8"
        Me.BtnDialPad8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad8.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad8.TabIndex = 10
        Me.BtnDialPad8.Text = "8"
        Me.BtnDialPad8.UseVisualStyleBackColor = False
        '
        'BtnDialPad7
        '
        Me.BtnDialPad7.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad7.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad7.Location = New System.Drawing.Point(407, 104)
        Me.BtnDialPad7.Name = "BtnDialPad7"
        Me.BtnDialPad7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad7.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad7.TabIndex = 9
        Me.BtnDialPad7.Text = "7"
        Me.BtnDialPad7.UseVisualStyleBackColor = False
        '
        'BtnDialPad6
        '
        Me.BtnDialPad6.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad6.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad6.Location = New System.Drawing.Point(566, 69)
        Me.BtnDialPad6.Name = "BtnDialPad6"
        Me.BtnDialPad6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad6.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad6.TabIndex = 8
        Me.BtnDialPad6.Text = "6"
        Me.BtnDialPad6.UseVisualStyleBackColor = False
        '
        'BtnDialPad5
        '
        Me.BtnDialPad5.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad5.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad5.Location = New System.Drawing.Point(486, 69)
        Me.BtnDialPad5.Name = "BtnDialPad5"
        Me.BtnDialPad5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad5.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad5.TabIndex = 7
        Me.BtnDialPad5.Text = "5"
        Me.BtnDialPad5.UseVisualStyleBackColor = False
        '
        'BtnDialPad4
        '
        Me.BtnDialPad4.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad4.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad4.Location = New System.Drawing.Point(407, 69)
        Me.BtnDialPad4.Name = "BtnDialPad4"
        Me.BtnDialPad4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad4.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad4.TabIndex = 6
        Me.BtnDialPad4.Text = "4"
        Me.BtnDialPad4.UseVisualStyleBackColor = False
        '
        'BtnDialPad3
        '
        Me.BtnDialPad3.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDialPad3.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad3.Location = New System.Drawing.Point(566, 34)
        Me.BtnDialPad3.Name = "BtnDialPad3"
        Me.BtnDialPad3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad3.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad3.TabIndex = 5
        Me.BtnDialPad3.Text = "3"
        Me.BtnDialPad3.UseVisualStyleBackColor = False
        '
        'BtnDialPad2
        '
        Me.BtnDialPad2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDialPad2.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad2.Location = New System.Drawing.Point(486, 34)
        Me.BtnDialPad2.Name = "BtnDialPad2"
        Me.BtnDialPad2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad2.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad2.TabIndex = 4
        Me.BtnDialPad2.Text = "2"
        Me.BtnDialPad2.UseVisualStyleBackColor = False
        '
        'BtnDialPad1
        '
        Me.BtnDialPad1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnDialPad1.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnDialPad1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDialPad1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDialPad1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnDialPad1.Location = New System.Drawing.Point(407, 34)
        Me.BtnDialPad1.Name = "BtnDialPad1"
        Me.BtnDialPad1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnDialPad1.Size = New System.Drawing.Size(63, 30)
        Me.BtnDialPad1.TabIndex = 3
        Me.BtnDialPad1.Text = "1"
        Me.BtnDialPad1.UseVisualStyleBackColor = False
        '
        'EditSaveFileName
        '
        Me.EditSaveFileName.AcceptsReturn = True
        Me.EditSaveFileName.BackColor = System.Drawing.SystemColors.Window
        Me.EditSaveFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditSaveFileName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSaveFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditSaveFileName.Location = New System.Drawing.Point(9, 70)
        Me.EditSaveFileName.MaxLength = 0
        Me.EditSaveFileName.Name = "EditSaveFileName"
        Me.EditSaveFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSaveFileName.Size = New System.Drawing.Size(159, 21)
        Me.EditSaveFileName.TabIndex = 2
        '
        'BtnTransferCall
        '
        Me.BtnTransferCall.BackColor = System.Drawing.SystemColors.Control
        Me.BtnTransferCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnTransferCall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnTransferCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnTransferCall.Location = New System.Drawing.Point(14, 64)
        Me.BtnTransferCall.Name = "BtnTransferCall"
        Me.BtnTransferCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnTransferCall.Size = New System.Drawing.Size(113, 32)
        Me.BtnTransferCall.TabIndex = 1
        Me.BtnTransferCall.Text = "Transfer Line"
        Me.BtnTransferCall.UseVisualStyleBackColor = False
        '
        'BtnPlayPause
        '
        Me.BtnPlayPause.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayPause.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayPause.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayPause.Location = New System.Drawing.Point(196, 72)
        Me.BtnPlayPause.Name = "BtnPlayPause"
        Me.BtnPlayPause.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayPause.Size = New System.Drawing.Size(38, 25)
        Me.BtnPlayPause.TabIndex = 8
        Me.BtnPlayPause.Text = "||"
        Me.BtnPlayPause.UseVisualStyleBackColor = False
        '
        'BtnPlayStop
        '
        Me.BtnPlayStop.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayStop.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayStop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayStop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayStop.Location = New System.Drawing.Point(149, 72)
        Me.BtnPlayStop.Name = "BtnPlayStop"
        Me.BtnPlayStop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayStop.Size = New System.Drawing.Size(38, 25)
        Me.BtnPlayStop.TabIndex = 7
        Me.BtnPlayStop.Text = "*"
        Me.BtnPlayStop.UseVisualStyleBackColor = False
        '
        'EditTransferPhoneNo
        '
        Me.EditTransferPhoneNo.AcceptsReturn = True
        Me.EditTransferPhoneNo.BackColor = System.Drawing.SystemColors.Window
        Me.EditTransferPhoneNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditTransferPhoneNo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditTransferPhoneNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditTransferPhoneNo.Location = New System.Drawing.Point(9, 37)
        Me.EditTransferPhoneNo.MaxLength = 0
        Me.EditTransferPhoneNo.Name = "EditTransferPhoneNo"
        Me.EditTransferPhoneNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditTransferPhoneNo.Size = New System.Drawing.Size(157, 21)
        Me.EditTransferPhoneNo.TabIndex = 0
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.BtnTransferCall)
        Me.Frame10.Controls.Add(Me.EditTransferPhoneNo)
        Me.Frame10.Controls.Add(Me.Label14)
        Me.Frame10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(108, 99)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(206, 15)
        Me.Frame10.TabIndex = 19
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Blind Transfer"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(9, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(78, 17)
        Me.Label14.TabIndex = 69
        Me.Label14.Text = "Phone No:"
        '
        'BtnPlayForward
        '
        Me.BtnPlayForward.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayForward.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayForward.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayForward.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayForward.Location = New System.Drawing.Point(56, 72)
        Me.BtnPlayForward.Name = "BtnPlayForward"
        Me.BtnPlayForward.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayForward.Size = New System.Drawing.Size(38, 25)
        Me.BtnPlayForward.TabIndex = 5
        Me.BtnPlayForward.Text = ">>"
        Me.BtnPlayForward.UseVisualStyleBackColor = False
        '
        'BtnPlayRewind
        '
        Me.BtnPlayRewind.BackColor = System.Drawing.SystemColors.Control
        Me.BtnPlayRewind.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPlayRewind.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPlayRewind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnPlayRewind.Location = New System.Drawing.Point(9, 72)
        Me.BtnPlayRewind.Name = "BtnPlayRewind"
        Me.BtnPlayRewind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnPlayRewind.Size = New System.Drawing.Size(38, 25)
        Me.BtnPlayRewind.TabIndex = 4
        Me.BtnPlayRewind.Text = "<<"
        Me.BtnPlayRewind.UseVisualStyleBackColor = False
        '
        'BtnStartPlay
        '
        Me.BtnStartPlay.BackColor = System.Drawing.SystemColors.Control
        Me.BtnStartPlay.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnStartPlay.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStartPlay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnStartPlay.Location = New System.Drawing.Point(103, 72)
        Me.BtnStartPlay.Name = "BtnStartPlay"
        Me.BtnStartPlay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnStartPlay.Size = New System.Drawing.Size(38, 25)
        Me.BtnStartPlay.TabIndex = 6
        Me.BtnStartPlay.Text = ">"
        Me.BtnStartPlay.UseVisualStyleBackColor = False
        '
        'EditPlayFileName
        '
        Me.EditPlayFileName.AcceptsReturn = True
        Me.EditPlayFileName.BackColor = System.Drawing.SystemColors.Window
        Me.EditPlayFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditPlayFileName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditPlayFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditPlayFileName.Location = New System.Drawing.Point(9, 43)
        Me.EditPlayFileName.MaxLength = 0
        Me.EditPlayFileName.Name = "EditPlayFileName"
        Me.EditPlayFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditPlayFileName.Size = New System.Drawing.Size(152, 21)
        Me.EditPlayFileName.TabIndex = 2
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.BtnPlayStop)
        Me.Frame9.Controls.Add(Me.BtnPlayPause)
        Me.Frame9.Controls.Add(Me.BtnPlayForward)
        Me.Frame9.Controls.Add(Me.BtnPlayRewind)
        Me.Frame9.Controls.Add(Me.BtnStartPlay)
        Me.Frame9.Controls.Add(Me.EditPlayFileName)
        Me.Frame9.Controls.Add(Me.BtnSetPlayFile)
        Me.Frame9.Controls.Add(Me.CheckPlayListen)
        Me.Frame9.Controls.Add(Me.Label9)
        Me.Frame9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(504, 696)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(244, 113)
        Me.Frame9.TabIndex = 113
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Play wave (.wav)"
        '
        'BtnSetPlayFile
        '
        Me.BtnSetPlayFile.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSetPlayFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSetPlayFile.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetPlayFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSetPlayFile.Location = New System.Drawing.Point(168, 40)
        Me.BtnSetPlayFile.Name = "BtnSetPlayFile"
        Me.BtnSetPlayFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSetPlayFile.Size = New System.Drawing.Size(66, 25)
        Me.BtnSetPlayFile.TabIndex = 3
        Me.BtnSetPlayFile.Text = "Set"
        Me.BtnSetPlayFile.UseVisualStyleBackColor = False
        '
        'CheckPlayListen
        '
        Me.CheckPlayListen.BackColor = System.Drawing.SystemColors.Control
        Me.CheckPlayListen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckPlayListen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckPlayListen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckPlayListen.Location = New System.Drawing.Point(170, 16)
        Me.CheckPlayListen.Name = "CheckPlayListen"
        Me.CheckPlayListen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckPlayListen.Size = New System.Drawing.Size(69, 17)
        Me.CheckPlayListen.TabIndex = 1
        Me.CheckPlayListen.Text = "Listen"
        Me.CheckPlayListen.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(9, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(78, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "File (.wav)"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(143, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(73, 17)
        Me.Label5.TabIndex = 87
        Me.Label5.Text = "Audio Out"
        '
        'CheckStartRecording
        '
        Me.CheckStartRecording.BackColor = System.Drawing.SystemColors.Control
        Me.CheckStartRecording.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckStartRecording.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckStartRecording.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckStartRecording.Location = New System.Drawing.Point(9, 24)
        Me.CheckStartRecording.Name = "CheckStartRecording"
        Me.CheckStartRecording.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckStartRecording.Size = New System.Drawing.Size(114, 17)
        Me.CheckStartRecording.TabIndex = 0
        Me.CheckStartRecording.Text = "Start Record"
        Me.CheckStartRecording.UseVisualStyleBackColor = False
        '
        'ComboAudioIn
        '
        Me.ComboAudioIn.BackColor = System.Drawing.SystemColors.Window
        Me.ComboAudioIn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboAudioIn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAudioIn.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAudioIn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboAudioIn.Location = New System.Drawing.Point(37, 80)
        Me.ComboAudioIn.Name = "ComboAudioIn"
        Me.ComboAudioIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboAudioIn.Size = New System.Drawing.Size(178, 21)
        Me.ComboAudioIn.TabIndex = 1
        '
        'ComboAudioOut
        '
        Me.ComboAudioOut.BackColor = System.Drawing.SystemColors.Window
        Me.ComboAudioOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboAudioOut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboAudioOut.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboAudioOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboAudioOut.Location = New System.Drawing.Point(37, 32)
        Me.ComboAudioOut.Name = "ComboAudioOut"
        Me.ComboAudioOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboAudioOut.Size = New System.Drawing.Size(178, 21)
        Me.ComboAudioOut.TabIndex = 0
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.ListLines)
        Me.Frame11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(127, 371)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(243, 17)
        Me.Frame11.TabIndex = 1
        Me.Frame11.TabStop = False
        Me.Frame11.Text = " Multiple Lines "
        '
        'ListLines
        '
        Me.ListLines.BackColor = System.Drawing.SystemColors.Window
        Me.ListLines.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListLines.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListLines.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListLines.Location = New System.Drawing.Point(9, 16)
        Me.ListLines.Name = "ListLines"
        Me.ListLines.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListLines.Size = New System.Drawing.Size(221, 30)
        Me.ListLines.TabIndex = 0
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.ComboAudioIn)
        Me.Frame12.Controls.Add(Me.ComboAudioOut)
        Me.Frame12.Controls.Add(Me.Label6)
        Me.Frame12.Controls.Add(Me.Label5)
        Me.Frame12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame12.Location = New System.Drawing.Point(120, 40)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(244, 17)
        Me.Frame12.TabIndex = 27
        Me.Frame12.TabStop = False
        Me.Frame12.Text = " Sound Device(s) "
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(155, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "Audio In"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.CheckForceInbandDTMF)
        Me.Frame5.Controls.Add(Me.CheckAGC)
        Me.Frame5.Controls.Add(Me.CheckDisturb)
        Me.Frame5.Controls.Add(Me.CheckMicBoost)
        Me.Frame5.Controls.Add(Me.CheckEchoCancel)
        Me.Frame5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(114, 123)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(204, 14)
        Me.Frame5.TabIndex = 21
        Me.Frame5.TabStop = False
        Me.Frame5.Text = " Other Settings "
        '
        'CheckForceInbandDTMF
        '
        Me.CheckForceInbandDTMF.BackColor = System.Drawing.SystemColors.Control
        Me.CheckForceInbandDTMF.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckForceInbandDTMF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckForceInbandDTMF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckForceInbandDTMF.Location = New System.Drawing.Point(9, 103)
        Me.CheckForceInbandDTMF.Name = "CheckForceInbandDTMF"
        Me.CheckForceInbandDTMF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckForceInbandDTMF.Size = New System.Drawing.Size(176, 17)
        Me.CheckForceInbandDTMF.TabIndex = 4
        Me.CheckForceInbandDTMF.Text = "Force Inband DTMF"
        Me.CheckForceInbandDTMF.UseVisualStyleBackColor = False
        '
        'CheckAGC
        '
        Me.CheckAGC.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAGC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAGC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAGC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAGC.Location = New System.Drawing.Point(9, 40)
        Me.CheckAGC.Name = "CheckAGC"
        Me.CheckAGC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAGC.Size = New System.Drawing.Size(197, 17)
        Me.CheckAGC.TabIndex = 1
        Me.CheckAGC.Text = "AGC (Auto Gain Control)"
        Me.CheckAGC.UseVisualStyleBackColor = False
        '
        'CheckDisturb
        '
        Me.CheckDisturb.BackColor = System.Drawing.SystemColors.Control
        Me.CheckDisturb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckDisturb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckDisturb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckDisturb.Location = New System.Drawing.Point(9, 82)
        Me.CheckDisturb.Name = "CheckDisturb"
        Me.CheckDisturb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckDisturb.Size = New System.Drawing.Size(118, 17)
        Me.CheckDisturb.TabIndex = 3
        Me.CheckDisturb.Text = "Don't disturb"
        Me.CheckDisturb.UseVisualStyleBackColor = False
        '
        'CheckMicBoost
        '
        Me.CheckMicBoost.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMicBoost.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMicBoost.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMicBoost.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMicBoost.Location = New System.Drawing.Point(9, 61)
        Me.CheckMicBoost.Name = "CheckMicBoost"
        Me.CheckMicBoost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMicBoost.Size = New System.Drawing.Size(188, 17)
        Me.CheckMicBoost.TabIndex = 2
        Me.CheckMicBoost.Text = "Mic Boost"
        Me.CheckMicBoost.UseVisualStyleBackColor = False
        '
        'CheckEchoCancel
        '
        Me.CheckEchoCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CheckEchoCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckEchoCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEchoCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckEchoCancel.Location = New System.Drawing.Point(9, 19)
        Me.CheckEchoCancel.Name = "CheckEchoCancel"
        Me.CheckEchoCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckEchoCancel.Size = New System.Drawing.Size(190, 17)
        Me.CheckEchoCancel.TabIndex = 0
        Me.CheckEchoCancel.Text = "Echo/Noise Cancellation"
        Me.CheckEchoCancel.UseVisualStyleBackColor = False
        '
        'CheckG711A
        '
        Me.CheckG711A.BackColor = System.Drawing.SystemColors.Control
        Me.CheckG711A.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckG711A.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckG711A.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckG711A.Location = New System.Drawing.Point(120, 26)
        Me.CheckG711A.Name = "CheckG711A"
        Me.CheckG711A.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckG711A.Size = New System.Drawing.Size(114, 17)
        Me.CheckG711A.TabIndex = 3
        Me.CheckG711A.Text = "G711 A-LAW"
        Me.CheckG711A.UseVisualStyleBackColor = False
        '
        'CheckiLBC
        '
        Me.CheckiLBC.BackColor = System.Drawing.SystemColors.Control
        Me.CheckiLBC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckiLBC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckiLBC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckiLBC.Location = New System.Drawing.Point(13, 47)
        Me.CheckiLBC.Name = "CheckiLBC"
        Me.CheckiLBC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckiLBC.Size = New System.Drawing.Size(66, 17)
        Me.CheckiLBC.TabIndex = 1
        Me.CheckiLBC.Text = "iLBC"
        Me.CheckiLBC.UseVisualStyleBackColor = False
        '
        'CheckGSM610
        '
        Me.CheckGSM610.BackColor = System.Drawing.SystemColors.Control
        Me.CheckGSM610.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckGSM610.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckGSM610.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckGSM610.Location = New System.Drawing.Point(13, 26)
        Me.CheckGSM610.Name = "CheckGSM610"
        Me.CheckGSM610.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckGSM610.Size = New System.Drawing.Size(94, 17)
        Me.CheckGSM610.TabIndex = 0
        Me.CheckGSM610.Text = "GSM 6.10"
        Me.CheckGSM610.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.CheckStartRecording)
        Me.Frame4.Controls.Add(Me.BtnResetRecordingBuffer)
        Me.Frame4.Controls.Add(Me.EditSaveFileName)
        Me.Frame4.Controls.Add(Me.BtnSaveToWaveFile)
        Me.Frame4.Controls.Add(Me.Label17)
        Me.Frame4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(114, 147)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(244, 17)
        Me.Frame4.TabIndex = 23
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Conversation Recording"
        '
        'BtnResetRecordingBuffer
        '
        Me.BtnResetRecordingBuffer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnResetRecordingBuffer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnResetRecordingBuffer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResetRecordingBuffer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnResetRecordingBuffer.Location = New System.Drawing.Point(177, 16)
        Me.BtnResetRecordingBuffer.Name = "BtnResetRecordingBuffer"
        Me.BtnResetRecordingBuffer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnResetRecordingBuffer.Size = New System.Drawing.Size(57, 33)
        Me.BtnResetRecordingBuffer.TabIndex = 1
        Me.BtnResetRecordingBuffer.Text = "Reset"
        Me.BtnResetRecordingBuffer.UseVisualStyleBackColor = False
        '
        'TimerTick
        '
        Me.TimerTick.Interval = 1000
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.Frame6)
        Me.Frame7.Controls.Add(Me.GroupBox3)
        Me.Frame7.Controls.Add(Me.ZalvinorSIPUserAgentOCX)
        Me.Frame7.Controls.Add(Me.BtnDialPad1)
        Me.Frame7.Controls.Add(Me.CheckPlayDialTone)
        Me.Frame7.Controls.Add(Me.Frame16)
        Me.Frame7.Controls.Add(Me.BtnDialPad2)
        Me.Frame7.Controls.Add(Me.Frame2)
        Me.Frame7.Controls.Add(Me.BtnDialPad3)
        Me.Frame7.Controls.Add(Me.Frame11)
        Me.Frame7.Controls.Add(Me.BtnDialPad4)
        Me.Frame7.Controls.Add(Me.Frame12)
        Me.Frame7.Controls.Add(Me.BtnDialPad5)
        Me.Frame7.Controls.Add(Me.BtnDialPad6)
        Me.Frame7.Controls.Add(Me.Frame17)
        Me.Frame7.Controls.Add(Me.GroupBox1)
        Me.Frame7.Controls.Add(Me.BtnDialPad7)
        Me.Frame7.Controls.Add(Me.Frame10)
        Me.Frame7.Controls.Add(Me.BtnDialPad8)
        Me.Frame7.Controls.Add(Me.Frame5)
        Me.Frame7.Controls.Add(Me.Frame4)
        Me.Frame7.Controls.Add(Me.BtnDialPad9)
        Me.Frame7.Controls.Add(Me.BtnDialPadNo)
        Me.Frame7.Controls.Add(Me.BtnDialPadStar)
        Me.Frame7.Controls.Add(Me.BtnDialPad0)
        Me.Frame7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(748, 12)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(258, 68)
        Me.Frame7.TabIndex = 112
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Help"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.CheckG729)
        Me.Frame6.Controls.Add(Me.CheckG711U)
        Me.Frame6.Controls.Add(Me.CheckG711A)
        Me.Frame6.Controls.Add(Me.CheckiLBC)
        Me.Frame6.Controls.Add(Me.CheckGSM610)
        Me.Frame6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(107, 20)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(244, 14)
        Me.Frame6.TabIndex = 24
        Me.Frame6.TabStop = False
        Me.Frame6.Text = " Supported Voice Codecs "
        '
        'CheckG729
        '
        Me.CheckG729.BackColor = System.Drawing.SystemColors.Control
        Me.CheckG729.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckG729.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckG729.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckG729.Location = New System.Drawing.Point(13, 70)
        Me.CheckG729.Name = "CheckG729"
        Me.CheckG729.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckG729.Size = New System.Drawing.Size(66, 17)
        Me.CheckG729.TabIndex = 2
        Me.CheckG729.Text = "G729"
        Me.CheckG729.UseVisualStyleBackColor = False
        '
        'CheckG711U
        '
        Me.CheckG711U.BackColor = System.Drawing.SystemColors.Control
        Me.CheckG711U.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckG711U.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckG711U.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckG711U.Location = New System.Drawing.Point(120, 47)
        Me.CheckG711U.Name = "CheckG711U"
        Me.CheckG711U.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckG711U.Size = New System.Drawing.Size(114, 17)
        Me.CheckG711U.TabIndex = 4
        Me.CheckG711U.Text = "G711 U-LAW"
        Me.CheckG711U.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.CheckForwardCall)
        Me.GroupBox3.Controls.Add(Me.EditForwardCallPhoneNo)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(121, 217)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox3.Size = New System.Drawing.Size(206, 13)
        Me.GroupBox3.TabIndex = 127
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Call Forwarding"
        '
        'CheckForwardCall
        '
        Me.CheckForwardCall.BackColor = System.Drawing.SystemColors.Control
        Me.CheckForwardCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckForwardCall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckForwardCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckForwardCall.Location = New System.Drawing.Point(92, 14)
        Me.CheckForwardCall.Name = "CheckForwardCall"
        Me.CheckForwardCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckForwardCall.Size = New System.Drawing.Size(75, 17)
        Me.CheckForwardCall.TabIndex = 70
        Me.CheckForwardCall.Text = "Enable"
        Me.CheckForwardCall.UseVisualStyleBackColor = False
        '
        'EditForwardCallPhoneNo
        '
        Me.EditForwardCallPhoneNo.AcceptsReturn = True
        Me.EditForwardCallPhoneNo.BackColor = System.Drawing.SystemColors.Window
        Me.EditForwardCallPhoneNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditForwardCallPhoneNo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditForwardCallPhoneNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditForwardCallPhoneNo.Location = New System.Drawing.Point(9, 37)
        Me.EditForwardCallPhoneNo.MaxLength = 0
        Me.EditForwardCallPhoneNo.Name = "EditForwardCallPhoneNo"
        Me.EditForwardCallPhoneNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditForwardCallPhoneNo.Size = New System.Drawing.Size(146, 21)
        Me.EditForwardCallPhoneNo.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(9, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(78, 17)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Phone No:"
        '
        'ZalvinorSIPUserAgentOCX
        '
        Me.ZalvinorSIPUserAgentOCX.Enabled = True
        Me.ZalvinorSIPUserAgentOCX.Location = New System.Drawing.Point(19, 39)
        Me.ZalvinorSIPUserAgentOCX.Name = "ZalvinorSIPUserAgentOCX"
        Me.ZalvinorSIPUserAgentOCX.OcxState = CType(resources.GetObject("ZalvinorSIPUserAgentOCX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ZalvinorSIPUserAgentOCX.Size = New System.Drawing.Size(64, 10)
        Me.ZalvinorSIPUserAgentOCX.TabIndex = 121
        Me.ZalvinorSIPUserAgentOCX.Visible = False
        '
        'CheckPlayDialTone
        '
        Me.CheckPlayDialTone.BackColor = System.Drawing.Color.White
        Me.CheckPlayDialTone.Checked = True
        Me.CheckPlayDialTone.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckPlayDialTone.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckPlayDialTone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckPlayDialTone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckPlayDialTone.Location = New System.Drawing.Point(476, 188)
        Me.CheckPlayDialTone.Name = "CheckPlayDialTone"
        Me.CheckPlayDialTone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckPlayDialTone.Size = New System.Drawing.Size(122, 17)
        Me.CheckPlayDialTone.TabIndex = 15
        Me.CheckPlayDialTone.Text = "Play dial tone"
        Me.CheckPlayDialTone.UseVisualStyleBackColor = False
        '
        'Frame16
        '
        Me.Frame16.BackColor = System.Drawing.SystemColors.Control
        Me.Frame16.Controls.Add(Me.CheckAllowSpeakConf)
        Me.Frame16.Controls.Add(Me.CheckAllowListenConf)
        Me.Frame16.Controls.Add(Me.CheckStartConf)
        Me.Frame16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame16.Location = New System.Drawing.Point(107, 286)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame16.Size = New System.Drawing.Size(244, 23)
        Me.Frame16.TabIndex = 124
        Me.Frame16.TabStop = False
        Me.Frame16.Text = " Multi Calls Conference "
        '
        'CheckAllowSpeakConf
        '
        Me.CheckAllowSpeakConf.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAllowSpeakConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAllowSpeakConf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAllowSpeakConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAllowSpeakConf.Location = New System.Drawing.Point(9, 72)
        Me.CheckAllowSpeakConf.Name = "CheckAllowSpeakConf"
        Me.CheckAllowSpeakConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAllowSpeakConf.Size = New System.Drawing.Size(227, 17)
        Me.CheckAllowSpeakConf.TabIndex = 119
        Me.CheckAllowSpeakConf.Text = "Allow to Speak in Conference"
        Me.CheckAllowSpeakConf.UseVisualStyleBackColor = False
        '
        'CheckAllowListenConf
        '
        Me.CheckAllowListenConf.BackColor = System.Drawing.SystemColors.Control
        Me.CheckAllowListenConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckAllowListenConf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckAllowListenConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckAllowListenConf.Location = New System.Drawing.Point(9, 48)
        Me.CheckAllowListenConf.Name = "CheckAllowListenConf"
        Me.CheckAllowListenConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckAllowListenConf.Size = New System.Drawing.Size(234, 17)
        Me.CheckAllowListenConf.TabIndex = 118
        Me.CheckAllowListenConf.Text = "Allow to Listen the Conference"
        Me.CheckAllowListenConf.UseVisualStyleBackColor = False
        '
        'CheckStartConf
        '
        Me.CheckStartConf.BackColor = System.Drawing.SystemColors.Control
        Me.CheckStartConf.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckStartConf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckStartConf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckStartConf.Location = New System.Drawing.Point(9, 24)
        Me.CheckStartConf.Name = "CheckStartConf"
        Me.CheckStartConf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckStartConf.Size = New System.Drawing.Size(145, 17)
        Me.CheckStartConf.TabIndex = 117
        Me.CheckStartConf.Text = "Start Conference"
        Me.CheckStartConf.UseVisualStyleBackColor = False
        '
        'Frame17
        '
        Me.Frame17.BackColor = System.Drawing.SystemColors.Control
        Me.Frame17.Controls.Add(Me.CheckMuteLineMIC)
        Me.Frame17.Controls.Add(Me.CheckMuteLineSPK)
        Me.Frame17.Controls.Add(Me.CheckLeftSpkListen)
        Me.Frame17.Controls.Add(Me.CheckRightSpkListen)
        Me.Frame17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame17.Location = New System.Drawing.Point(114, 175)
        Me.Frame17.Name = "Frame17"
        Me.Frame17.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame17.Size = New System.Drawing.Size(246, 26)
        Me.Frame17.TabIndex = 125
        Me.Frame17.TabStop = False
        Me.Frame17.Text = " Sound Settings "
        '
        'CheckMuteLineMIC
        '
        Me.CheckMuteLineMIC.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMuteLineMIC.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMuteLineMIC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMuteLineMIC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMuteLineMIC.Location = New System.Drawing.Point(9, 40)
        Me.CheckMuteLineMIC.Name = "CheckMuteLineMIC"
        Me.CheckMuteLineMIC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMuteLineMIC.Size = New System.Drawing.Size(126, 17)
        Me.CheckMuteLineMIC.TabIndex = 124
        Me.CheckMuteLineMIC.Text = "Mute Line MIC"
        Me.CheckMuteLineMIC.UseVisualStyleBackColor = False
        '
        'CheckMuteLineSPK
        '
        Me.CheckMuteLineSPK.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMuteLineSPK.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMuteLineSPK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckMuteLineSPK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMuteLineSPK.Location = New System.Drawing.Point(9, 24)
        Me.CheckMuteLineSPK.Name = "CheckMuteLineSPK"
        Me.CheckMuteLineSPK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMuteLineSPK.Size = New System.Drawing.Size(125, 17)
        Me.CheckMuteLineSPK.TabIndex = 123
        Me.CheckMuteLineSPK.Text = "Mute Line SPK"
        Me.CheckMuteLineSPK.UseVisualStyleBackColor = False
        '
        'CheckLeftSpkListen
        '
        Me.CheckLeftSpkListen.BackColor = System.Drawing.SystemColors.Control
        Me.CheckLeftSpkListen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckLeftSpkListen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckLeftSpkListen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckLeftSpkListen.Location = New System.Drawing.Point(9, 72)
        Me.CheckLeftSpkListen.Name = "CheckLeftSpkListen"
        Me.CheckLeftSpkListen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckLeftSpkListen.Size = New System.Drawing.Size(115, 17)
        Me.CheckLeftSpkListen.TabIndex = 122
        Me.CheckLeftSpkListen.Text = "Left Speaker"
        Me.CheckLeftSpkListen.UseVisualStyleBackColor = False
        '
        'CheckRightSpkListen
        '
        Me.CheckRightSpkListen.BackColor = System.Drawing.SystemColors.Control
        Me.CheckRightSpkListen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckRightSpkListen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckRightSpkListen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckRightSpkListen.Location = New System.Drawing.Point(9, 88)
        Me.CheckRightSpkListen.Name = "CheckRightSpkListen"
        Me.CheckRightSpkListen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckRightSpkListen.Size = New System.Drawing.Size(126, 17)
        Me.CheckRightSpkListen.TabIndex = 121
        Me.CheckRightSpkListen.Text = "Right Speaker"
        Me.CheckRightSpkListen.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ComboConsultLineB)
        Me.GroupBox1.Controls.Add(Me.ComboConsultLineA)
        Me.GroupBox1.Controls.Add(Me.BtnConsultTransfer)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(108, 249)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(245, 22)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Consult Transfer"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(16, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(56, 17)
        Me.Label12.TabIndex = 90
        Me.Label12.Text = "Line B:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(16, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(56, 17)
        Me.Label10.TabIndex = 89
        Me.Label10.Text = "Line A:"
        '
        'ComboConsultLineB
        '
        Me.ComboConsultLineB.BackColor = System.Drawing.SystemColors.Window
        Me.ComboConsultLineB.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboConsultLineB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboConsultLineB.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboConsultLineB.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboConsultLineB.Location = New System.Drawing.Point(79, 55)
        Me.ComboConsultLineB.Name = "ComboConsultLineB"
        Me.ComboConsultLineB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboConsultLineB.Size = New System.Drawing.Size(152, 21)
        Me.ComboConsultLineB.TabIndex = 1
        '
        'ComboConsultLineA
        '
        Me.ComboConsultLineA.BackColor = System.Drawing.SystemColors.Window
        Me.ComboConsultLineA.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboConsultLineA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboConsultLineA.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboConsultLineA.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboConsultLineA.Location = New System.Drawing.Point(79, 24)
        Me.ComboConsultLineA.Name = "ComboConsultLineA"
        Me.ComboConsultLineA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboConsultLineA.Size = New System.Drawing.Size(152, 21)
        Me.ComboConsultLineA.TabIndex = 0
        '
        'BtnConsultTransfer
        '
        Me.BtnConsultTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.BtnConsultTransfer.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnConsultTransfer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnConsultTransfer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnConsultTransfer.Location = New System.Drawing.Point(100, 84)
        Me.BtnConsultTransfer.Name = "BtnConsultTransfer"
        Me.BtnConsultTransfer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnConsultTransfer.Size = New System.Drawing.Size(132, 32)
        Me.BtnConsultTransfer.TabIndex = 2
        Me.BtnConsultTransfer.Text = "Join Both Lines"
        Me.BtnConsultTransfer.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.RadioVCChipmunk)
        Me.GroupBox2.Controls.Add(Me.RadioVCHelium)
        Me.GroupBox2.Controls.Add(Me.RadioVCHouseHold)
        Me.GroupBox2.Controls.Add(Me.RadioVCGrandpa)
        Me.GroupBox2.Controls.Add(Me.RadioVCTeen)
        Me.GroupBox2.Controls.Add(Me.RadioVCNormal)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(765, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(174, 22)
        Me.GroupBox2.TabIndex = 126
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Voice Changer"
        '
        'RadioVCChipmunk
        '
        Me.RadioVCChipmunk.AutoSize = True
        Me.RadioVCChipmunk.Location = New System.Drawing.Point(13, 138)
        Me.RadioVCChipmunk.Name = "RadioVCChipmunk"
        Me.RadioVCChipmunk.Size = New System.Drawing.Size(83, 17)
        Me.RadioVCChipmunk.TabIndex = 4
        Me.RadioVCChipmunk.Text = "Chipmunk"
        Me.RadioVCChipmunk.UseVisualStyleBackColor = True
        '
        'RadioVCHelium
        '
        Me.RadioVCHelium.AutoSize = True
        Me.RadioVCHelium.Location = New System.Drawing.Point(13, 116)
        Me.RadioVCHelium.Name = "RadioVCHelium"
        Me.RadioVCHelium.Size = New System.Drawing.Size(109, 17)
        Me.RadioVCHelium.TabIndex = 3
        Me.RadioVCHelium.Text = "Helium inhaled"
        Me.RadioVCHelium.UseVisualStyleBackColor = True
        '
        'RadioVCHouseHold
        '
        Me.RadioVCHouseHold.AutoSize = True
        Me.RadioVCHouseHold.Location = New System.Drawing.Point(13, 94)
        Me.RadioVCHouseHold.Name = "RadioVCHouseHold"
        Me.RadioVCHouseHold.Size = New System.Drawing.Size(118, 17)
        Me.RadioVCHouseHold.TabIndex = 2
        Me.RadioVCHouseHold.Text = "Household robot"
        Me.RadioVCHouseHold.UseVisualStyleBackColor = True
        '
        'RadioVCGrandpa
        '
        Me.RadioVCGrandpa.AutoSize = True
        Me.RadioVCGrandpa.Location = New System.Drawing.Point(13, 50)
        Me.RadioVCGrandpa.Name = "RadioVCGrandpa"
        Me.RadioVCGrandpa.Size = New System.Drawing.Size(111, 17)
        Me.RadioVCGrandpa.TabIndex = 1
        Me.RadioVCGrandpa.Text = "Grandpa drunk"
        Me.RadioVCGrandpa.UseVisualStyleBackColor = True
        '
        'RadioVCTeen
        '
        Me.RadioVCTeen.AutoSize = True
        Me.RadioVCTeen.Location = New System.Drawing.Point(13, 72)
        Me.RadioVCTeen.Name = "RadioVCTeen"
        Me.RadioVCTeen.Size = New System.Drawing.Size(77, 17)
        Me.RadioVCTeen.TabIndex = 1
        Me.RadioVCTeen.Text = "Teen boy"
        Me.RadioVCTeen.UseVisualStyleBackColor = True
        '
        'RadioVCNormal
        '
        Me.RadioVCNormal.AutoSize = True
        Me.RadioVCNormal.Location = New System.Drawing.Point(13, 28)
        Me.RadioVCNormal.Name = "RadioVCNormal"
        Me.RadioVCNormal.Size = New System.Drawing.Size(88, 17)
        Me.RadioVCNormal.TabIndex = 0
        Me.RadioVCNormal.Text = "No Change"
        Me.RadioVCNormal.UseVisualStyleBackColor = True
        '
        'Frame15
        '
        Me.Frame15.BackColor = System.Drawing.SystemColors.Control
        Me.Frame15.Controls.Add(Me.ComboMyChatStatus)
        Me.Frame15.Controls.Add(Me.BtnAddChatContact)
        Me.Frame15.Controls.Add(Me.BtnRemoveChatContact)
        Me.Frame15.Controls.Add(Me.EditChatContact)
        Me.Frame15.Controls.Add(Me.ListChatContact)
        Me.Frame15.Controls.Add(Me.Label19)
        Me.Frame15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame15.Location = New System.Drawing.Point(5, 583)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame15.Size = New System.Drawing.Size(243, 225)
        Me.Frame15.TabIndex = 123
        Me.Frame15.TabStop = False
        Me.Frame15.Text = " Add Chat Contact "
        '
        'ComboMyChatStatus
        '
        Me.ComboMyChatStatus.BackColor = System.Drawing.SystemColors.Window
        Me.ComboMyChatStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboMyChatStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboMyChatStatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMyChatStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboMyChatStatus.Location = New System.Drawing.Point(93, 192)
        Me.ComboMyChatStatus.Name = "ComboMyChatStatus"
        Me.ComboMyChatStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboMyChatStatus.Size = New System.Drawing.Size(137, 21)
        Me.ComboMyChatStatus.TabIndex = 114
        '
        'BtnAddChatContact
        '
        Me.BtnAddChatContact.BackColor = System.Drawing.SystemColors.Control
        Me.BtnAddChatContact.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAddChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddChatContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnAddChatContact.Location = New System.Drawing.Point(9, 155)
        Me.BtnAddChatContact.Name = "BtnAddChatContact"
        Me.BtnAddChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnAddChatContact.Size = New System.Drawing.Size(104, 31)
        Me.BtnAddChatContact.TabIndex = 113
        Me.BtnAddChatContact.Text = "Add"
        Me.BtnAddChatContact.UseVisualStyleBackColor = False
        '
        'BtnRemoveChatContact
        '
        Me.BtnRemoveChatContact.BackColor = System.Drawing.SystemColors.Control
        Me.BtnRemoveChatContact.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnRemoveChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnRemoveChatContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnRemoveChatContact.Location = New System.Drawing.Point(132, 155)
        Me.BtnRemoveChatContact.Name = "BtnRemoveChatContact"
        Me.BtnRemoveChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnRemoveChatContact.Size = New System.Drawing.Size(99, 31)
        Me.BtnRemoveChatContact.TabIndex = 112
        Me.BtnRemoveChatContact.Text = "Remove"
        Me.BtnRemoveChatContact.UseVisualStyleBackColor = False
        '
        'EditChatContact
        '
        Me.EditChatContact.AcceptsReturn = True
        Me.EditChatContact.BackColor = System.Drawing.SystemColors.Window
        Me.EditChatContact.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditChatContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditChatContact.Location = New System.Drawing.Point(9, 128)
        Me.EditChatContact.MaxLength = 0
        Me.EditChatContact.Name = "EditChatContact"
        Me.EditChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditChatContact.Size = New System.Drawing.Size(221, 21)
        Me.EditChatContact.TabIndex = 111
        '
        'ListChatContact
        '
        Me.ListChatContact.BackColor = System.Drawing.SystemColors.Window
        Me.ListChatContact.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListChatContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListChatContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListChatContact.Location = New System.Drawing.Point(9, 16)
        Me.ListChatContact.Name = "ListChatContact"
        Me.ListChatContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListChatContact.Size = New System.Drawing.Size(221, 108)
        Me.ListChatContact.TabIndex = 110
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(9, 195)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(85, 14)
        Me.Label19.TabIndex = 115
        Me.Label19.Text = "My Status:"
        '
        'Frame14
        '
        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me.EditSendChatMsg)
        Me.Frame14.Controls.Add(Me.EditSendChatUserName)
        Me.Frame14.Controls.Add(Me.BtnSendChatMsg)
        Me.Frame14.Controls.Add(Me.ListChatMsg)
        Me.Frame14.Controls.Add(Me.LabelChatTyping)
        Me.Frame14.Controls.Add(Me.Label15)
        Me.Frame14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame14.Location = New System.Drawing.Point(254, 584)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame14.Size = New System.Drawing.Size(243, 225)
        Me.Frame14.TabIndex = 122
        Me.Frame14.TabStop = False
        Me.Frame14.Text = " Chat Message(s) "
        '
        'EditSendChatMsg
        '
        Me.EditSendChatMsg.AcceptsReturn = True
        Me.EditSendChatMsg.BackColor = System.Drawing.SystemColors.Window
        Me.EditSendChatMsg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditSendChatMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSendChatMsg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditSendChatMsg.Location = New System.Drawing.Point(112, 168)
        Me.EditSendChatMsg.MaxLength = 0
        Me.EditSendChatMsg.Name = "EditSendChatMsg"
        Me.EditSendChatMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSendChatMsg.Size = New System.Drawing.Size(121, 21)
        Me.EditSendChatMsg.TabIndex = 107
        '
        'EditSendChatUserName
        '
        Me.EditSendChatUserName.AcceptsReturn = True
        Me.EditSendChatUserName.BackColor = System.Drawing.SystemColors.Window
        Me.EditSendChatUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.EditSendChatUserName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditSendChatUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EditSendChatUserName.Location = New System.Drawing.Point(112, 136)
        Me.EditSendChatUserName.MaxLength = 0
        Me.EditSendChatUserName.Name = "EditSendChatUserName"
        Me.EditSendChatUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditSendChatUserName.Size = New System.Drawing.Size(121, 21)
        Me.EditSendChatUserName.TabIndex = 105
        '
        'BtnSendChatMsg
        '
        Me.BtnSendChatMsg.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSendChatMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnSendChatMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSendChatMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnSendChatMsg.Location = New System.Drawing.Point(9, 160)
        Me.BtnSendChatMsg.Name = "BtnSendChatMsg"
        Me.BtnSendChatMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnSendChatMsg.Size = New System.Drawing.Size(94, 31)
        Me.BtnSendChatMsg.TabIndex = 104
        Me.BtnSendChatMsg.Text = "Send"
        Me.BtnSendChatMsg.UseVisualStyleBackColor = False
        '
        'ListChatMsg
        '
        Me.ListChatMsg.BackColor = System.Drawing.SystemColors.Window
        Me.ListChatMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListChatMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListChatMsg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListChatMsg.Location = New System.Drawing.Point(9, 16)
        Me.ListChatMsg.Name = "ListChatMsg"
        Me.ListChatMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListChatMsg.Size = New System.Drawing.Size(223, 108)
        Me.ListChatMsg.TabIndex = 103
        '
        'LabelChatTyping
        '
        Me.LabelChatTyping.BackColor = System.Drawing.SystemColors.Control
        Me.LabelChatTyping.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelChatTyping.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChatTyping.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelChatTyping.Location = New System.Drawing.Point(9, 200)
        Me.LabelChatTyping.Name = "LabelChatTyping"
        Me.LabelChatTyping.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelChatTyping.Size = New System.Drawing.Size(224, 17)
        Me.LabelChatTyping.TabIndex = 108
        Me.LabelChatTyping.Text = "Typing"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(9, 139)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(87, 17)
        Me.Label15.TabIndex = 106
        Me.Label15.Text = "User Name:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(6, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(318, 496)
        Me.TabControl1.TabIndex = 128
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Frame3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(310, 469)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Main"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(310, 469)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Help"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 132)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(10, 207)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(294, 145)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Text = "Technical Support" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Live Help:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Available Monday – Friday 8:30 am – 5:30 pm Central Time (except major US" & _
            " holidays)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CALL 555-010-0123 or 555-010-0199"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'startupTimer
        '
        Me.startupTimer.Interval = 1000
        '
        'getipPush
        '
        Me.getipPush.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.getipPush.Cursor = System.Windows.Forms.Cursors.Hand
        Me.getipPush.FlatAppearance.BorderSize = 0
        Me.getipPush.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.getipPush.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.getipPush.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.getipPush.ForeColor = System.Drawing.Color.White
        Me.getipPush.Location = New System.Drawing.Point(400, 429)
        Me.getipPush.Name = "getipPush"
        Me.getipPush.Size = New System.Drawing.Size(266, 42)
        Me.getipPush.TabIndex = 129
        Me.getipPush.Text = "Get Your IP"
        Me.getipPush.UseVisualStyleBackColor = False
        '
        'PingCmd
        '
        Me.PingCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.PingCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PingCmd.FlatAppearance.BorderSize = 0
        Me.PingCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.PingCmd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PingCmd.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PingCmd.ForeColor = System.Drawing.Color.White
        Me.PingCmd.Location = New System.Drawing.Point(400, 147)
        Me.PingCmd.Name = "PingCmd"
        Me.PingCmd.Size = New System.Drawing.Size(266, 42)
        Me.PingCmd.TabIndex = 130
        Me.PingCmd.Text = "Ping Test"
        Me.PingCmd.UseVisualStyleBackColor = False
        '
        'controlCmd
        '
        Me.controlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.controlCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.controlCmd.FlatAppearance.BorderSize = 0
        Me.controlCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.controlCmd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.controlCmd.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.controlCmd.ForeColor = System.Drawing.Color.White
        Me.controlCmd.Location = New System.Drawing.Point(400, 376)
        Me.controlCmd.Name = "controlCmd"
        Me.controlCmd.Size = New System.Drawing.Size(266, 42)
        Me.controlCmd.TabIndex = 166
        Me.controlCmd.Text = "Control Panel"
        Me.controlCmd.UseVisualStyleBackColor = False
        '
        'audioDevices
        '
        Me.audioDevices.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.audioDevices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.audioDevices.FlatAppearance.BorderSize = 0
        Me.audioDevices.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.audioDevices.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.audioDevices.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.audioDevices.ForeColor = System.Drawing.Color.White
        Me.audioDevices.Location = New System.Drawing.Point(400, 321)
        Me.audioDevices.Name = "audioDevices"
        Me.audioDevices.Size = New System.Drawing.Size(266, 42)
        Me.audioDevices.TabIndex = 167
        Me.audioDevices.Text = "Audio Devices"
        Me.audioDevices.UseVisualStyleBackColor = False
        '
        'SpeedTestCmd
        '
        Me.SpeedTestCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.SpeedTestCmd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SpeedTestCmd.FlatAppearance.BorderSize = 0
        Me.SpeedTestCmd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.SpeedTestCmd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SpeedTestCmd.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpeedTestCmd.ForeColor = System.Drawing.Color.White
        Me.SpeedTestCmd.Location = New System.Drawing.Point(400, 92)
        Me.SpeedTestCmd.Name = "SpeedTestCmd"
        Me.SpeedTestCmd.Size = New System.Drawing.Size(266, 42)
        Me.SpeedTestCmd.TabIndex = 168
        Me.SpeedTestCmd.Text = "Speed Test"
        Me.SpeedTestCmd.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(400, 203)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(266, 42)
        Me.Button3.TabIndex = 169
        Me.Button3.Text = "UAC Settings"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(400, 262)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(266, 42)
        Me.Button4.TabIndex = 170
        Me.Button4.Text = "Firewall Settings"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(400, 37)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(266, 42)
        Me.Button5.TabIndex = 171
        Me.Button5.Text = "System Requirements"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(331, 44)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(57, 20)
        Me.CheckBox1.TabIndex = 172
        Me.CheckBox1.Text = "Done"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(331, 102)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(57, 20)
        Me.CheckBox2.TabIndex = 173
        Me.CheckBox2.Text = "Done"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(331, 159)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(57, 20)
        Me.CheckBox3.TabIndex = 174
        Me.CheckBox3.Text = "Done"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(331, 214)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(57, 20)
        Me.CheckBox4.TabIndex = 175
        Me.CheckBox4.Text = "Done"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(331, 274)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(57, 20)
        Me.CheckBox5.TabIndex = 176
        Me.CheckBox5.Text = "Done"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(331, 332)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(57, 20)
        Me.CheckBox6.TabIndex = 177
        Me.CheckBox6.Text = "Done"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(603, 482)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 16)
        Me.Label21.TabIndex = 179
        Me.Label21.Text = "20"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(430, 482)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(176, 26)
        Me.Label22.TabIndex = 180
        Me.Label22.Text = "Test Calls Remaining:"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(397, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(266, 19)
        Me.Label23.TabIndex = 181
        Me.Label23.Text = "Plug in a USB headset before you test."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(161, 53)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(132, 132)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(679, 510)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.SpeedTestCmd)
        Me.Controls.Add(Me.audioDevices)
        Me.Controls.Add(Me.controlCmd)
        Me.Controls.Add(Me.PingCmd)
        Me.Controls.Add(Me.getipPush)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Frame15)
        Me.Controls.Add(Me.Frame14)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Frame9)
        Me.Controls.Add(Me.Frame7)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.Text = "Test App     Ver.1.0.2                                                Example" & _
            " Telecom Ltd."
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        CType(Me.SliderMicVol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SliderSpkVol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame10.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame12.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.ZalvinorSIPUserAgentOCX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame16.ResumeLayout(False)
        Me.Frame17.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Frame15.ResumeLayout(False)
        Me.Frame15.PerformLayout()
        Me.Frame14.ResumeLayout(False)
        Me.Frame14.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
