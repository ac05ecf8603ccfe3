Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The contact goes to the engine first, and ListChatContact gains the typed text only when
    ''' ChatAddContact succeeds, so the list shows only contacts the engine accepted.
    ''' </summary>
    Private Sub BtnAddChatContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddChatContact.Click
        If Not ZalvinorSIPUserAgentOCX.ChatAddContact(EditChatContact.Text) Then
            ErrorMessages()
            Exit Sub
        End If
        ListChatContact.Items.Add(EditChatContact.Text)
    End Sub

    Private Sub BtnRemoveChatContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveChatContact.Click
        ' SelectedIndex is -1 when no contact is selected, and the handler then returns without
        ' calling the engine.
        Dim nIndex As Integer = ListChatContact.SelectedIndex

        If nIndex = -1 Then
            Return
        End If

        ' The list item itself is passed as the contact to remove, and the entry leaves the list
        ' only after the engine reports success, so the list and the engine's contacts stay in
        ' step.
        If Not ZalvinorSIPUserAgentOCX.ChatRemoveContact(ListChatContact.Items(nIndex)) Then
            ErrorMessages()
            Exit Sub
        End If
        ListChatContact.Items.RemoveAt(nIndex)
    End Sub

    Private Sub BtnSendChatMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSendChatMsg.Click
        ' The sent message is logged only after the engine accepts it. For example, user name
        ' "bob" and message "hi" give the entry "To bob: hi".
        If Not ZalvinorSIPUserAgentOCX.ChatSendMessageText(EditSendChatUserName.Text, EditSendChatMsg.Text, 0, 0) Then
            ErrorMessages()
            Exit Sub
        End If
        ListChatMsg.Items.Add("To " & EditSendChatUserName.Text & ": " & EditSendChatMsg.Text)
    End Sub

    ''' <summary>
    ''' Joins the call on line A to the call on line B, and this phone leaves both.
    ''' </summary>
    Private Sub BtnConsultTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsultTransfer.Click
        If Not ZalvinorSIPUserAgentOCX.JoinTwoLine(ComboConsultLineA.SelectedIndex, ComboConsultLineB.SelectedIndex) Then
            ErrorMessages()
        End If
    End Sub

    Private Sub CheckForwardCall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForwardCall.CheckedChanged
        ' Every change of the box, on or off, sends the current box state together with the number
        ' in EditForwardCallPhoneNo as it is at that moment.
        If Not ZalvinorSIPUserAgentOCX.ForwardCall(CheckForwardCall.Checked, EditForwardCallPhoneNo.Text) Then
            ErrorMessages()
        End If
    End Sub

    Private Sub CheckStartRecording_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckStartRecording.CheckedChanged
        Dim bRet As Boolean

        ' Ticking starts recording on the selected line and unticking stops it, so the box should
        ' be changed with the intended line selected.
        If CheckStartRecording.Checked Then
            bRet = ZalvinorSIPUserAgentOCX.StartRecording(ListLines.SelectedIndex, 0, False)
        Else
            bRet = ZalvinorSIPUserAgentOCX.StopRecording(ListLines.SelectedIndex)
        End If

        ' One check reports a failure from whichever of the two calls ran.
        If Not bRet Then
            ErrorMessages()
        End If
    End Sub

    Private Sub CheckForceInbandDTMF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForceInbandDTMF.CheckedChanged
        Dim bRet As Boolean

        If CheckForceInbandDTMF.Checked Then
            ' The DTMF setting is changed only for the line selected in ListLines when the box
            ' changes.
            bRet = ZalvinorSIPUserAgentOCX.EnableForceInbandDTMF(ListLines.SelectedIndex)
        Else
            bRet = ZalvinorSIPUserAgentOCX.DisableForceInbandDTMF(ListLines.SelectedIndex)
        End If

        If Not bRet Then
            ErrorMessages()
        End If
    End Sub

    Private Sub CheckMuteLineSPK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMuteLineSPK.CheckedChanged
        ' The selected index serves both as the engine line number and as the index into the
        ' per-line arrays that BtnOnline sizes to 0 to m_nTotalLine - 1.
        Dim nLine As Integer = ListLines.SelectedIndex

        If Not ZalvinorSIPUserAgentOCX.MuteLineSPK(nLine, CheckMuteLineSPK.Checked) Then
            ErrorMessages()
            Exit Sub
        End If
        ' The stored state changes only after the engine accepts it, so after a failure the array
        ' keeps the line's previous mute state.
        m_arrayMuteLineSPK(nLine) = CheckMuteLineSPK.Checked
    End Sub

    Private Sub CheckMuteLineMIC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMuteLineMIC.CheckedChanged
        Dim nLine As Integer = ListLines.SelectedIndex

        If Not ZalvinorSIPUserAgentOCX.MuteLineMIC(nLine, CheckMuteLineMIC.Checked) Then
            ErrorMessages()
            Exit Sub
        End If
        ' As with the speaker mute, the stored state is kept only when the engine accepts the
        ' change.
        m_arrayMuteLineMIC(nLine) = CheckMuteLineMIC.Checked
    End Sub

    ''' <summary>
    ''' The line's voice goes to the speakers that the two boxes tick: channel 0 is both, 1 the left
    ''' only, 2 the right only and 3 neither.
    ''' </summary>
    Private Sub CheckSpkListen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckLeftSpkListen.CheckedChanged, CheckRightSpkListen.CheckedChanged
        Dim nLine As Integer = ListLines.SelectedIndex
        Dim channel As Integer

        ' For example, with the left box ticked and the right box unticked, the first test fails
        ' and the second gives channel 1.
        If CheckLeftSpkListen.Checked And CheckRightSpkListen.Checked Then
            channel = 0
        ElseIf CheckLeftSpkListen.Checked Then
            channel = 1
        ElseIf CheckRightSpkListen.Checked Then
            channel = 2
        Else
            channel = 3
        End If

        ' Both boxes share this handler, so a change to either box sends the pair as one channel
        ' value.
        If Not ZalvinorSIPUserAgentOCX.LineVoiceChannelSPK(nLine, channel) Then
            ErrorMessages()
            Exit Sub
        End If
        ' Both flags are stored only after the engine accepts the channel, so they keep describing
        ' the line's last accepted setting.
        m_arrayListenLeftSpk(nLine) = CheckLeftSpkListen.Checked
        m_arrayListenRightSpk(nLine) = CheckRightSpkListen.Checked
    End Sub

    ''' <summary>
    ''' A conference takes every line's call off hold, so that all talk together. When it ends, all
    ''' but the selected line are held again.
    ''' </summary>
    Private Sub CheckStartConf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckStartConf.CheckedChanged
        Dim i As Integer
        Dim bRet As Boolean

        ' Every line from 0 to m_nTotalLine - 1 is visited, and idle lines are skipped without any
        ' engine call.
        For i = 0 To m_nTotalLine - 1
            If ZalvinorSIPUserAgentOCX.IsLineBusy(i) Then
                If CheckStartConf.Checked Then
                    bRet = ZalvinorSIPUserAgentOCX.UnHoldLine(i)
                    ListLines.Items(i) = "Line-" & CStr(i + 1) & " : BUSY"
                ElseIf i <> ListLines.SelectedIndex Then
                    bRet = ZalvinorSIPUserAgentOCX.HoldLine(i)
                    ListLines.Items(i) = "Line-" & CStr(i + 1) & " : HOLD"
                Else
                    ' The selected line is left as it is when the conference ends, and bRet is set
                    ' so the check below reports no error.
                    bRet = True
                End If
                ' A failure on one line is reported and the loop carries on with the remaining
                ' lines.
                If Not bRet Then
                    ErrorMessages()
                End If
            End If
        Next
    End Sub

    Private Sub CheckAllowConf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllowListenConf.CheckedChanged, CheckAllowSpeakConf.CheckedChanged
        Dim nLine As Integer = ListLines.SelectedIndex

        ' Both boxes go in one call, so a change to either box sends the current state of both.
        If Not ZalvinorSIPUserAgentOCX.ConfAllowLine(nLine, CheckAllowListenConf.Checked, CheckAllowSpeakConf.Checked) Then
            ErrorMessages()
            Exit Sub
        End If
        m_arrayAllowListenConf(nLine) = CheckAllowListenConf.Checked
        m_arrayAllowSpeakConf(nLine) = CheckAllowSpeakConf.Checked
    End Sub

    ''' <summary>
    ''' Each voice sets its pitch shift, in semitones; No Change sets the normal pitch.
    ''' </summary>
    Private Sub RadioVC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioVCNormal.CheckedChanged, RadioVCChipmunk.CheckedChanged, RadioVCHelium.CheckedChanged, RadioVCHouseHold.CheckedChanged, RadioVCGrandpa.CheckedChanged, RadioVCTeen.CheckedChanged
        Dim pitch As Integer

        ' A selection change raises CheckedChanged for the button being unticked and for the one
        ' being ticked. The unticked one exits here, so each selection makes only one engine call.
        If Not CType(sender, RadioButton).Checked Then
            Exit Sub
        End If

        ' The sender is compared by reference. RadioVCNormal, or any sender not matched here,
        ' falls through to pitch 0. For example, RadioVCGrandpa gives -8.
        If sender Is RadioVCChipmunk Then
            pitch = 12
        ElseIf sender Is RadioVCHelium Then
            pitch = 7
        ElseIf sender Is RadioVCHouseHold Then
            pitch = -4
        ElseIf sender Is RadioVCGrandpa Then
            pitch = -8
        ElseIf sender Is RadioVCTeen Then
            pitch = 3
        Else
            pitch = 0
        End If

        If Not ZalvinorSIPUserAgentOCX.VoiceChanger(pitch) Then
            ErrorMessages()
        End If
    End Sub

End Class
