Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ZalvinorSIPUserAgentOCX As AxMiriTra.AxZalvinorSIPUserAgentOCX
    Public WithEvents Frame15 As System.Windows.Forms.GroupBox
    Public WithEvents ComboMyChatStatus As System.Windows.Forms.ComboBox
    Public WithEvents BtnAddChatContact As System.Windows.Forms.Button
    Public WithEvents BtnRemoveChatContact As System.Windows.Forms.Button
    Public WithEvents EditChatContact As System.Windows.Forms.TextBox
    Public WithEvents ListChatContact As System.Windows.Forms.ListBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Frame14 As System.Windows.Forms.GroupBox
    Public WithEvents EditSendChatMsg As System.Windows.Forms.TextBox
    Public WithEvents EditSendChatUserName As System.Windows.Forms.TextBox
    Public WithEvents BtnSendChatMsg As System.Windows.Forms.Button
    Public WithEvents ListChatMsg As System.Windows.Forms.ListBox
    Public WithEvents LabelChatTyping As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Frame17 As System.Windows.Forms.GroupBox
    Public WithEvents CheckMuteLineMIC As System.Windows.Forms.CheckBox
    Public WithEvents CheckMuteLineSPK As System.Windows.Forms.CheckBox
    Public WithEvents CheckLeftSpkListen As System.Windows.Forms.CheckBox
    Public WithEvents CheckRightSpkListen As System.Windows.Forms.CheckBox
    Public WithEvents Frame16 As System.Windows.Forms.GroupBox
    Public WithEvents CheckAllowSpeakConf As System.Windows.Forms.CheckBox
    Public WithEvents CheckAllowListenConf As System.Windows.Forms.CheckBox
    Public WithEvents CheckStartConf As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioVCChipmunk As System.Windows.Forms.RadioButton
    Friend WithEvents RadioVCHelium As System.Windows.Forms.RadioButton
    Friend WithEvents RadioVCHouseHold As System.Windows.Forms.RadioButton
    Friend WithEvents RadioVCGrandpa As System.Windows.Forms.RadioButton
    Friend WithEvents RadioVCTeen As System.Windows.Forms.RadioButton
End Class
