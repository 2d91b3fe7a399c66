Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports PelnoLia.BelsaNixWSDL
Imports Xunit

''' <summary>Each job of the program, run against the terminal's stand-in.</summary>
Public Class JobTests
    ''' <summary>
    ''' Kim and Ola have user IDs, 2001 and 2002, that the terminal's data file does not hold, so
    ''' uploading them adds them. Their columns follow Header's order, with DEPARTMENTS and
    ''' ACCESS_GROUPS left empty.
    ''' </summary>
    Private Const Kim As String = "2001,Lee,Kim,,0,,,55,800001,2,True,False,False,True,False"
    ''' <summary>
    ''' Ola has other name J and admin level 1, yet the expected log shows "Ola  Berg", so the
    ''' upload's log line leaves the other name out.
    ''' </summary>
    Private Const Ola As String = "2002,Berg,Ola,J,1,,,66,800002,3,True,True,False,False,False"
    ' User 1001, whom the stand-in already holds, with the last name changed.
    Private Const Anna As String = "1001,Smyth,Anna,,0,,,1234,700123,2,True,True,False,True,True"

    ''' <summary>
    ''' Uploads two new users through the form's BackgroundWorker and checks three things: the log
    ''' text, every status bar text in order, and the terminal's user list afterwards.
    ''' </summary>
    <Fact>
    Public Sub UploadAddsEachUserThatReadCSVReadThroughTheWorker()
        ' The Using block stops the device even when an assertion throws, so the next test gets a
        ' fresh store and port.
        Using terminal As New StandIn()
            Dim form As New frmMain()
            form.txtIP.Text = terminal.Host
            ' The upload takes its rows from the module field csvusers, not from an argument, so
            ' the rows must be set before RunUpload.
            csvusers = Read(True, Header, Kim, Ola)
            Dim shown As New List(Of String)
            ' Records every status bar change, so the test can expect one "Adding Users (n/2)" per
            ' user followed by "Completed!".
            AddHandler form.StatusBar.TextChanged, Sub() shown.Add(form.StatusBar.Text)

            RunUpload(form)

            ' In the form's log every line is preceded by vbCrLf, so the text starts with a line
            ' break and has none after "Operation Completed!".
            Assert.Equal(vbCrLf & "Found the Following Users: " & vbCrLf & "(1) Added: 2001 - Kim  Lee" & vbCrLf &
                         "(2) Added: 2002 - Ola  Berg" & vbCrLf & "2 Users Uploaded!" & vbCrLf & "Operation Completed!", form.txtLog.Text)
            Assert.Equal({"Adding Users (1/2)", "Adding Users (2/2)", "Completed!"}, shown)
            ' UserIDs logs in separately as A999. The three IDs held before the upload are A999,
            ' 1001 and 1002, so 2001 and 2002 are the added ones.
            Assert.Equal({"A999", "1001", "1002", "2001", "2002"}, terminal.UserIDs())
            form.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Password 9 does not match A999's, so the login fails. The form should then log only the
    ''' error, show "Operation Failed" and enable the upload button again.
    ''' </summary>
    <Fact>
    Public Sub UploadThatCannotLogInEndsInItsErrorAndNotInCompleted()
        Using terminal As New StandIn()
            Dim form As New frmMain()
            form.txtIP.Text = terminal.Host
            form.txtPasswd.Text = "9"
            csvusers = Read(True, Header, Kim)
            ' The answerer must start before RunUpload, because the message box blocks the UI
            ' thread until it is answered.
            Dim box As Thread = Answer("LOGIN ERROR", DialogResult.OK)

            RunUpload(form)

            ' The answerer ends only once it has found and answered the box, so a dead thread
            ' proves the LOGIN ERROR box was shown.
            Assert.False(box.IsAlive)
            Assert.Equal(vbCrLf & "Error: Invalid Username or Password", form.txtLog.Text)
            Assert.Equal("Operation Failed", form.StatusBar.Text)
            Assert.True(form.btnUsersUp.Enabled)
            form.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' User 1001 already exists, so with updateUser failing, Anna's update fails while Kim is still
    ''' added.
    ''' </summary>
    <Fact>
    Public Sub UploadShowsAFailedUpdateAndGoesOnToTheNextUserAndTheLogout()
        Using terminal As New StandIn()
            terminal.Device.FailOn = "updateUser"
            Dim form As New frmMain()
            form.txtIP.Text = terminal.Host
            csvusers = Read(True, Header, Anna, Kim)
            ' This answerer is not kept. If the question never appeared, the update error would
            ' not appear either, and the assertion on box would catch that.
            Answer("Existing Users", DialogResult.Yes)
            Dim box As Thread = Answer("UPDATE USER ERROR", DialogResult.OK)

            RunUpload(form)

            Assert.False(box.IsAlive)
            ' The failed user gets no line and is not counted. Kim, the second row, is numbered
            ' (1), so the form numbers users by successful uploads.
            Assert.Equal(vbCrLf & "Found the Following Users: " & vbCrLf & "(1) Added: 2001 - Kim  Lee" & vbCrLf &
                         "1 Users Uploaded!" & vbCrLf & "Operation Completed!", form.txtLog.Text)
            Assert.Equal({"A999", "1001", "1002", "2001"}, terminal.UserIDs())
            ' No open sessions means the upload logged out after the failed update.
            Assert.Equal(0, terminal.Device.OpenSessions())
            form.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Only one answerer is started. A second "Existing Users" box would go unanswered, and
    ''' RunUpload would end in its 60-second TimeoutException.
    ''' </summary>
    <Fact>
    Public Sub UploadAsksOnceOnAnExistingUserAndYesUpdatesItAndTheLaterOnes()
        Using terminal As New StandIn()
            Dim form As New frmMain()
            form.txtIP.Text = terminal.Host
            ' The third row gives 1002 a new first name, no password and STAT_ACTIVE False, so the
            ' update shows up in the stored user.
            csvusers = Read(True, Header, Anna, Kim,
                            "1002,Jones,Benjamin,,0,,,,700456,3,False,False,True,False,False")
            Dim question As Thread = Answer("Existing Users", DialogResult.Yes)

            RunUpload(form)

            Assert.False(question.IsAlive)
            Assert.Equal(vbCrLf & "Found the Following Users: " & vbCrLf & "(1) Updated: 1001 - Anna  Smyth" & vbCrLf &
                         "(2) Added: 2001 - Kim  Lee" & vbCrLf & "(3) Updated: 1002 - Benjamin  Jones" & vbCrLf &
                         "3 Users Uploaded!" & vbCrLf & "Operation Completed!", form.txtLog.Text)
            Assert.Equal({"A999", "1001", "1002", "2001"}, terminal.UserIDs())
            Dim gate As BelsaNix = terminal.Client()
            ' Reads the stored users directly, to confirm that the updates reached the terminal
            ' and are not only reported in the log.
            Dim users As User() = gate.getUsers(gate.login("A999", "1"), New getUsersCriteria())
            Assert.Equal("Smyth", users.Single(Function(u) u.userID = "1001").lastName)
            Assert.False(users.Single(Function(u) u.userID = "1002").status.active)
            form.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub CancelUploadStopsBeforeTheNextUserAndGivesTheControlsBack()
        Using terminal As New StandIn()
            Dim form As New frmMain()
            ' The setup copies what btnUsersUp_Click does before an upload: it disables txtIP and
            ' shows and enables the cancel button. RunUpload skips that handler, and PerformClick
            ' clicks only a visible, enabled button.
            form.Show()
            form.txtIP.Text = terminal.Host
            form.txtIP.Enabled = False
            form.btnCancelUp.Visible = True
            form.btnCancelUp.Enabled = True
            csvusers = Read(True, Header, Kim, Ola)

            RunUpload(form, cancel:=True)

            ' The checks look only at the end of the log. With the cancel arriving before the
            ' first user, nothing is uploaded and the user list stays as it was.
            Assert.EndsWith(vbCrLf & "0 Users Uploaded!" & vbCrLf & "Operation Cancelled by User!", form.txtLog.Text)
            Assert.True(form.txtIP.Enabled)
            Assert.False(form.btnCancelUp.Visible)
            Assert.Equal({"A999", "1001", "1002"}, terminal.UserIDs())
            form.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub DownloadWritesWhatTheTerminalHoldsWithDepartmentAndGroupNames()
        Using terminal As New StandIn()
            Dim gate As BelsaNix = terminal.Client()
            Dim session As Long = gate.login("A999", "1")
            Dim file As String = Path.GetTempFileName()
            Dim log As String = ""

            ' Calls WriteCSV directly with the service's users, departments and groups. The final
            ' True writes Header as the first row.
            WriteCSV(gate.getUsers(session, New getUsersCriteria()), gate.getDepartments(session, 0, False),
                     gate.getGroups(session, New getGroupsCriteria()), file, log, True)

            ' Several departments are joined with " | ", and each group is written as
            ' "Department/Group". A999 has no card number, so its CARDSN field is empty.
            Assert.Equal({Header,
                          "A999,Admin,Terminal,,3,Office,Office/Staff,1,,2,True,False,False,True,False",
                          "1001,Smith,Anna,M,0,Office | Warehouse,Office/Staff | Warehouse/Day Shift,1234,700123,2,True,True,False,True,True",
                          "1002,Jones,Ben,,0,Security,Security/Night Shift,,700456,3,True,False,True,False,False"},
                         IO.File.ReadAllLines(file))
            ' Each log entry is "n: id - last, first Added" followed by vbNewLine.
            Assert.Equal("1: A999 - Admin, Terminal Added" & vbNewLine & "2: 1001 - Smith, Anna Added" & vbNewLine &
                         "3: 1002 - Jones, Ben Added" & vbNewLine, log)
            Assert.Equal("OK", gate.logout(session))
        End Using
    End Sub

    ''' <summary>
    ''' DataEx runs the upload without the form and hands each log line to UpLogs.
    ''' </summary>
    <Fact>
    Public Sub DataExUploadsItsUsersAndHandsOnEveryLineThroughUpLogs()
        Using terminal As New StandIn()
            Dim lines As New List(Of String)
            Dim exchange As DataEx = NewExchange(terminal, lines, Kim, Ola)

            exchange.UsersUp()

            ' Here each line ends with vbCrLf instead of starting with it, and DataEx sends no
            ' "Operation Completed!" line.
            Assert.Equal({"Found the Following Users: " & vbCrLf, "(1) Added: 2001 - Kim  Lee" & vbCrLf,
                          "(2) Added: 2002 - Ola  Berg" & vbCrLf, "2 Users Uploaded!" & vbCrLf}, lines)
            Assert.Equal({"A999", "1001", "1002", "2001", "2002"}, terminal.UserIDs())
        End Using
    End Sub

    <Fact>
    Public Sub DownloadListsAGroupWithoutItsDepartmentAndLogsOutAfterAFailedCall()
        ' Adds group 40, whose departmentID 9 matches no department, and saves the data to a
        ' separate file for this StandIn.
        Dim data As XElement = XElement.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "terminal.xml"))
        data.Element("groups").Add(<group><groupID>40</groupID><groupName>Visitors</groupName><departmentID>9</departmentID></group>)
        Dim dataFile As String = Path.GetTempFileName()
        data.Save(dataFile)
        Using terminal As New StandIn(dataFile)
            Dim form As New frmMain()
            form.Show()
            form.txtIP.Text = terminal.Host
            ' Answers "Save User Data" with Cancel, so no file is written. The log below still
            ' lists everything that was found.
            Answer("Save User Data", DialogResult.Cancel)

            form.btnUsersDown.PerformClick()

            ' Group 40's department cannot be found, so it is listed as "Visitors (Invalid
            ' Department)".
            Assert.Equal("Found the Following Users: " & vbCrLf & "1 - A999  Terminal  Admin" & vbCrLf & "2 - 1001  Anna  Smith" & vbCrLf &
                         "3 - 1002  Ben  Jones" & vbCrLf & "3 Users Downloaded!" & vbCrLf & "Found the Following Departments: " & vbCrLf &
                         "1 - 1: Office" & vbCrLf & "2 - 2: Warehouse" & vbCrLf & "3 - 3: Security" & vbCrLf &
                         "Found the Following Access Groups: " & vbCrLf & "1 - 10: Staff (Office)" & vbCrLf & "2 - 20: Day Shift (Warehouse)" & vbCrLf &
                         "3 - 30: Night Shift (Security)" & vbCrLf & "4 - 40: Visitors (Invalid Department)" & vbCrLf, form.txtLog.Text)
            Assert.Equal(0, terminal.Device.OpenSessions())

            form.txtLog.Text = ""
            ' On the second run getDepartments fails. The log stops after the user section, and
            ' the status bar stays empty instead of showing a failure.
            terminal.Device.FailOn = "getDepartments"
            Dim box As Thread = Answer("DOWNLOAD ERROR", DialogResult.OK)

            form.btnUsersDown.PerformClick()

            Assert.False(box.IsAlive)
            Assert.EndsWith(vbCrLf & "3 Users Downloaded!" & vbCrLf, form.txtLog.Text)
            Assert.Equal("", form.StatusBar.Text)
            ' Even after the failed call the session is logged out.
            Assert.Equal(0, terminal.Device.OpenSessions())
            form.Dispose()
        End Using
    End Sub

    <Fact>
    Public Sub DataExLogsNoLineForADeclinedUpdateAndGoesOnPastAFailedOne()
        Using terminal As New StandIn()
            Dim lines As New List(Of String)
            ' Anna is the second row here.
            Dim exchange As DataEx = NewExchange(terminal, lines, Kim, Anna, Ola)
            Answer("Existing Users", DialogResult.No)

            exchange.UsersUp()

            ' Declining the update gives 1001 no line, and Ola keeps her row number (3). So DataEx
            ' numbers users by row position, unlike the form's log.
            Assert.Equal({"Found the Following Users: " & vbCrLf, "(1) Added: 2001 - Kim  Lee" & vbCrLf,
                          "(3) Added: 2002 - Ola  Berg" & vbCrLf, "2 Users Uploaded!" & vbCrLf}, lines)

            lines.Clear()
            terminal.Device.FailOn = "updateUser"
            ' A new exchange with a fresh Users list, since Read builds it from these rows only.
            exchange = NewExchange(terminal, lines, Anna, "2003,Dahl,Eva,,0,,,77,800003,2,True,False,False,True,False")
            Answer("Existing Users", DialogResult.Yes)
            Dim box As Thread = Answer("UPDATE USER ERROR", DialogResult.OK)

            exchange.UsersUp()

            Assert.False(box.IsAlive)
            ' Eva is numbered (2), her row position, although the failed update of Anna came
            ' before her.
            Assert.Equal({"Found the Following Users: " & vbCrLf, "(2) Added: 2003 - Eva  Dahl" & vbCrLf, "1 Users Uploaded!" & vbCrLf}, lines)
            Assert.Equal(0, terminal.Device.OpenSessions())
        End Using
    End Sub

    ''' <summary>
    ''' Builds a DataEx that reads the rows under Header and logs in to this StandIn as A999 with
    ''' password 1.
    ''' </summary>
    Private Shared Function NewExchange(ByVal terminal As StandIn, ByVal lines As List(Of String), ParamArray rows() As String) As DataEx
        Dim result As New DataEx()
        result.Users = Read(True, {Header}.Concat(rows).ToArray())
        result.IP = terminal.Host
        result.User = "A999"
        result.Passwd = "1"
        ' The status argument is ignored, and empty lines are dropped, so lines holds only text
        ' that UpLogs reported.
        AddHandler result.UpLogs, Sub(line, status) If line <> "" Then lines.Add(line)
        Return result
    End Function

    ''' <summary>
    ''' Checks the asynchronous login that the generated client offers beside login.
    ''' </summary>
    <Fact>
    Public Sub LoginAsyncRaisesLoginCompletedWithTheSessionID()
        Using terminal As New StandIn()
            Dim gate As BelsaNix = terminal.Client()
            Dim completed As loginCompletedEventArgs = Nothing
            Dim done As New ManualResetEvent(False)
            AddHandler gate.loginCompleted, Sub(sender, e)
                                                completed = e
                                                done.Set()
                                            End Sub

            gate.loginAsync("A999", "1")

            ' The handler may run on another thread, so the test waits up to 30 seconds on the
            ' event instead of reading completed at once.
            Assert.True(done.WaitOne(30000))
            ' completed.Result is the session ID, and logging out with it returns "OK".
            Assert.Equal("OK", gate.logout(completed.Result))
        End Using
    End Sub
End Class
