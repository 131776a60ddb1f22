Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Each job of the main window, done as a user does it, from the program's start.</summary>
Public Class FormTests
    Private Const SubmitSite As String = "http://www.download-hub.example/add-software/"

    ''' <summary>
    ''' Fills the three fields Save checks and clicks Save; the result holds one "caption: text"
    ''' line per message box, each ending in a line feed, so each expected error below is a single
    ''' box.
    ''' </summary>
    Private Shared Function Save(form As frmPadSubmitter, name As String, padUrl As String, email As String) As String
        form.txtSoftName.Text = name
        form.txtPadLocationUrl.Text = padUrl
        form.txtEmail.Text = email
        Return Answer(AddressOf form.btnSave.PerformClick)
    End Function

    ''' <summary>A new user's window: websites brought in from the online list, and one software saved.</summary>
    Private Shared Function StartWithSoftware() As frmPadSubmitter
        ' Websites are brought in before the save, and the tests built on this expect three
        ' submission rows for each software saved afterwards, one per new website.
        Dim form As frmPadSubmitter = Start()
        Answer(AddressOf form.btnWebsiteUpdate.PerformClick)
        Save(form, "App One", "http://my.example/one.xml", "one@my.example")
        Return form
    End Function

    ''' <summary>Two softwares saved, and the second chosen.</summary>
    Private Shared Function StartWithTwoSoftwares() As frmPadSubmitter
        Dim form As frmPadSubmitter = StartWithSoftware()
        Save(form, "App Two", "http://my.example/two.xml", "two@my.example")
        ' Column 1 holds the name in the tests' checks and row 1 is the second save; setting the
        ' current cell is how these tests choose a row where a user would click it.
        form.dtgSoftwares.CurrentCell = form.dtgSoftwares(1, 1)
        Return form
    End Function

    ''' <summary>
    ''' Puts a FixedRandom into the private Ran field so that any Next(min, max) call there returns
    ''' pick, then calls the private HatzegAds at once instead of waiting for the clock.
    ''' </summary>
    Private Shared Sub ShowAd(form As frmPadSubmitter, pick As Integer)
        Field("Ran").SetValue(form, New FixedRandom(pick))
        GetType(frmPadSubmitter).GetMethod("HatzegAds", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
    End Sub

    ''' <summary>
    ''' Polls every 100 ms, for at most 10 s, until the file the BROWSER script appends to has the
    ''' expected number of lines, since each address is opened by its own process and may arrive
    ''' late; when nothing is opened it waits the full 10 s and returns an empty array.
    ''' </summary>
    Private Shared Function OpenedAddresses(expected As Integer) As String()
        Dim waited As Integer = 0
        While waited < 10000 AndAlso (Not File.Exists(Opened) OrElse File.ReadAllLines(Opened).Length < expected)
            Threading.Thread.Sleep(100)
            waited += 100
        End While
        Return If(File.Exists(Opened), File.ReadAllLines(Opened), {})
    End Function

    <Fact>
    Public Sub Start_ShowsTheListsAndFindsNewWebsites()
        Run(Sub()
                Using form = Start()
                    Assert.Equal(0, form.dtgSoftwares.Rows.Count)
                    Assert.Equal("None", form.lstAdsInSoftware.Items(0))
                    Assert.Equal(7, form.lstAdsInSoftware.Items.Count)
                    Assert.True(form.btnWebsiteUpdate.Enabled)
                End Using
                Dim online As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
                Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1/")
                Try
                    Using form = Start()
                        Assert.Equal({"None"}, form.lstAdsInSoftware.Items.Cast(Of String)())
                        Assert.Equal(Data.ConnectionState.Closed, CType(Field("con").GetValue(form), OleDbConnection).State)
                    End Using
                Finally
                    Net.WebRequest.DefaultWebProxy = online
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub WebsiteUpdate_AddsTheNewWebsitesOnce()
        Run(Sub()
                Using form = Start()
                    Dim said As String = Answer(AddressOf form.btnWebsiteUpdate.PerformClick)
                    Assert.StartsWith("New Websites: New 3 websites was added to database:", said)
                    Assert.Contains(SubmitSite, said)
                    Assert.False(form.btnWebsiteUpdate.Enabled)
                End Using
                ' restart keeps PadDb.mdb from the first window; with its websites already stored,
                ' the button must start disabled so a second update cannot add them again.
                Using form = Start(restart:=True)
                    Assert.False(form.btnWebsiteUpdate.Enabled)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Save_ChecksEachFieldThenAddsTheSoftware()
        Run(Sub()
                Using form = Start()
                    ' Each save leaves out one field, in the order name, PAD address, email, and
                    ' each must give its own single error box.
                    Assert.Equal("Error: Software Name is Missing" & vbLf, Save(form, "", "http://my.example/one.xml", "one@my.example"))
                    Assert.Equal("Error: Pad Url Location is Missing" & vbLf, Save(form, "App One", "", "one@my.example"))
                    Assert.Equal("Error: User Email is Missing" & vbLf, Save(form, "App One", "http://my.example/one.xml", ""))
                    Assert.Equal(0, form.dtgSoftwares.Rows.Count)
                    Assert.Equal("Saved: New Software has been saved" & vbLf, Save(form, "App One", "http://my.example/one.xml", "one@my.example"))
                    Assert.Equal("App One", form.dtgSoftwares(1, 0).Value)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ChooseSoftware_ShowsItsDetailsAndASubmissionPerWebsite()
        Run(Sub()
                Using form = StartWithTwoSoftwares()
                    Assert.Equal("App Two", form.txtSoftName.Text)
                    Assert.Equal("http://my.example/two.xml", form.txtPadLocationUrl.Text)
                    Assert.Equal("two@my.example", form.txtEmail.Text)
                    Assert.Equal(3, form.dtgSubmitWebsites.Rows.Count)
                    ' Counted in the database itself through Ui.Count; the second software saved
                    ' on a new database is taken to have SoftId 2.
                    Assert.Equal(3, Count("SELECT * FROM tblSubmit WHERE SoftId = 2"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Update_ChangesTheChosenSoftwareAfterTheChecks()
        Run(Sub()
                Using form = Start()
                    form.txtSoftName.Text = "App One"
                    form.txtPadLocationUrl.Text = "http://my.example/one.xml"
                    form.txtEmail.Text = "one@my.example"
                    ' On a new database no software is chosen, so Update must refuse even with all
                    ' three fields filled.
                    Assert.Equal("Error: Software is Missing" & vbLf, Answer(AddressOf form.btnUpdate.PerformClick))
                End Using
                Using form = StartWithTwoSoftwares()
                    form.txtSoftName.Text = "App Two v2"
                    form.txtEmail.Text = ""
                    Assert.Equal("Error: User Email is Missing" & vbLf, Answer(AddressOf form.btnUpdate.PerformClick))
                    Assert.Equal("App Two", form.dtgSoftwares(1, 1).Value)
                    form.txtEmail.Text = "two@my.example"
                    Assert.Equal("Updated: Software has been updated" & vbLf, Answer(AddressOf form.btnUpdate.PerformClick))
                    Assert.Equal("App One", form.dtgSoftwares(1, 0).Value)
                    Assert.Equal("App Two v2", form.dtgSoftwares(1, 1).Value)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSoftwareAndItsSubmissions()
        Run(Sub()
                Using form = StartWithTwoSoftwares()
                    ' Choosing row 0 picks App One, whose three submission rows are counted before
                    ' the delete.
                    form.dtgSoftwares.CurrentCell = form.dtgSoftwares(1, 0)
                    Assert.Equal(3, Count("SELECT * FROM tblSubmit WHERE SoftId = 1"))
                    Assert.Equal("Deleted: Software has been deleted" & vbLf, Answer(AddressOf form.btnDelete.PerformClick))
                    Assert.Equal(1, form.dtgSoftwares.Rows.Count)
                    Assert.Equal("App Two", form.dtgSoftwares(1, 0).Value)
                    Assert.Equal(0, Count("SELECT * FROM tblSubmit WHERE SoftId = 1"))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub TickSent_IsKeptAfterARestart()
        Run(Sub()
                Using form = StartWithSoftware()
                    Dim grid As DataGridView = form.dtgSubmitWebsites
                    ' Column 4 of row 1. Beginning an edit, setting the checkbox's editing value
                    ' and marking the cell dirty stand for a user's click on the checkbox.
                    grid.CurrentCell = grid(4, 1)
                    grid.BeginEdit(False)
                    CType(grid.CurrentCell, DataGridViewCheckBoxCell).EditingCellFormattedValue = True
                    grid.NotifyCurrentCellDirty(True)
                    ' Moving to another cell ends the edit and commits the tick, as a user moving
                    ' on would.
                    grid.CurrentCell = grid(2, 2)
                End Using
                Using form = Start(restart:=True)
                    Dim grid As DataGridView = form.dtgSubmitWebsites
                    ' After the restart only row 1 is ticked, so the tick was stored in the
                    ' database, and columns 5 and 6 of that row must stay unticked.
                    Assert.Equal({False, True, False}, {grid(4, 0).Value, grid(4, 1).Value, grid(4, 2).Value})
                    Assert.False(CBool(grid(5, 1).Value))
                    Assert.False(CBool(grid(6, 1).Value))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ChooseSubmission_ShowsTheWebsiteAndLogin()
        Run(Sub()
                Using form = StartWithSoftware()
                    ' Row 2 is the third website, whose address is SubmitSite; the login box shows
                    ' None for a submission not yet given one.
                    form.dtgSubmitWebsites.CurrentCell = form.dtgSubmitWebsites(2, 2)
                    Assert.Equal(SubmitSite, form.txtNewWebsite.Text)
                    Assert.Equal("None", form.txtLogin.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateWebsiteDetails_KeepsTheLoginAfterTheCheck()
        Run(Sub()
                Using form = Start()
                    form.txtNewWebsite.Text = SubmitSite
                    ' With no submission chosen on a new database, the update must refuse with
                    ' Website is Missing.
                    Assert.Equal("Error: Website is Missing" & vbLf, Answer(AddressOf form.btnAddWebSite.PerformClick))
                End Using
                Using form = StartWithSoftware()
                    form.dtgSubmitWebsites.CurrentCell = form.dtgSubmitWebsites(2, 2)
                    form.txtLogin.Text = "me / secret"
                    form.txtNewWebsite.Text = ""
                    Assert.Equal("Error: Website Address is Missing" & vbLf, Answer(AddressOf form.btnAddWebSite.PerformClick))
                    form.txtNewWebsite.Text = SubmitSite
                    Assert.Equal("Update Website Details: Website details has benn updated" & vbLf, Answer(AddressOf form.btnAddWebSite.PerformClick))
                End Using
                ' Choosing row 2 again after the restart must show the login typed before the
                ' successful update, read back from the database.
                Using form = Start(restart:=True)
                    form.dtgSubmitWebsites.CurrentCell = form.dtgSubmitWebsites(2, 2)
                    Assert.Equal("me / secret", form.txtLogin.Text)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenWebsite_VisitsTheChosenWebsiteAndReturns()
        Run(Sub()
                Using form = StartWithSoftware()
                    form.dtgSubmitWebsites.CurrentCell = form.dtgSubmitWebsites(2, 2)
                    Dim mark As Integer = RequestMark()
                    form.btnOpenWebsite.PerformClick()
                    Assert.Contains("GET " & SubmitSite, RequestsSince(mark))
                    Assert.Equal(Cursors.Default, form.Cursor)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub PadBuilder_VisitsThePadFileBuilderAndReturns()
        Run(Sub()
                Using form = Start()
                    Dim mark As Integer = RequestMark()
                    form.btnPadBuilderCom.PerformClick()
                    Assert.Contains("GET http://padbuilder.com/", RequestsSince(mark))
                    Assert.Equal(Cursors.Default, form.Cursor)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Paste_PutsTheFieldOnTheClipboardThenMeetsMonosMissingExecCommand()
        Run(Sub()
                Using form = StartWithSoftware()
                    ' Opens the pad builder page first; each paste click must then put its field's
                    ' text on the clipboard and still throw NotImplementedException.
                    form.btnPadBuilderCom.PerformClick()
                    For Each paste In {(form.btnSoftNamePaste, "App One"), (form.btnPadUrlPaste, "http://my.example/one.xml"), (form.btnEmailPaste, "one@my.example")}
                        Assert.Throws(Of NotImplementedException)(AddressOf paste.Item1.PerformClick)
                        Assert.Equal(paste.Item2, Clipboard.GetText())
                    Next
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Clock_ShowsAnAdAtEachQuarterMinute()
        Run(Sub()
                Using form = Start()
                    ' FixedRandom makes each Next(min, max) give 1; the test expects ad 1's title
                    ' and its Ad1.png.
                    Field("Ran").SetValue(form, New FixedRandom(1))
                    Dim mark As Integer = RequestMark()
                    Dim waited As New Stopwatch
                    waited.Start()
                    ' The test runs on the UI thread, so the window's timer ticks only while
                    ' DoEvents pumps messages; 20 s holds at least one quarter-minute mark, as the
                    ' marks are 15 s apart.
                    While form.lblAdTitle.Text <> "Pad File Builder - Describe Your Software Once" AndAlso waited.ElapsedMilliseconds < 20000
                        Application.DoEvents()
                        Threading.Thread.Sleep(50)
                    End While
                    ' Mid is 1-based, so this takes the 7th and 8th characters of the time label,
                    ' which must be 00, 15, 30 or 45 once the ad has appeared.
                    Assert.Contains(Mid(form.lblTime.Text, 7, 2), {"00", "15", "30", "45"})
                    Assert.Equal("Pad File Builder - Describe Your Software Once", form.lblAdTitle.Text)
                    Assert.True(form.picAd.Visible)
                    Assert.NotNull(form.picAd.Image)
                    Assert.Contains("GET http://files.padsoftware.example/wp-content/uploads/padsubmitter/Ad1.png", RequestsSince(mark))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Ad_PickPastTheListShowsTheFallbackAd()
        Run(Sub()
                Using form = Start()
                    ShowAd(form, 6)
                    Assert.Equal("Make Money Online - Best Offers for Working From Home", form.lblAdTitle.Text)
                    Assert.Equal("https://makemoney.padsoftware.example/", Field("AdUrl").GetValue(form))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AdAndTitleClicks_OpenTheirAddressesInTheBrowser()
        Run(Sub()
                Using form = Start()
                    ShowAd(form, 3)
                    ' Picture boxes and link labels have no PerformClick, so Raise calls each
                    ' control's protected On method as the control does on a click.
                    Raise(form.picAd, "OnClick", EventArgs.Empty)
                    Raise(form.lblAdClickHere, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.lblAdClickHere.Links(0)))
                    Raise(form.picTitle, "OnClick", EventArgs.Empty)
                    ' The three addresses come from separate processes and may land in any order,
                    ' so they are sorted before comparing: two clicks open the same https address
                    ' and one the http address.
                    Assert.Equal({"http://best.padsoftware.example/", "https://best.padsoftware.example/", "https://best.padsoftware.example/"}, OpenedAddresses(3).OrderBy(Function(address) address))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub AdClick_OpensNothingButHttpAddresses()
        Run(Sub()
                Using form = Start()
                    ' A file address is put straight into AdUrl; the click must open nothing, so
                    ' OpenedAddresses(1) waits its full 10 s before the empty result passes.
                    Field("AdUrl").SetValue(form, "file:///etc/passwd")
                    Raise(form.picAd, "OnClick", EventArgs.Empty)
                    Assert.Empty(OpenedAddresses(1))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub Exit_VisitsTheContactPageSaysGoodbyeAndEnds()
        Dim mark As Integer = RequestMark()
        ' The exit ends the whole process, so it runs in a child mono process whose Main in Ui
        ' opens the window without deleting the database, closes it and writes each message box to
        ' standard output; the child inherits http_proxy, so its requests land in this process's
        ' log.
        Using child As Diagnostics.Process = Diagnostics.Process.Start(New ProcessStartInfo("mono", "SoftwarePadSubmitter.Tests.exe") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Folder})
            ' A child still running after 60 s is killed so that it does not outlive the test,
            ' which then fails.
            Dim ended As Boolean = child.WaitForExit(60000)
            If Not ended Then child.Kill()
            Assert.True(ended)
            Assert.Equal(0, child.ExitCode)
            Assert.StartsWith("Exit: Thank you for using Free Pad Submitter Software", child.StandardOutput.ReadToEnd())
        End Using
        Dim visits As String = RequestsSince(mark)
        ' The line ending right after the address means that exact address with no query string,
        ' set apart from the second visit with tid.
        Assert.Contains("GET http://www.padsoftware.example/contact/" & Environment.NewLine, visits)
        Assert.Contains("GET http://www.padsoftware.example/contact/?tid=PADSUBMITTER", visits)
    End Sub

    ''' <summary>Picks the ad the test names, where the program picks one at random.</summary>
    Private Class FixedRandom
        Inherits Random
        Private ReadOnly Pick As Integer

        Public Sub New(pick As Integer)
            Me.Pick = pick
        End Sub

        ''' <summary>
        ''' Only this overload is fixed, whatever the bounds; Next() and Next(maxValue) still give
        ''' Random's own numbers.
        ''' </summary>
        Public Overrides Function [Next](minValue As Integer, maxValue As Integer) As Integer
            Return Pick
        End Function
    End Class
End Class
