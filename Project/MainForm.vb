Imports System.Runtime.InteropServices


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every control field above is Nothing until InitializeComponent has run. Any code added to
    ''' this constructor that touches a control must come after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from the finalizer, and managed objects may
        ' already be collected. Only the explicit Dispose path releases the component container,
        ' which includes the timers.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed last, so that its own controls and handle are still alive
        ' while the components above are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The ANSI entry point is used, so the path is passed as a narrow string. With SND_FILENAME,
    ''' lpszName is a file path and hModule should be 0. Passing Nothing as the name stops whatever
    ''' sound is currently playing, which is how a looped tone is ended.
    ''' </summary>
    Private Declare Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpszName As String, ByVal hModule As Int32, ByVal dwFlags As Int32) As Boolean
    ''' <summary>
    ''' SND_FILENAME is above the 16-bit range, so it is declared as Int32. The Int16 flags widen
    ''' when combined with it using Or, and the total is still passed as an Int32 dwFlags.
    ''' </summary>
    Const SND_FILENAME As Int32 = &H20000
    ''' <summary>
    ''' SND_LOOP repeats the sound until PlaySound is called again. It only takes effect together
    ''' with SND_ASYNC, because a synchronous loop would never return.
    ''' </summary>
    Const SND_LOOP As Int16 = &H8
    ''' <summary>
    ''' SND_ASYNC makes PlaySound return at once. Without it, the UI thread would block for as long
    ''' as the sound plays.
    ''' </summary>
    Const SND_ASYNC As Int16 = &H1
    ''' <summary>
    ''' SND_NODEFAULT keeps the system default sound from playing in place of a missing or
    ''' unreadable file, so a bad path stays silent.
    ''' </summary>
    Const SND_NODEFAULT As Int16 = &H2

    ''' <summary>
    ''' This is the number of lines in use. The per-line arrays below are indexed by the engine's
    ''' line number, from 0 to this value minus one.
    ''' </summary>
    Private m_nTotalLine As Integer
    Private m_bPlayDialTone As Boolean

    '  [i] - engine line i
    Private m_arrayMuteLineSPK As Boolean()
    '  [i] - engine line i
    Private m_arrayMuteLineMIC As Boolean()

    ' This array for setting Allow Listen Conference
    ' Property setting.
    ' [i] - engine line i
    Private m_arrayAllowListenConf As Boolean()

    ' This array for setting Allow Speak Conference
    ' Property setting.
    ' [i] - engine line i
    Private m_arrayAllowSpeakConf As Boolean()

    ' This array for setting Listen Left Speaker only
    ' Property setting.
    ' [i] - engine line i
    Private m_arrayListenLeftSpk As Boolean()

    ' This array for setting Listen Right Speaker Only
    ' Property setting.
    ' [i] - engine line i
    Private m_arrayListenRightSpk As Boolean()


    Friend WithEvents RadioVCNormal As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' This timer also ticks on the UI thread. It is a Windows Forms timer, not a thread timer.
    ''' </summary>
    Friend WithEvents startupTimer As System.Windows.Forms.Timer
    Friend WithEvents getipPush As System.Windows.Forms.Button
    Friend WithEvents PingCmd As System.Windows.Forms.Button
    Friend WithEvents controlCmd As System.Windows.Forms.Button
    Friend WithEvents audioDevices As System.Windows.Forms.Button
    Friend WithEvents SpeedTestCmd As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
#End Region


End Class
