Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Public WithEvents CheckPlayListen As System.Windows.Forms.CheckBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents CheckStartRecording As System.Windows.Forms.CheckBox
    Public WithEvents ComboAudioIn As System.Windows.Forms.ComboBox
    Public WithEvents ComboAudioOut As System.Windows.Forms.ComboBox
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents ListLines As System.Windows.Forms.ListBox
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents CheckAGC As System.Windows.Forms.CheckBox
    Public WithEvents CheckDisturb As System.Windows.Forms.CheckBox
    Public WithEvents CheckMicBoost As System.Windows.Forms.CheckBox
    Public WithEvents CheckEchoCancel As System.Windows.Forms.CheckBox
    Public WithEvents CheckG711A As System.Windows.Forms.CheckBox
    Public WithEvents CheckiLBC As System.Windows.Forms.CheckBox
    Public WithEvents CheckGSM610 As System.Windows.Forms.CheckBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents BtnResetRecordingBuffer As System.Windows.Forms.Button
    Public WithEvents TimerTick As System.Windows.Forms.Timer
    Public WithEvents Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents CheckG711U As System.Windows.Forms.CheckBox
    Friend WithEvents SliderMicVol As System.Windows.Forms.TrackBar
    Private WithEvents MicProgBar As System.Windows.Forms.ProgressBar
    Private WithEvents SpkProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SliderSpkVol As System.Windows.Forms.TrackBar
    Public WithEvents CheckCaptureSoundDevice As System.Windows.Forms.CheckBox
    Public WithEvents EditTotalLine As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents EditAccountSIPProxy As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents CheckPlayDialTone As System.Windows.Forms.CheckBox
    Public WithEvents CheckForceInbandDTMF As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents BtnConsultTransfer As System.Windows.Forms.Button
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents ComboConsultLineB As System.Windows.Forms.ComboBox
    Public WithEvents ComboConsultLineA As System.Windows.Forms.ComboBox
    Public WithEvents CheckG729 As System.Windows.Forms.CheckBox

End Class
