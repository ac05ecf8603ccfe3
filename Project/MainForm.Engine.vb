' Starts the SIP user agent control and opens its voice lines, moving up to the next local port
' whenever a port is already taken, and turns the control's numeric error codes into message
' boxes. InitZalvinorVoIPObject binds a SIP port between 5060 and 6999 using the account fields on
' the form. OpenLines binds one RTP port per line from 7000 upward, so its ports sit above the SIP
' port range. Both treat error 11 as "port busy, try the next one" and pass any other failure to
' ErrorMessages, which reads the control's current error code itself instead of taking it as an
' argument.
Imports AxMiriTra
Imports System.Runtime.InteropServices

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the class attach to these form controls with Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents CheckForwardCall As System.Windows.Forms.CheckBox
    Public WithEvents EditForwardCallPhoneNo As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label

    Private Sub ErrorMessages()

        Dim error_num

        ' This is the code of the control's most recent failure. Each If below tests one value, so
        ' a code outside 10–43 shows no message at all.
        error_num = ZalvinorSIPUserAgentOCX.GetZalvinorObjectError()

        If (error_num = 10) Then
            MsgBox("You are not Online, please click the 'Online' button first.")
        End If

        If (error_num = 11) Then
            ' The two startup routines below never pass code 11 here; they retry on the next port
            ' instead.
            MsgBox("Cann't open local communication port. Another softphone (x-Ten, x-lite or skype etc) is already running. Please close it first.")
        End If

        If error_num = 12 Then
            MsgBox("License Key is not valid.")
        End If

        If (error_num = 13) Then
            MsgBox("Fail to initialize ZalvinorVoIP task window.")
        End If

        If (error_num = 14) Then
            MsgBox("Cann't access Input/Mic device or device is already in use.")
        End If

        If (error_num = 15) Then
            MsgBox("Cann't access Output/Speaker device or device is already in use.")
        End If

        If (error_num = 16) Then
            MsgBox("Input/Mic device is not open.")
        End If

        If (error_num = 17) Then
            MsgBox("Output/Speaker device is not open.")
        End If

        If (error_num = 18) Then
            MsgBox("Your sound device does not support mic volume.")
        End If
        If (error_num = 19) Then
            MsgBox("Your sound device does not support speaker volume.")
        End If

        If (error_num = 20) Then
            MsgBox("Recording media initialization fail.")
        End If

        If error_num = 21 Then
            MsgBox("Cann't open the wave file.")
        End If

        If error_num = 22 Then
            MsgBox("Provided SIP URI is not valid.")
        End If

        If error_num = 23 Then
            MsgBox("Codec is not supported.")
        End If

        If error_num = 24 Then
            MsgBox("Error to create SDP (Session Description Protocol) request.")
        End If

        If error_num = 25 Then
            MsgBox("Error to create CONNECTION request. Please check the provided SIP URI is valid.")
        End If

        If error_num = 26 Then
            MsgBox("Error to create REGISTER request. Please check the provided SIP URI is valid.")
        End If

        If error_num = 27 Then
            MsgBox("Error to create UN-REGISTER request. Please check the provided SIP URI is valid.")
        End If

        If error_num = 28 Then
            MsgBox("Error to create DISCONNECT request.")
        End If

        If error_num = 29 Then
        End If

        If error_num = 30 Then
            MsgBox("Line is already busy.")
        End If

        If error_num = 31 Then
            MsgBox("Line is not open.")
        End If

        If error_num = 32 Then
            MsgBox("Invalid Call-Id.")
        End If

        If error_num = 33 Then
            MsgBox("Provided value is not valid.")
        End If

        If error_num = 34 Then
            MsgBox("Selected line is not in voice session.")
        End If

        If error_num = 35 Then
            MsgBox("Fail to read wave file.")
        End If

        If error_num = 36 Then
            MsgBox("Fail to write wave file.")
        End If

        If error_num = 37 Then
            MsgBox("Unsupported wave file format.")
        End If
        If error_num = 38 Then
            MsgBox("Error to create CANCEL request.")
        End If
        If error_num = 39 Then
            MsgBox("License limit exceeded.")
        End If
        If error_num = 40 Then
            MsgBox("Unable to find contact or contact is not added.")
        End If


        If error_num = 41 Then
            MsgBox("Remote user is not online or remote user is failed to subscribe to the SIP SERVER")
        End If


        If error_num = 42 Then
            MsgBox("Error to create chat status message.")
        End If

        If error_num = 43 Then
            MsgBox("Error to create add contact message.")
        End If

    End Sub

    Private Function InitZalvinorVoIPObject(ByVal MyIP As String) As Boolean

        Dim Success As Boolean = False
        ' Scanning starts at 5060, the standard SIP port, and moves up one port per busy attempt.
        Dim RandomSipPort As Integer = 5060

        ' The upper bound of 7000 is the port where OpenLines starts its RTP ports.
        While RandomSipPort < 7000

            ' The form's account fields and m_nTotalLine, the number of lines, are passed on every
            ' attempt. Only the port changes between attempts.
            Success = ZalvinorSIPUserAgentOCX.InitializeEx(False, MyIP, RandomSipPort, _
                                                      EditAccountUserName.Text, _
                                                      EditAccountAuthLogin.Text, _
                                                      EditAccountAuthPassword.Text, _
                                                      EditAccountDisplayName.Text, _
                                                      EditAccountDomain.Text, _
                                                      EditAccountSIPProxy.Text, _
                                                      "", _
                                                      CheckCaptureSoundDevice.Checked, _
                                                      m_nTotalLine)

            If (Not Success) Then
                ' Code 11 means the port is busy, so the loop moves on to the next port. Any other
                ' code is reported, and the loop stops with Success False.
                If (11 <> ZalvinorSIPUserAgentOCX.GetZalvinorObjectError()) Then
                    ErrorMessages()
                    Exit While
                End If
            Else
                Exit While
            End If

            RandomSipPort = RandomSipPort + 1

        End While

        ' This test is true only when every port from 5060 to 6999 returned 11. An early exit
        ' leaves the port below 7000, so no second message appears. For example, if 5060 and 5061
        ' are busy and 5062 succeeds, the loop ends at 5062 and the function returns True.
        If (RandomSipPort >= 7000) Then
            MsgBox("Cann't open SIP communication port.")
            Success = False
        End If

        Return Success

    End Function

    Private Function OpenLines(ByVal MyIP As String, _
                               ByVal TotalNoOfLine As Integer) As Boolean

        Dim Success As Boolean = False
        Dim RtpLocalPort As Integer
        Dim i As Integer
        Dim Error_Count As Integer

        RtpLocalPort = 7000
        Error_Count = 0

        ' When TotalNoOfLine is 0 or less, the loop never runs and the function returns False.
        For i = 0 To TotalNoOfLine - 1

            Success = ZalvinorSIPUserAgentOCX.OpenLine(i, False, MyIP, RtpLocalPort)
            If (Not Success) Then
                If (11 <> ZalvinorSIPUserAgentOCX.GetZalvinorObjectError()) Then
                    ErrorMessages()
                    Exit For
                End If

                ' Busy retries are counted across all lines and never reset.
                Error_Count = Error_Count + 1
                i = i - 1
            End If

            RtpLocalPort = RtpLocalPort + 2

            ' The routine gives up after TotalNoOfLine + 1000 busy retries in total. For 4 lines,
            ' that means 1004 retries.
            If (Error_Count >= TotalNoOfLine + 1000) Then
                MsgBox("Unable to open RTP communication port.")
                Success = False
                Exit For
            End If
        Next i

        ' The value returned is the result of the last attempt. It is True only when the final
        ' line opened.
        Return Success

    End Function

End Class
