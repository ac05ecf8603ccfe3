Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The folder of the program, where the settings file and the tone files are.
    ''' </summary>
    Private Shared Function ProgramFile(ByVal name As String) As String
        Return System.IO.Path.Combine(System.IO.Path.GetDirectoryName(GetType(MainForm).Assembly.Location), name)
    End Function

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadIniData()
    End Sub

    ''' <summary>
    ''' Adds a line to the status log and scrolls so that the newest line is in view.
    ''' </summary>
    Private Sub AddToStatusLog(ByVal text As String)
        ListStatusLog.Items.Add(text)
        ListStatusLog.TopIndex = ListStatusLog.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Returns the first line that the engine does not report busy, or -1 when every line is.
    ''' </summary>
    Private Function FindLine() As Integer
        Dim i As Integer

        For i = 0 To m_nTotalLine - 1
            If Not ZalvinorSIPUserAgentOCX.IsLineBusy(i) Then
                Return i
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' The ringback tone of an outgoing call, looped until StopDialTone, and only while the dial
    ''' tone is wanted.
    ''' </summary>
    Private Sub StartDialTone()
        If m_bPlayDialTone Then
            PlaySound(ProgramFile("ringback.wav"), 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
        End If
    End Sub

    Private Sub StopDialTone()
        PlaySound(Nothing, 0, 0)
    End Sub

    ''' <summary>
    ''' The ring tone of an incoming call, looped until StopTone.
    ''' </summary>
    Private Sub StartTone()
        PlaySound(ProgramFile("ringtone.wav"), 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
    End Sub

    Private Sub StopTone()
        PlaySound(Nothing, 0, 0)
    End Sub

    ''' <summary>
    ''' The controls that the settings file keeps, each under its own name.
    ''' </summary>
    Private Function IniControls() As Control()
        Return New Control() {EditAccountUserName, EditAccountAuthLogin, EditAccountAuthPassword, _
                              EditAccountDisplayName, EditAccountDomain, EditAccountSIPProxy, EditTotalLine, _
                              CheckRegisterToProxy, CheckG711U, CheckG711A, CheckG729, CheckGSM610, CheckiLBC, _
                              CheckPlayDialTone, CheckPlayRingTone, _
                              CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, Label21}
    End Function

    ''' <summary>
    ''' Reads the settings file into the controls. Without the file, the designer's values stay.
    ''' </summary>
    Private Sub LoadIniData()
        Dim values As New System.Collections.Generic.Dictionary(Of String, String)
        Dim at As Integer

        If Not System.IO.File.Exists(ProgramFile("Settings.ini")) Then
            Exit Sub
        End If

        For Each line As String In System.IO.File.ReadAllLines(ProgramFile("Settings.ini"))
            at = line.IndexOf("=")
            If at > 0 Then
                values(line.Substring(0, at).Trim()) = line.Substring(at + 1).Trim()
            End If
        Next

        For Each c As Control In IniControls()
            If values.ContainsKey(c.Name) Then
                If TypeOf c Is CheckBox Then
                    CType(c, CheckBox).Checked = (values(c.Name) = "1")
                Else
                    c.Text = values(c.Name)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the controls back to the settings file, the test calls left (Label21) among them.
    ''' </summary>
    Private Sub SaveIniData()
        Dim text As New System.Text.StringBuilder("[Settings]" & vbCrLf)

        For Each c As Control In IniControls()
            If TypeOf c Is CheckBox Then
                text.Append(c.Name & "=" & IIf(CType(c, CheckBox).Checked, "1", "0") & vbCrLf)
            Else
                text.Append(c.Name & "=" & c.Text & vbCrLf)
            End If
        Next

        System.IO.File.WriteAllText(ProgramFile("Settings.ini"), text.ToString())
    End Sub

    ''' <summary>
    ''' Fills the chat status box with the statuses that ChatSetMyStatus takes, the first selected.
    ''' </summary>
    Private Sub UpdateStatusCombo()
        ComboMyChatStatus.Items.Clear()
        ComboMyChatStatus.Items.AddRange(New Object() {"Online", "Away", "Busy", "Offline"})
        ComboMyChatStatus.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each second while online: a line that the engine no longer reports busy is shown idle again.
    ''' </summary>
    Private Sub TimerTick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTick.Tick
        Dim i As Integer
        Dim idle As String

        For i = 0 To ListLines.Items.Count - 1
            idle = "Line-" & CStr(i + 1) & " : IDLE"
            If ListLines.Items(i) <> idle And Not ZalvinorSIPUserAgentOCX.IsLineBusy(i) Then
                ListLines.Items(i) = idle
            End If
        Next
    End Sub

    ''' <summary>
    ''' The test call's countdown: Label20 shows the seconds left from 30, and at 0 the call is hung up
    ''' as HangUp does.
    ''' </summary>
    Private Sub startupTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startupTimer.Tick
        Label20.Visible = True
        Label20.Text = Val(Label20.Text) - 1
        If Val(Label20.Text) <= 0 Then
            BtnHangUp_Click(BtnHangUp, e)
        End If
    End Sub

    Private Sub ProgressTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressTimer.Tick
        SpkProgBar.Value = ZalvinorSIPUserAgentOCX.GetSpkSoundLevel()
        MicProgBar.Value = ZalvinorSIPUserAgentOCX.GetMicSoundLevel()
    End Sub

    Private Sub CheckPlayDialTone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPlayDialTone.CheckedChanged
        m_bPlayDialTone = CheckPlayDialTone.Checked
        If Not m_bPlayDialTone Then
            StopDialTone()
        End If
    End Sub

    Private Sub CheckPlayRingTone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPlayRingTone.CheckedChanged
        If Not CheckPlayRingTone.Checked Then
            StopTone()
        End If
    End Sub

End Class
