Imports System.Reflection
Imports System.Xml

''' <summary>
''' Tests the configuration section handler and how the Manager form turns event-log entries into
''' its job and log lists.
''' </summary>
Public Class ManagerTests

    <Fact>
    Public Sub SectionHandlerKeepsDocumentOrder()
        Dim doc As New XmlDocument
        doc.LoadXml("<serviceSettingsSection>" &
                    "<serviceSettings><serviceName>First</serviceName><log>LogA</log><source>SrcA</source></serviceSettings>" &
                    "<serviceSettings><serviceName>Second</serviceName><log>LogB</log><source>SrcB</source></serviceSettings>" &
                    "</serviceSettingsSection>")
        ' Only the section node is given. Create returns an ArrayList of ServiceSettings in
        ' document order.
        Dim list As ArrayList = CType(New ServiceSettingsConfigurationSectionHandler().Create(Nothing, Nothing, doc.DocumentElement), ArrayList)
        ' ServiceSettings.ToString joins the name, log and source with ", ".
        Assert.Equal({"First, LogA, SrcA", "Second, LogB, SrcB"}, list.Cast(Of ServiceSettings).Select(Function(s) s.ToString()).ToArray())
    End Sub

    ''' <summary>
    ''' Entries written to a log of the tests' own, read back as the manager gets them.
    ''' </summary>
    Private Shared Function Entries(ParamArray messages As String()) As EventLogEntry()
        ' The source and its log are created once and then reused by every later call and test
        ' run.
        Const log As String = "ManagerTestsLog", source As String = "ManagerTestsSource"
        If Not EventLog.SourceExists(source) Then EventLog.CreateEventSource(source, log)
        ' Counting the entries first and skipping that many returns only the entries just written,
        ' even when the log already holds older ones.
        Dim before As Integer = New EventLog(log).Entries.Count
        For Each message As String In messages
            EventLog.WriteEntry(source, message, EventLogEntryType.Information)
        Next
        Return New EventLog(log).Entries.Cast(Of EventLogEntry).Skip(before).ToArray()
    End Function

    ''' <summary>
    ''' PutLogEntry is private, so it is called by reflection. runTime True stands for a live entry
    ''' and False for one read from history.
    ''' </summary>
    Private Shared Sub Put(ByVal form As Manager, ByVal entry As EventLogEntry, ByVal runTime As Boolean)
        GetType(Manager).GetMethod("PutLogEntry", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, New Object() {entry, runTime})
    End Sub

    ''' <summary>
    ''' The status-bar panels are private properties, read here by reflection.
    ''' </summary>
    Private Shared Function Panel(ByVal form As Manager, ByVal name As String) As StatusBarPanel
        Return CType(GetType(Manager).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), StatusBarPanel)
    End Function

    <Fact>
    Public Sub LiveEntriesDriveTheJobListAndVersion()
        ' Relative paths resolve against the current directory, so it is set to the test binaries'
        ' folder before the form is built.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Using form As New Manager
            Dim e() As EventLogEntry = Entries("SubmitJob(): job enqueued: id=4; type=FOP_Exchange; msg=objAvail",
                                               "SubmitJob(): job enqueued: id=5; type=InsuranceFinalization; msg=",
                                               "Cycle(): job dequeued: id=4",
                                               "OnStart(): Starting Iserver Service 2.1.0.7",
                                               "plain message")
            Put(form, e(0), True)
            Put(form, e(1), True)
            ' The subitems after the first hold id, type, message and a Waiting status, parsed
            ' from the enqueue line.
            Assert.Equal({"4", "FOP_Exchange", "objAvail", "Waiting"}, form.JobLV.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text).ToArray())
            Put(form, e(2), True)
            ' The dequeue line removes job 4, which leaves only job 5.
            Assert.Equal("5", form.JobLV.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
            ' Job lines are listed in the log only when read from history.
            Assert.Equal(0, form.LogLV.Items.Count)

            Put(form, e(3), True)
            ' A service start line sets the version panel from the text after "Service" and clears
            ' the job list.
            Assert.Equal("2.1.0.7", Panel(form, "VersionPanel").Text)
            Assert.Equal(0, form.JobLV.Items.Count)
            Put(form, e(4), False)
            Assert.Equal("plain message", form.LogLV.Items(0).SubItems(1).Text)
            ' A history entry goes to the top of the log list with image index 4.
            Assert.Equal(4, form.LogLV.Items(0).ImageIndex)
        End Using
    End Sub

    ''' <summary>
    ''' Another thread writes the entries, as the service does, while the form's thread pumps messages.
    ''' </summary>
    <Fact>
    Public Sub ShownManagerFollowsItsLogLive()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        ' Called with no messages, it only makes sure the source and log exist before the form
        ' opens.
        Entries()
        Using form As New Manager
            form.Show()
            ' The entries are written from another thread, while the test thread keeps the form's
            ' messages moving.
            Threading.Tasks.Task.Run(Sub()
                                         For i As Integer = 1 To 60
                                             EventLog.WriteEntry("ManagerTestsSource", "SubmitJob(): job enqueued: id=" & i & "; type=T; msg=")
                                             EventLog.WriteEntry("ManagerTestsSource", "live entry " & i)
                                             Threading.Thread.Sleep(10)
                                         Next
                                     End Sub)
            ' The loop gives up after ten seconds, so a form that never updates fails the asserts
            ' instead of hanging.
            Dim giveUp As DateTime = DateTime.Now.AddSeconds(10)
            While DateTime.Now < giveUp AndAlso Not (form.LogLV.Items.Count > 0 AndAlso form.LogLV.Items(0).SubItems(1).Text = "live entry 60")
                ' DoEvents lets the form's thread handle the entry notifications as they arrive.
                Application.DoEvents()
                Threading.Thread.Sleep(5)
            End While
            Assert.Equal("live entry 60", form.LogLV.Items(0).SubItems(1).Text)
            ' All 60 jobs were enqueued and none dequeued, so every one is still listed.
            Assert.Equal(60, form.JobLV.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LogKeepsTheNewestTenThousandRows()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Using form As New Manager
            Dim e() As EventLogEntry = Entries("oldest", "middle", "newest")
            ' BeginUpdate keeps the list from repainting during ten thousand inserts.
            form.LogLV.BeginUpdate()
            Put(form, e(0), False)
            ' 1 + 9999 puts make exactly 10000 rows, with "oldest" pushed to the bottom.
            For i As Integer = 2 To 10000
                Put(form, e(1), False)
            Next
            Assert.Equal("oldest", form.LogLV.Items(9999).SubItems(1).Text)
            ' The 10001st row drops the oldest one, so the count stays at 10000 and a "middle" row
            ' is now last.
            Put(form, e(2), False)
            Assert.Equal(10000, form.LogLV.Items.Count)
            Assert.Equal("newest", form.LogLV.Items(0).SubItems(1).Text)
            Assert.Equal("middle", form.LogLV.Items(9999).SubItems(1).Text)
        End Using
    End Sub

End Class
