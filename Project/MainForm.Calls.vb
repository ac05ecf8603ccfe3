' Connects the form's controls to a SIP user agent ActiveX control and reacts to the events it
' raises. Going online checks the account fields and line count, initializes the control, opens
' the lines, optionally registers, applies audio and codec options, and builds per-line arrays and
' list entries. Line N of the control is index N-1 in ListLines, and most per-line buttons act on
' the line selected there. Incoming calls are kept in two parallel list boxes, one for display
' text and one for call IDs, which must stay aligned by index. Label21 holds a count that is
' decremented on each successful connect and blocks dialing once it drops below 1.
Option Explicit On
Imports AxMiriTra

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button text records the current state, so one click handler both goes online and goes
    ''' offline. Going online runs a fixed order: validate input, set the licence, get the local IP,
    ''' initialize, open lines, register, then apply options and rebuild the UI. Any failing step
    ''' exits early, and the remaining setup does not run.
    ''' </summary>
    Private Sub BtnOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOnline.Click
        Dim i As Integer
        Dim MyIP As String
        Dim bRet As Boolean

        ' "Online" means the control is running, so this click takes it down. Timers and progress
        ' bars are reset before UnInitialize, and the dial and hang-up buttons are hidden so no
        ' call can be started while offline.
        If BtnOnline.Text = "Online" Then    'Go offline

            TimerTick.Enabled = False
            ProgressTimer.Enabled = False
            SpkProgBar.Value = 0
            MicProgBar.Value = 0

            ZalvinorSIPUserAgentOCX.UnInitialize()
            BtnOnline.Text = "Offline"
            BtnDial.Visible = False
            BtnHangUp.Visible = False

            Exit Sub
        End If

        ' An empty user name or proxy stops the method before the control is touched and leaves
        ' the button reading Offline.
        If EditAccountUserName.Text = "" Then
            BtnOnline.Text = "Offline"
            Exit Sub
        End If

        If EditAccountSIPProxy.Text = "" Then
            BtnOnline.Text = "Offline"
            Exit Sub
        End If

        'Must be in offline mode
        ' Text that is no whole number gives 0, which the check below refuses.
        Integer.TryParse(EditTotalLine.Text, m_nTotalLine)

        ' At least one line is required because the ReDim bounds below and ListLines.SelectedIndex
        ' = 0 both need a line at index 0.
        If m_nTotalLine <= 0 Then
            MsgBox("Total number of lines must be greater than 0.")
            Exit Sub
        End If

        ZalvinorSIPUserAgentOCX.SetLicenceKey("YOUR-LICENCE-KEY")

        'Initialize the local IP address. If is recommanded to put MyIP = "" to get the local IP from system. 
        'In some multi-homing server, for example 2 LAN card, we must the exact local IP only. If not, RTP will be trasmitted in 
        'the wrong LAN.
        MyIP = ZalvinorSIPUserAgentOCX.GetMyIP

        '========================= After Setting =================================  
        bRet = InitZalvinorVoIPObject(MyIP)

        ' A False from initialization stops the sequence before any line is opened, and the button
        ' text is left as it was.
        If Not bRet Then
            Exit Sub
        End If

        'open the lines
        bRet = OpenLines(MyIP, m_nTotalLine)

        If Not bRet Then
            Exit Sub
        End If

        '========================= After Open Lines =================================
        If CheckRegisterToProxy.Checked Then
            ' Registration is attempted only when the checkbox is ticked. On failure the error is
            ' shown, the button reads Offline, and none of the later options or UI setup run.
            bRet = ZalvinorSIPUserAgentOCX.RegisterToProxy(1800)
            If Not bRet Then
                ErrorMessages()
                BtnOnline.Text = "Offline"
                Exit Sub
            Else
                AddToStatusLog("Registering to SIP Proxy.")
            End If
        End If
        ' Keep-alive is turned on whether or not registration was requested.
        ZalvinorSIPUserAgentOCX.EnableKeepAlive(10)

        ' Applies the current echo checkbox at startup. The CheckedChanged handler below then
        ' keeps the setting in step with later clicks.
        If CheckEchoCancel.Checked Then
            ZalvinorSIPUserAgentOCX.EnableEchoNoiseCancellation()
        Else
            ZalvinorSIPUserAgentOCX.DisableEchoNoiseCancellation()
        End If

        ' Every codec is cleared first, so afterwards exactly the ticked boxes are selected. The
        ' index for each box (GSM610 0, iLBC 1, G711A 2, G711U 3, G729 4) must match the mapping
        ' in the codec CheckedChanged handlers.
        ZalvinorSIPUserAgentOCX.DeselectAllVoiceCodec()

        If CheckG711U.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(3)
        End If
        If CheckG729.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(4)
        End If
        If CheckG711A.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(2)
        End If
        If CheckGSM610.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(0)
        End If
        If CheckiLBC.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(1)
        End If

        ComboConsultLineA.Items.Clear()
        ComboConsultLineB.Items.Clear()
        ListLines.Items.Clear()

        ' Each array gets one entry per line, indexed by line number. For example, 4 lines gives
        ' indices 0 to 3. Preserve keeps earlier values, but the loop below overwrites every entry
        ' anyway.
        ReDim Preserve m_arrayMuteLineSPK(0 To (m_nTotalLine - 1))
        ReDim Preserve m_arrayMuteLineMIC(0 To (m_nTotalLine - 1))
        ReDim Preserve m_arrayListenLeftSpk(0 To (m_nTotalLine - 1))
        ReDim Preserve m_arrayListenRightSpk(0 To (m_nTotalLine - 1))
        ReDim Preserve m_arrayAllowListenConf(0 To (m_nTotalLine - 1))
        ReDim Preserve m_arrayAllowSpeakConf(0 To (m_nTotalLine - 1))

        ' For every line this sets unmuted, listen-both-speakers and conference-allowed defaults,
        ' and adds "Line-1" to "Line-n" entries. List index i stands for control line i.
        For i = 0 To (m_nTotalLine - 1)
            m_arrayMuteLineSPK(i) = False
            m_arrayMuteLineMIC(i) = False
            m_arrayListenLeftSpk(i) = True
            m_arrayListenRightSpk(i) = True
            m_arrayAllowListenConf(i) = True
            m_arrayAllowSpeakConf(i) = True

            ComboConsultLineA.Items.Add("Line-" & CStr(i + 1))
            ComboConsultLineB.Items.Add("Line-" & CStr(i + 1))
            ListLines.Items.Add("Line-" & CStr(i + 1) & " : IDLE")
        Next
        ListLines.SelectedIndex = 0

        CheckLeftSpkListen.Checked = True
        CheckRightSpkListen.Checked = True
        CheckAllowListenConf.Checked = True
        CheckAllowSpeakConf.Checked = True
        CheckMuteLineSPK.Checked = False
        CheckMuteLineMIC.Checked = False
        EditForwardCallPhoneNo.Text = " "
        CheckForwardCall.Checked = False
        EditForwardCallPhoneNo.Text = ""
        RadioVCNormal.Checked = True
        ComboConsultLineA.SelectedIndex = 0
        ' B defaults to the second line when there is one. With 3 lines A is index 0 and B is
        ' index 1; with 1 line both are index 0.
        ComboConsultLineB.SelectedIndex = Math.Min(1, m_nTotalLine - 1)

        ' The dial-tone choice is read once when going online. Changing the checkbox later does
        ' not update m_bPlayDialTone in this method.
        m_bPlayDialTone = CheckPlayDialTone.Checked

        BtnOnline.Text = "Online"

        ' Devices are listed, and timers and call buttons are enabled, only after every earlier
        ' step has succeeded.
        UpdateSoundDevices()
        UpdateStatusCombo()
        TimerTick.Enabled = True
        ProgressTimer.Enabled = True
        BtnDial.Visible = True
        BtnHangUp.Visible = True

    End Sub

    ''' <summary>
    ''' Cleans the typed number to digits, enforces the Label21 count, picks a free line with
    ''' FindLine, and dials on it with the chosen audio devices. The settings are saved only after a
    ''' dial that the control accepted.
    ''' </summary>
    Private Sub BtnDial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDial.Click
        Dim i As Integer
        Dim strChar As String
        Dim strDigits As String
        Dim ascval As Integer
        Dim phoneNumber As String
        Dim nPhoneNumberLen As Integer
        Dim bRet As Boolean
        Dim nLine As Integer
        
        phoneNumber = EditPhoneNo.Text
        nPhoneNumberLen = Len(phoneNumber)

        strChar = ""
        strDigits = ""

        'remove non digit from telephone number
        'this code is nessesary because when you right-click and do a copy and pate
        'and you have copied text which includes a non number you will get an error
        'unless you setup this code to scan out anything that is not a number.

        For i = 1 To nPhoneNumberLen
            ' Codes 48 to 57 are the characters 0 to 9, and anything else is dropped. For example
            ' "+1 (800) 555-0100" becomes "18005550100".
            strChar = Mid$(phoneNumber, i, 1)
            ascval = Asc(strChar)
            If ascval < 48 Or ascval > 57 Then
                strChar = ""
            End If
            strDigits = strDigits & strChar
        Next i

        'if the first char is a "1" we chop it off as well
        'this will not chop any 1's that are in the middle of the number

        If Mid$(strDigits, 1, 1) = "1" Then
            ' Mid$ with length 10 keeps at most the ten digits after the leading 1. So
            ' "18005550100" becomes "8005550100", and any digits beyond those ten are dropped too.
            strDigits = Mid$(strDigits, 2, 10)
        End If

        ' The cleaned number is written back, so the empty check below sees the digits only. Input
        ' such as "+-" becomes empty here.
        EditPhoneNo.Text = strDigits

        ' Val returns 0 for text that is not numeric, so an empty or non-numeric Label21 counts as
        ' used up. All four blocks test the same condition: clear TextBox1, hide the online
        ' button, show a message, and stop.
        If Val(Label21.Text) < 1 Then
            TextBox1.Text = ""
        End If

        If Val(Label21.Text) < 1 Then
            BtnOnline.Visible = False
        End If

        If Val(Label21.Text) < 1 Then
            MsgBox("Test App is completed.")
        End If

        If Val(Label21.Text) < 1 Then
            Exit Sub
        End If

        'if the field is empty.
        If EditPhoneNo.Text = "" Then
            MsgBox("Please enter a phone number.")
            Exit Sub
        End If

        ' FindLine returns -1 when no line is free, and nothing is dialed in that case.
        nLine = FindLine()
        If (nLine = -1) Then
            MsgBox("No line is free")
            Exit Sub
        End If

        ' Combo index 0 is "Default Device", so subtracting 1 passes -1 for the default and i for
        ' the device listed at combo index i+1.
        bRet = ZalvinorSIPUserAgentOCX.DialCall(nLine, EditPhoneNo.Text, ComboAudioIn.SelectedIndex - 1, ComboAudioOut.SelectedIndex - 1)

        If Not bRet Then
            ErrorMessages()
            Exit Sub
        Else
            ' Str puts a leading space before positive numbers, so the log reads "Line- 1". The
            ' list entry uses Trim to give "Line-1".
            AddToStatusLog("Line-" & Str(nLine + 1) & ": Dialing.")
            ListLines.Items(nLine) = "Line-" & Trim(Str(nLine + 1)) & " : CONNECTING"
        End If

        SaveIniData()

    End Sub
    Private Sub BtnClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearLog.Click
        ListStatusLog.Items.Clear()
    End Sub
    ''' <summary>
    ''' The number pad buttons all work the same way. Each appends its digit to the number field and
    ''' sends it as DTMF on the selected line, so while a call is up the keys are heard by the far
    ''' end.
    ''' </summary>
    Private Sub BtnDialPad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad1.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "1"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "1")
    End Sub
    Private Sub BtnDialPad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad2.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "2"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "2")
    End Sub
    Private Sub BtnDialPad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad3.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "3"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "3")
    End Sub
    Private Sub BtnDialPad4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad4.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "4"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "4")
    End Sub
    Private Sub BtnDialPad5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad5.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "5"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "5")
    End Sub
    Private Sub BtnDialPad6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad6.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "6"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "6")
    End Sub
    Private Sub BtnDialPad7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad7.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "7"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "7")
    End Sub
    Private Sub BtnDialPad8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad8.Click
        EditPhoneNo.Text = EditPhoneNo.Text & "8"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "8")
    End Sub
    Private Sub BtnDialPad9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad9.Click

        EditPhoneNo.Text = EditPhoneNo.Text & "9"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "9")

    End Sub
    ''' <summary>
    ''' Star and hash are sent only as DTMF and are never added to the number field, because BtnDial
    ''' keeps digits only.
    ''' </summary>
    Private Sub BtnDialPadStar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPadStar.Click
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "*")
    End Sub
    Private Sub BtnDialPad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad0.Click

        EditPhoneNo.Text = EditPhoneNo.Text & "0"
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "0")

    End Sub
    Private Sub BtnDialPadNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPadNo.Click
        ZalvinorSIPUserAgentOCX.DigitDTMF(ListLines.SelectedIndex, "#")
    End Sub
    ''' <summary>
    ''' Disconnects the line selected in ListLines. The tone, timer and Label20 cleanup runs even if
    ''' Disconnect fails, but the log entry is written only on success.
    ''' </summary>
    Private Sub BtnHangUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHangUp.Click
        Dim nLine As Integer
        Dim bRet As Boolean
        nLine = ListLines.SelectedIndex
        bRet = ZalvinorSIPUserAgentOCX.Disconnect(nLine)


        If Not bRet Then
            ErrorMessages()
        End If

        StopDialTone()
        startupTimer.Enabled = False
        Label20.Visible = False
        ' Label20 is hidden and reset to "30", the same reset that OnDisconnectCall does when the
        ' far side hangs up.
        Label20.Text = "30"
        If bRet Then ListStatusLog.Items.Add("Line-" & Str(nLine + 1) & ": Call Disconnected")
    End Sub
    ''' <summary>
    ''' Recording actions use the selected line, not the line most recently connected.
    ''' </summary>
    Private Sub BtnResetRecordingBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetRecordingBuffer.Click
        Dim nLine As Integer

        nLine = ListLines.SelectedIndex
        ZalvinorSIPUserAgentOCX.ResetRecording(nLine)
    End Sub
    Private Sub BtnSaveToWaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveToWaveFile.Click
        Dim nLine As Integer
        Dim bRet As Boolean

        nLine = ListLines.SelectedIndex
        ' The file name is passed exactly as typed; the control's return value alone decides
        ' whether the error or the success message is shown.
        bRet = ZalvinorSIPUserAgentOCX.SaveRecordingToWaveFile(nLine, EditSaveFileName.Text)

        If Not bRet Then
            ErrorMessages()
            Exit Sub
        Else
            MsgBox("Saved Successfully")
        End If

    End Sub

    ''' <summary>
    ''' Removes a call from both incoming lists at the same index, keeping the two lists aligned. An
    ''' ID that is not found leaves both lists as they are.
    ''' </summary>
    Private Sub RemoveCallIdFromList(ByVal CallId As String)
        ' ListBox.FindString matches the first item that starts with the given text, ignoring
        ' case, and returns -1 when none does.
        Dim nIndex As Integer = ListIncomingCallIds.FindString(CallId)

        If nIndex = -1 Then
            Return
        End If

        ' The display list and the ID list are removed from at the same index, because entry i of
        ' ListIncomingCall describes the call whose ID is entry i of ListIncomingCallIds.
        ListIncomingCall.Items.RemoveAt(nIndex)
        ListIncomingCallIds.Items.RemoveAt(nIndex)

    End Sub
    ''' <summary>
    ''' Accepts the selected incoming call on a free line. The ID is read from the parallel ID list,
    ''' and after a successful accept the entry is removed and the first remaining call is selected.
    ''' </summary>
    Private Sub BtnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAccept.Click
        Dim nIndex As Integer
        Dim callId As String
        Dim nLine As Integer
        Dim bRet As Boolean

        nIndex = ListIncomingCall.SelectedIndex

        If nIndex = -1 Then
            Return
        End If

        ' The call ID comes from the ID list at the index selected in the display list; this
        ' relies on the two lists staying aligned.
        callId = ListIncomingCallIds.Items(nIndex)

        nLine = FindLine()

        If (nLine = -1) Then
            MsgBox("No line is free")
            Exit Sub
        End If

        bRet = ZalvinorSIPUserAgentOCX.AcceptCall(nLine, callId, ComboAudioIn.SelectedIndex - 1, ComboAudioOut.SelectedIndex - 1)

        If Not bRet Then
            ErrorMessages()
            Exit Sub
        End If

        ' The ring tone stops and the entry goes only after AcceptCall succeeds. On failure the
        ' call stays listed and can be retried.
        StopTone()
        RemoveCallIdFromList(callId)

        ' Removing the selected item clears the selection, so the first remaining call is selected
        ' to keep Accept and Reject ready to use.
        If ListIncomingCall.SelectedIndex = -1 And ListIncomingCall.Items.Count > 0 Then
            ListIncomingCall.SelectedIndex = 0
        End If

        ' The line shows CONNECTING until OnSuccessToConnect replaces it with HOLD or BUSY.
        ListLines.Items(nLine) = "Line-" & Trim(Str(nLine + 1)) & " : CONNECTING"

    End Sub

    ''' <summary>
    ''' Rejecting needs only the call ID, not a free line. The list is left as it is when RejectCall
    ''' returns False.
    ''' </summary>
    Private Sub BtnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReject.Click
        Dim nIndex As Integer
        Dim callId As String
        Dim bRet As Boolean


        nIndex = ListIncomingCall.SelectedIndex

        If nIndex = -1 Then
            Return
        End If

        callId = ListIncomingCallIds.Items(nIndex)
        bRet = ZalvinorSIPUserAgentOCX.RejectCall(callId)

        If Not bRet Then
            ErrorMessages()
            Return
        End If


        StopTone()
        RemoveCallIdFromList(callId)


        If ListIncomingCall.SelectedIndex = -1 And ListIncomingCall.Items.Count > 0 Then
            ListIncomingCall.SelectedIndex = 0
        End If


    End Sub
    ''' <summary>
    ''' PlayWaveOpen loads the file for the selected line and must be called before PlayWaveStart
    ''' for that line.
    ''' </summary>
    Private Sub BtnSetPlayFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetPlayFile.Click
        Dim nLine As Integer
        Dim bRet As Boolean

        nLine = ListLines.SelectedIndex
        bRet = ZalvinorSIPUserAgentOCX.PlayWaveOpen(nLine, EditPlayFileName.Text)

        If Not bRet Then
            ErrorMessages()
        End If

    End Sub

    Private Sub BtnStartPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartPlay.Click
        Dim nLine As Integer
        Dim bRet As Boolean
        nLine = ListLines.SelectedIndex
        ' The CheckPlayListen value is passed with the start request for the selected line.
        bRet = ZalvinorSIPUserAgentOCX.PlayWaveStart(nLine, CheckPlayListen.Checked)

        If Not bRet Then
            ErrorMessages()
        End If


    End Sub

    Private Sub BtnPlayRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayRewind.Click
        Dim nLine As Integer
        Dim bRet As Boolean

        nLine = ListLines.SelectedIndex
        ' The position moves back by 2 in whatever units PlayWavePosition reports. For example,
        ' position 10 becomes 8.
        bRet = ZalvinorSIPUserAgentOCX.PlayWaveSkipTo(nLine, ZalvinorSIPUserAgentOCX.PlayWavePosition(nLine) - 2)

        If Not bRet Then
            ErrorMessages()
        End If


    End Sub

    Private Sub BtnPlayForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayForward.Click
        Dim nLine As Integer
        Dim bRet As Boolean

        nLine = ListLines.SelectedIndex
        ' Same as rewind but forward by 2. For example, position 10 becomes 12.
        bRet = ZalvinorSIPUserAgentOCX.PlayWaveSkipTo(nLine, ZalvinorSIPUserAgentOCX.PlayWavePosition(nLine) + 2)

        If Not bRet Then
            ErrorMessages()
        End If

    End Sub

    Private Sub BtnPlayPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayPause.Click
        Dim nLine As Integer
        Dim bRet As Boolean

        nLine = ListLines.SelectedIndex
        bRet = ZalvinorSIPUserAgentOCX.PlayWavePause(nLine)

        If Not bRet Then
            ErrorMessages()
        End If


    End Sub

    Private Sub BtnPlayStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayStop.Click
        Dim nLine As Integer
        Dim bRet As Boolean

        nLine = ListLines.SelectedIndex
        bRet = ZalvinorSIPUserAgentOCX.PlayWaveStop(nLine)

        If Not bRet Then
            ErrorMessages()
        End If


    End Sub
    ''' <summary>
    ''' Switches echo and noise cancellation at runtime, matching the setting applied when going
    ''' online.
    ''' </summary>
    Private Sub CheckEchoCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEchoCancel.CheckedChanged
        If CheckEchoCancel.Checked Then
            ZalvinorSIPUserAgentOCX.EnableEchoNoiseCancellation()
        Else
            ZalvinorSIPUserAgentOCX.DisableEchoNoiseCancellation()
        End If

    End Sub

    ''' <summary>
    ''' Only the enable call is checked for failure; the disable call's result is not read.
    ''' </summary>
    Private Sub CheckAGC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAGC.CheckedChanged
        If CheckAGC.Checked Then
            Dim bRet As Boolean = ZalvinorSIPUserAgentOCX.EnableAGC(8000)
            If Not bRet Then
                ErrorMessages()
            End If
        Else
            ZalvinorSIPUserAgentOCX.DisableAGC()
        End If
    End Sub
    Private Sub CheckMicBoost_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMicBoost.CheckedChanged
        If CheckMicBoost.Checked Then
            ZalvinorSIPUserAgentOCX.EnableMicBoost()
        Else
            ZalvinorSIPUserAgentOCX.DisableMicBoost()
        End If
    End Sub

    Private Sub CheckDisturb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckDisturb.CheckedChanged

        If CheckDisturb.Checked Then
            ZalvinorSIPUserAgentOCX.EnableDonotDisturb()
        Else
            ZalvinorSIPUserAgentOCX.DisableDonotDisturb()
        End If

    End Sub

    ''' <summary>
    ''' Each codec box selects or deselects one codec index at runtime. These indices must match the
    ''' ones used in BtnOnline_Click.
    ''' </summary>
    Private Sub CheckGSM610_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckGSM610.CheckedChanged
        If CheckGSM610.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(0)
        Else
            ZalvinorSIPUserAgentOCX.DeselectVoiceCodec(0)
        End If

    End Sub
    Private Sub CheckiLBC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckiLBC.CheckedChanged
        If CheckiLBC.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(1)
        Else
            ZalvinorSIPUserAgentOCX.DeselectVoiceCodec(1)
        End If

    End Sub

    Private Sub CheckG711A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckG711A.CheckedChanged
        If CheckG711A.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(2)
        Else
            ZalvinorSIPUserAgentOCX.DeselectVoiceCodec(2)
        End If
    End Sub

    Private Sub CheckG711U_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckG711U.CheckedChanged
        If CheckG711U.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(3)
        Else
            ZalvinorSIPUserAgentOCX.DeselectVoiceCodec(3)
        End If

    End Sub

    Private Sub CheckG729_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckG729.CheckedChanged
        If CheckG729.Checked Then
            ZalvinorSIPUserAgentOCX.SelectVoiceCodec(4)
        Else
            ZalvinorSIPUserAgentOCX.DeselectVoiceCodec(4)
        End If
    End Sub

    ''' <summary>
    ''' Transfers the call on the selected line to the number typed, as entered, without the digit
    ''' cleanup that BtnDial does.
    ''' </summary>
    Private Sub BtnTransferCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransferCall.Click
        Dim nLine As Integer
        Dim bRet As Boolean

        nLine = ListLines.SelectedIndex
        bRet = ZalvinorSIPUserAgentOCX.TransferCallEx(nLine, EditTransferPhoneNo.Text)

        If Not bRet Then
            ErrorMessages()
        End If


    End Sub

    Private Sub CheckSpkMute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSpkMute.CheckedChanged
        ' Speaker and mic mute are passed without a line number, unlike the per-line mute arrays
        ' set up when going online.
        ZalvinorSIPUserAgentOCX.MuteSpk(CheckSpkMute.Checked)
    End Sub

    Private Sub CheckMuteMic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMuteMic.CheckedChanged
        ZalvinorSIPUserAgentOCX.MuteMic(CheckMuteMic.Checked)
    End Sub
    Private Sub ZalvinorSIPUserAgentOCX_OnCallTransferAccepted(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent) Handles ZalvinorSIPUserAgentOCX.OnCallTransferAccepted
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Transfer accepted.")
    End Sub
    Private Sub ZalvinorSIPUserAgentOCX_OnConnecting(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnConnectingEvent) Handles ZalvinorSIPUserAgentOCX.OnConnecting
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Connecting.")
    End Sub

    ''' <summary>
    ''' Runs when a call ends from the control's side, and does the same tone, timer and Label20
    ''' cleanup as BtnHangUp.
    ''' </summary>
    Private Sub ZalvinorSIPUserAgentOCX_OnDisconnectCall(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEvent) Handles ZalvinorSIPUserAgentOCX.OnDisconnectCall
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Hung up.")
        startupTimer.Enabled = False
        Label20.Visible = False
        Label20.Text = "30"
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnFailToConnect(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEvent) Handles ZalvinorSIPUserAgentOCX.OnFailToConnect
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Fail to connect.")
    End Sub

    ''' <summary>
    ''' Adds a new incoming call to both lists at the same time, so they stay aligned. An ID already
    ''' present, matched by prefix through FindString, is not added again.
    ''' </summary>
    Private Sub ZalvinorSIPUserAgentOCX_OnIncomingCall(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEvent) Handles ZalvinorSIPUserAgentOCX.OnIncomingCall
        Dim nIndex As Integer

        nIndex = ListIncomingCallIds.FindString(e.callId)
        If nIndex = -1 Then
            ListIncomingCallIds.Items.Add(e.callId)

            ' The display name is shown when the caller sent one, otherwise the user name.
            If e.displayName.Length <> 0 Then
                ListIncomingCall.Items.Add("CLI: " & e.displayName)
            Else
                ListIncomingCall.Items.Add("CLI: " & e.userName)
            End If

        End If

        ' Selects the first call when nothing is selected, so Accept works without a click on the
        ' list.
        If ListIncomingCall.SelectedIndex = -1 And ListIncomingCall.Items.Count > 0 Then
            ListIncomingCall.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' The ring tone plays only when the ring-tone box is ticked at the moment ringing starts.
    ''' </summary>
    Private Sub ZalvinorSIPUserAgentOCX_OnIncomingCallRingingStart(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent) Handles ZalvinorSIPUserAgentOCX.OnIncomingCallRingingStart
        If CheckPlayRingTone.Checked Then
            StartTone()
        End If
    End Sub

    ''' <summary>
    ''' Ringing stops whether the call was answered, rejected or abandoned, so the entry is removed
    ''' here too. A second removal after Accept finds nothing and does nothing.
    ''' </summary>
    Private Sub ZalvinorSIPUserAgentOCX_OnIncomingCallRingingStop(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent) Handles ZalvinorSIPUserAgentOCX.OnIncomingCallRingingStop
        RemoveCallIdFromList(e.callId)
        StopTone()
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnPlayWaveDone(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEvent) Handles ZalvinorSIPUserAgentOCX.OnPlayWaveDone
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Play wave done.")
    End Sub

    ''' <summary>
    ''' The SIP status 180 (Ringing) starts the local dial tone, 183 (Session Progress) stops it,
    ''' and any other provisional code is only logged.
    ''' </summary>
    Private Sub ZalvinorSIPUserAgentOCX_OnProvisionalResponse(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEvent) Handles ZalvinorSIPUserAgentOCX.OnProvisionalResponse
        If e.statusCode = 180 Then
            StartDialTone()
        ElseIf e.statusCode = 183 Then
            StopDialTone()
        End If

        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnGeneralFailureResponse(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent) Handles ZalvinorSIPUserAgentOCX.OnGeneralFailureResponse
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & " Response: " & e.reasonPhrase)
    End Sub
    Private Sub ZalvinorSIPUserAgentOCX_OnRedirectionResponse(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEvent) Handles ZalvinorSIPUserAgentOCX.OnRedirectionResponse
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnRequestFailureResponse(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEvent) Handles ZalvinorSIPUserAgentOCX.OnRequestFailureResponse
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub
    Private Sub ZalvinorSIPUserAgentOCX_OnServerFailureResponse(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEvent) Handles ZalvinorSIPUserAgentOCX.OnServerFailureResponse
        StopDialTone()
        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Response: " & e.reasonPhrase)
    End Sub

    ''' <summary>
    ''' A connected line is shown BUSY only if it is the selected line. Any other line is put on
    ''' hold at once, so only the selected line stays active.
    ''' </summary>
    Private Sub ZalvinorSIPUserAgentOCX_OnSuccessToConnect(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEvent) Handles ZalvinorSIPUserAgentOCX.OnSuccessToConnect
        Dim nVolume As Integer
        StopDialTone()

        If e.lineNo <> ListLines.SelectedIndex Then
            ZalvinorSIPUserAgentOCX.HoldLine(e.lineNo)
            ListLines.Items(e.lineNo) = "Line-" & Trim(Str(e.lineNo + 1)) & " : HOLD"
        Else
            ListLines.Items(e.lineNo) = "Line-" & Trim(Str(e.lineNo + 1)) & " : BUSY"
        End If

        AddToStatusLog("Line-" & Str(e.lineNo + 1) & ": Success to connect.")

        nVolume = ZalvinorSIPUserAgentOCX.GetSpkVolume()
        ' The slider works in steps of 25 units of control volume. For example, a volume of 100
        ' gives slider 4, and the division result is rounded to a whole number when assigned.
        SliderSpkVol.Value = nVolume / 25
        nVolume = ZalvinorSIPUserAgentOCX.GetMicVolume()
        SliderMicVol.Value = nVolume / 25

        ' The mic boost box is synced to the control's state; setting it fires
        ' CheckMicBoost_CheckedChanged, which applies that same state again.
        CheckMicBoost.Checked = ZalvinorSIPUserAgentOCX.IsMicBoostEnable()
        startupTimer.Enabled = True

        ' The Label21 count goes down by one on each successful connect, for example "5" becomes
        ' "4", and is then saved. BtnDial refuses to dial once it is below 1.
        Label21.Text = Val(Label21.Text) - 1
        SaveIniData()

    End Sub


    Private Sub ZalvinorSIPUserAgentOCX_OnTryingToRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZalvinorSIPUserAgentOCX.OnTryingToRegister
        AddToStatusLog("Trying to register.")
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnSuccessToRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZalvinorSIPUserAgentOCX.OnSuccessToRegister
        AddToStatusLog("Success to register.")
    End Sub

    ''' <summary>
    ''' After a failed registration the button reads Offline, so the next click takes the go-online
    ''' path again.
    ''' </summary>
    Private Sub ZalvinorSIPUserAgentOCX_OnFailToRegisterEx(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEvent) Handles ZalvinorSIPUserAgentOCX.OnFailToRegisterEx
        AddToStatusLog("Failed: " & e.reasonPhrase)
        BtnOnline.Text = "Offline"
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnTryingToReRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZalvinorSIPUserAgentOCX.OnTryingToReRegister
        AddToStatusLog("Trying to Re-Register.")
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnFailToReRegisterEx(ByVal sender As System.Object, ByVal e As AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEvent) Handles ZalvinorSIPUserAgentOCX.OnFailToReRegisterEx
        AddToStatusLog("Fail to Re-Register: " & e.reasonPhrase)
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnSuccessToReRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZalvinorSIPUserAgentOCX.OnSuccessToReRegister
        AddToStatusLog("Success to Re-Register.")
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnSuccessToUnRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZalvinorSIPUserAgentOCX.OnSuccessToUnRegister
        AddToStatusLog("Unregistered successfully.")
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnTryingToUnRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZalvinorSIPUserAgentOCX.OnTryingToUnRegister
        AddToStatusLog("Trying to Unregister.")
    End Sub

    Private Sub ZalvinorSIPUserAgentOCX_OnFailToUnRegister(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZalvinorSIPUserAgentOCX.OnFailToUnRegister
        AddToStatusLog("Fail to unregister.")
    End Sub

    Private Sub SliderSpkVol_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderSpkVol.Scroll
        ' The slider value is scaled up by 25 to match the scaling used in OnSuccessToConnect. For
        ' example, slider 4 sets a volume of 100.
        ZalvinorSIPUserAgentOCX.SetSpkVolume(SliderSpkVol.Value * 25)
    End Sub

    Private Sub SliderMicVol_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderMicVol.Scroll
        ZalvinorSIPUserAgentOCX.SetMicVolume(SliderMicVol.Value * 25)
    End Sub

    ''' <summary>
    ''' Rebuilds both device combos with "Default Device" at index 0 and device i at index i+1,
    ''' which is the offset that DialCall and AcceptCall remove by subtracting 1.
    ''' </summary>
    Private Sub UpdateSoundDevices()
        Dim i As Integer
        Dim total As Integer


        ComboAudioIn.Items.Clear()
        ComboAudioIn.Items.Add("Default Device")
        ' With no devices, total becomes -1 and the loop does not run, leaving only "Default
        ' Device", which is then selected.
        total = ZalvinorSIPUserAgentOCX.GetAudioInDevTotal() - 1

        For i = 0 To total
            ComboAudioIn.Items.Add(ZalvinorSIPUserAgentOCX.GetAudioInDevName(i))
        Next
        ComboAudioIn.SelectedIndex = 0


        ComboAudioOut.Items.Clear()
        ComboAudioOut.Items.Add("Default Device")
        total = ZalvinorSIPUserAgentOCX.GetAudioOutDevTotal() - 1

        For i = 0 To total
            ComboAudioOut.Items.Add(ZalvinorSIPUserAgentOCX.GetAudioOutDevName(i))
        Next
        ComboAudioOut.SelectedIndex = 0

    End Sub
End Class
