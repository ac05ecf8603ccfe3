''' <summary>
''' Checks the program's start-up and idle behaviour through App. It covers settings-file values
''' shown in the controls, going online without a licence, going online with an empty line count,
''' the help tab's pictures and support text, and clearing the status log. Each test builds its own
''' App, which writes the given settings before the form is created and writes the shipped file back
''' on dispose, so edits never carry over. The first test edits the shipped text with
''' String.Replace; if a "key=value" pair is absent, nothing changes and the matching assertion
''' fails. The line-count test goes online licensed, so the only refusal left is the empty count. A
''' count of 1 then lists exactly one IDLE line. The log test only needs the ping to write some
''' entry, so no peer is started.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheSettingsFileInTheControls()
        Using app As New App(IO.File.ReadAllText(App.SettingsFile).Replace("EditTotalLine=2", "EditTotalLine=3").Replace("Label21=20", "Label21=7").Replace("CheckBox2=0", "CheckBox2=1").Replace("CheckG711A=1", "CheckG711A=0"))
            Assert.Equal("5550100123", app.Find(Of TextBox)("EditAccountUserName").Text)
            Assert.Equal("pbx.sip-provider.example", app.Find(Of TextBox)("EditAccountSIPProxy").Text)
            Assert.Equal("3", app.Find(Of TextBox)("EditTotalLine").Text)
            Assert.Equal("7", app.Find(Of Label)("Label21").Text)
            Assert.True(app.Find(Of CheckBox)("CheckBox2").Checked)
            Assert.False(app.Find(Of CheckBox)("CheckG711A").Checked)
            Assert.True(app.Find(Of CheckBox)("CheckG711U").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub OnlineWithoutALicenceIsRefused()
        Using app As New App()
            app.Click("BtnOnline")
            Assert.Equal({"License Key is not valid."}, app.Messages)
            Assert.Equal("Offline", app.Find(Of Button)("BtnOnline").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyLineCountIsRefusedAndOneLineGoesOnline()
        Using peer As New Peer(), app As New App()
            app.Find(Of TextBox)("EditTotalLine").Text = ""
            app.GoOnline(peer)
            Assert.Equal({"Total number of lines must be greater than 0."}, app.Messages)
            Assert.Equal("Offline", app.Find(Of Button)("BtnOnline").Text)
            app.Find(Of TextBox)("EditTotalLine").Text = "1"
            app.Click("BtnOnline")
            Assert.Equal("Online", app.Find(Of Button)("BtnOnline").Text)
            Assert.Equal({"Line-1 : IDLE"}, app.Find(Of ListBox)("ListLines").Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub TheHelpTabShowsItsPicturesAndTheSupportText()
        Using app As New App()
            Assert.NotNull(app.Find(Of PictureBox)("PictureBox1").Image)
            Assert.NotNull(app.Find(Of PictureBox)("PictureBox2").Image)
            Assert.StartsWith("Technical Support", app.Find(Of TextBox)("TextBox2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheStatusLog()
        Using app As New App()
            app.Find(Of TextBox)("EditAccountSIPProxy").Text = "127.0.0.1"
            app.Click("PingCmd")
            Assert.NotEmpty(app.Log)
            app.Click("BtnClearLog")
            Assert.Empty(app.Log)
        End Using
    End Sub
End Class
