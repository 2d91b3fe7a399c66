Imports System.IO
Imports System.ComponentModel

Public Class frmMain

#Region "BackgroundWorker"
    Private Sub BackgroundWorkerUp_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorkerUp.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        UsersUp(worker)
        ' Set after UsersUp returns so RunWorkerCompleted reports a cancel. A cancel requested
        ' after the last user still counts as cancelled.
        If worker.CancellationPending Then e.Cancel = True
    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so the status or the log line that comes with the report is shown
    ''' here rather than from the worker. A status comes as a one-element array, a log line as text.
    ''' </summary>
    Private Sub BackgroundWorkerUp_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles BackgroundWorkerUp.ProgressChanged
        If TypeOf e.UserState Is String() Then status = e.UserState(0) Else newlogline = CStr(e.UserState)
        UpdateStatus()
        ProgressBar.Visible = True
        If e.ProgressPercentage >= 1 And e.ProgressPercentage <= 100 Then
            ProgressBar.Value = e.ProgressPercentage
        End If
    End Sub
    ''' <summary>
    ''' Restores the controls that btnUsersUp_Click disabled before starting the worker.
    ''' </summary>
    Private Sub BackgroundWorkerUp_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorkerUp.RunWorkerCompleted
        If Not e.Error Is Nothing Then
            newlogline = "Error: " & e.Error.Message
            status = "Operation Failed"
        ElseIf e.Cancelled Then
            newlogline = "Operation Cancelled by User!"
            status = "Operation Cancelled"
        Else
            newlogline = "Operation Completed!"
            status = "Completed!"
        End If
        UpdateStatus()
        txtIP.Enabled = True
        txtUserID.Enabled = True
        txtPasswd.Enabled = True
        btnUsersUp.Enabled = True
        btnUsersDown.Enabled = True
        btnCancelUp.Visible = False
        btnCancelUp.Enabled = False
    End Sub
#End Region
    Private Sub UsersUp(ByVal workerlink As BackgroundWorker)
        ' This sub will read the users in the global BelsaNixUsers and upload them to the specified device
        Dim normalstep As Integer = 1
        Dim existing As ACTION = ACTION.UNDECLARED
        Dim erroring As ACTION = ACTION.UNDECLARED
        Dim NewSessionID As String = ""
        Dim percentcomplete As Integer
        ' Each log line and status travels with its own progress report. A value left in the
        ' shared field could be overwritten by the next one before the UI thread had shown it.
        Dim newlogline As String
        Dim status As String
        'Create a new instance of BelsaNix
        Dim myAtekDB As New BelsaNixWSDL.BelsaNix()
        ' This runs on the worker's thread, so the text boxes are read on the UI thread.
        myAtekDB.Url = "http://" & Invoke(New Func(Of String)(Function() txtIP.Text.Trim)) & "/cgi-bin/rpcrouter"
        Try 'Attempt to get the sessionID
            NewSessionID = myAtekDB.login(Invoke(New Func(Of String)(Function() txtUserID.Text.Trim)), Invoke(New Func(Of String)(Function() txtPasswd.Text.Trim)))
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "LOGIN ERROR")
            ' Rethrown, so RunWorkerCompleted reports the failure rather than a completed upload.
            Throw
        End Try
        newlogline = "Found the Following Users: "
        workerlink.ReportProgress(1, newlogline)

        'Loop through the ArrayList of Users and add them to the BelsaNix
        For Each usr As BelsaNixWSDL.User In csvusers
            ' "/" is floating-point division, so the ratio is a Double. For example, 1 of 300
            ' users gives 0.33, which rounds to 0 and is raised to 1. This matters because
            ' ProgressBar.Minimum is 1.
            If CInt(normalstep / csvusers.Count * 100) > 0 Then
                percentcomplete = (normalstep / csvusers.Count * 100)
            Else
                percentcomplete = 1
            End If
            ' Checked before each user, so a cancel stops between uploads and never interrupts one
            ' already in progress.
            If workerlink.CancellationPending Then Exit For
            status = "Adding Users (" & normalstep.ToString & "/" & csvusers.Count.ToString & ")"
            workerlink.ReportProgress(percentcomplete, New String() {status})
            Try
                'Add the user to the BelsaNix
                myAtekDB.addUser(NewSessionID, usr)
                'Print a log message so we know what's happening
                newlogline = "(" & normalstep.ToString & ") Added: " & usr.userID & " - " & usr.firstName & "  " & usr.lastName
                workerlink.ReportProgress(percentcomplete, newlogline)
                ' Counts only users that were added or updated. Skipped and failed users do not
                ' advance it, so it also drives the progress ratio.
                normalstep += 1
            Catch ex As Exception
                ' A duplicate is recognised only by this exact message text from the web service.
                If ex.Message = "ID already exist" Then 'This user already exists

                    ' The question is asked once, on the first duplicate. The answer then applies
                    ' to every later duplicate in this run.
                    If existing = ACTION.UNDECLARED Then 'First time find out if user wants to overwrite all users, or skip
                        If MsgBox("The user (" & usr.userID & ") already exists.  Would you like to update existing users?", MsgBoxStyle.YesNo, "Existing Users") = MsgBoxResult.Yes Then
                            existing = ACTION.DONOTIGNORE
                        Else
                            existing = ACTION.IGNORE
                        End If
                    End If
                    If existing = ACTION.DONOTIGNORE Then 'Update the user
                        Try
                            myAtekDB.updateUser(NewSessionID, usr.userID.Trim, usr)
                            newlogline = "(" & normalstep.ToString & ") Updated: " & usr.userID & " - " & usr.firstName & "  " & usr.lastName
                            workerlink.ReportProgress(percentcomplete, newlogline)
                            normalstep += 1
                        Catch ex2 As Exception
                            MsgBox("Error: " & ex2.Message, MsgBoxStyle.Critical, "UPDATE USER ERROR")
                        End Try
                    End If
                Else 'Some other error occured...
                    ' After the user answers No, later non-duplicate errors are skipped without
                    ' any message.
                    If Not erroring = ACTION.IGNORE Then
                        If MsgBox("Error: " & ex.Message & vbCrLf & vbCrLf & "Would you like to continue to see error mesages?", MsgBoxStyle.YesNo, "ADD USER ERROR") = MsgBoxResult.No Then
                            erroring = ACTION.IGNORE
                        Else
                            erroring = ACTION.DONOTIGNORE
                        End If
                    End If
                End If
            End Try
            ' Only clears this user's status; a status is shown through its own report.
            status = ""
        Next
        ' normalstep starts at 1, so normalstep - 1 is the number of users added or updated.
        newlogline = normalstep - 1 & " Users Uploaded!"
        ' Reporting again makes UpdateStatus show the summary line. The value is kept at 1 or more
        ' to stay within the bar's minimum.
        If percentcomplete > 1 Then
            workerlink.ReportProgress(percentcomplete - 1, newlogline)
        Else
            workerlink.ReportProgress(1, newlogline)
        End If
        Try
            'Logout gracefully
            myAtekDB.logout(NewSessionID)
        Catch ex As Exception
            ' Only a lost session is reported to the user. Other logout errors are ignored.
            If ex.Message = "Session Not Found" Then
                MsgBox("Your session cannot be found.  It is possible that the connection timed out.  Please try again.", MsgBoxStyle.Critical, "SESSION ERROR")
            End If
        End Try
    End Sub

    Private Function UsersDown() As Boolean
        Dim CSVString As String 'The lines WriteCSV logs
        Dim myAtekDB As BelsaNixWSDL.BelsaNix 'New instance of BelsaNix WSDL
        Dim myUsers As BelsaNixWSDL.User() 'The returned user list
        Dim myCriteria As BelsaNixWSDL.getUsersCriteria 'The search criteria when searching for users
        Dim myGroups As BelsaNixWSDL.Group() 'Returned list of groups
        Dim myGroupCriteria As BelsaNixWSDL.getGroupsCriteria 'Search criteria when searching for groups
        Dim myDepartments As BelsaNixWSDL.Department() 'Returned list of departments
        Dim NewSessionID As String 'sessionID returned from Kiosk
        Dim SaveDialogBox As New SaveFileDialog 'New Save file dialog.
        Dim normalstep As Integer 'Counting integer
        Dim DeptIndex As Integer 'Index of a group's department in myDepartments
        Dim HeaderFlag As Boolean 'Used to declare if process header or not
        myAtekDB = New BelsaNixWSDL.BelsaNix 'Initialize the WSDL
        myAtekDB.Url = "http://" & txtIP.Text.Trim & "/cgi-bin/rpcrouter" ' Set URL for webservice

        NewSessionID = "" 'initialize this to nothing first

        ' This is step 1: Login
        Try
            NewSessionID = myAtekDB.login(txtUserID.Text.Trim, txtPasswd.Text.Trim)
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "LOGIN ERROR")
            Exit Function
        End Try

        ' A failed web-service call ends the download with its message; the session is still
        ' logged out below.
        Try
            ' This is step 2: Get Users
            myCriteria = New BelsaNixWSDL.getUsersCriteria()

            StatusBar.Text = "Downloading Users.  Please wait..."
            myUsers = myAtekDB.getUsers(NewSessionID, myCriteria) ' Get the users
            StatusBar.Text = ""
            ' A Nothing user list stops the download after logging out. Missing departments or groups
            ' only warn and continue.
            If myUsers Is Nothing Then
                MsgBox("No Users Found.  Aborting...", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "No Users Found")
                myAtekDB.logout(NewSessionID)
                Exit Function
            End If
            ' normalstep is incremented after each line is printed, so normalstep - 1 afterwards
            ' equals the number of entries listed.
            normalstep = 1 ' initialize Step counter
            txtLog.Text = txtLog.Text & "Found the Following Users: " & vbCrLf
            For Each usr As BelsaNixWSDL.User In myUsers ' Display the user id's for every user returned.
                txtLog.Text = txtLog.Text & normalstep & " - " & usr.userID & "  " & usr.firstName & "  " & usr.lastName & vbCrLf
                normalstep += 1

            Next
            txtLog.Text = txtLog.Text & (normalstep - 1).ToString & " Users Downloaded!" & vbCrLf

            ' This is step 3: Get Departments
            StatusBar.Text = "Downloading Access Groups.  Please wait..."
            myDepartments = myAtekDB.getDepartments(NewSessionID, 0, False) 'Get departments
            StatusBar.Text = ""
            If myDepartments Is Nothing Then
                MsgBox("No Departments Found.  Proceeding...", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "No Departments Found")
            End If
            normalstep = 1 ' initialize Step counter
            txtLog.Text = txtLog.Text & "Found the Following Departments: " & vbCrLf
            If Not myDepartments Is Nothing Then
                For Each dept As BelsaNixWSDL.Department In myDepartments 'Loop through departments and add to a log
                    txtLog.Text = txtLog.Text & normalstep & " - " & dept.departmentID & ": " & dept.departmentName & vbCrLf
                    normalstep += 1
                Next
            End If

            ' This is step 4: Get Access Groups
            myGroupCriteria = New BelsaNixWSDL.getGroupsCriteria
            StatusBar.Text = "Downloading Access Groups.  Please wait..."
            myGroups = myAtekDB.getGroups(NewSessionID, myGroupCriteria) ' Get the groups
            StatusBar.Text = ""
            If myGroups Is Nothing Then
                MsgBox("No Access Groups Found.  Proceeding...", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "No Access Groups Found")
            End If
            normalstep = 1
            txtLog.Text = txtLog.Text & "Found the Following Access Groups: " & vbCrLf
            ' Each group's department name comes from myDepartments, so groups are listed only when
            ' departments were returned.
            If Not myGroups Is Nothing AndAlso Not myDepartments Is Nothing Then
                For Each group In myGroups ' Display the group ID for every group returned
                    DeptIndex = 0
                    ' The search stops at the array's end when the group's departmentID is not in
                    ' myDepartments.
                    Do Until DeptIndex = myDepartments.Length OrElse (group.departmentID = myDepartments(DeptIndex).departmentID)
                        DeptIndex += 1
                    Loop
                    txtLog.Text = txtLog.Text & normalstep & " - " & group.groupID & ": " & group.groupName & " (" & If(DeptIndex < myDepartments.Length, myDepartments(DeptIndex).departmentName, "Invalid Department") & ")" & vbCrLf
                    normalstep += 1
                Next
            End If

            ' Now open the file dialog window to create the csv file.
            With SaveDialogBox
                .Title = "Save User Data"
                .Filter = "Comma Seperated Values (*.csv)|*.csv"
                ' If the dialog is cancelled, nothing is saved, but the session is still logged out
                ' below.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    CSVString = ""
                    Try
                        If chkHeader.Checked Then ' set the header checkbox value
                            HeaderFlag = True
                        Else
                            HeaderFlag = False
                        End If
                        txtLog.Text = txtLog.Text & "Processing CSV File..." & vbCrLf
                        WriteCSV(myUsers, myDepartments, myGroups, SaveDialogBox.FileName, CSVString, HeaderFlag) 'Try to save the csv file 
                    Catch ex As Exception
                        MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "CSV ERROR")
                    End Try
                    ' Appended after the Try block, so whatever CSVString holds is logged even when
                    ' WriteCSV throws.
                    txtLog.Text = txtLog.Text & CSVString
                End If
                .Dispose()
            End With
        Catch ex As Exception
            StatusBar.Text = ""
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "DOWNLOAD ERROR")
        End Try

        ' Finally, logout.
        Try
            myAtekDB.logout(NewSessionID)
        Catch ex As Exception
            If ex.Message = "Session Not Found" Then
                MsgBox("Your session cannot be found.  It is possible that the connection timed out.  Please try again.", MsgBoxStyle.Critical, "SESSION ERROR")
            End If
        End Try

    End Function

    Private Sub btnUsersDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUsersDown.Click
        Call UsersDown()
    End Sub

    Private Sub btnUsersUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUsersUp.Click
        Dim OpenDialogBox As New OpenFileDialog
        Dim HeaderFlag As Boolean

        ' A fresh list is made on every click so users from an earlier file are not uploaded
        ' again.
        csvusers = New BelsaNixUsers
        With OpenDialogBox
            .Title = "Save User Data"
            .Filter = "Comma Seperated Values (*.csv)|*.csv"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    If chkHeader.Checked Then ' set the header checkbox value
                        HeaderFlag = True
                    Else
                        HeaderFlag = False
                    End If
                    ' A False result ends the click quietly and leaves the controls enabled.
                    If Not ReadCSV(csvusers, OpenDialogBox.FileName, txtLog.Text, HeaderFlag) Then
                        Exit Sub
                    End If
                Catch ex As Exception
                    MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "CSV ERROR")
                    Exit Sub
                End Try
            Else
                Exit Sub
            End If
        End With
        ' These stay disabled until RunWorkerCompleted, so only one upload runs at a time and the
        ' login fields cannot change while the worker reads them.
        txtIP.Enabled = False
        txtUserID.Enabled = False
        txtPasswd.Enabled = False
        btnUsersUp.Enabled = False
        btnUsersDown.Enabled = False
        btnCancelUp.Visible = True
        btnCancelUp.Enabled = True
        ' Minimum is 1, which is why every reported percentage is kept at 1 or above.
        ProgressBar.Minimum = 1
        ProgressBar.Maximum = 100
        ProgressBar.Step = 1
        ProgressBar.Visible = True
        BackgroundWorkerUp.RunWorkerAsync()
    End Sub

    Private Sub CancelUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelUp.Click
        BackgroundWorkerUp.CancelAsync()
    End Sub

    ''' <summary>
    ''' status and newlogline are one-shot hand-offs to the UI thread. Each is cleared after it is
    ''' shown, so a message is shown once even if progress is reported repeatedly.
    ''' </summary>
    Public Sub UpdateStatus()
        ' For Strings, "= Nothing" is also true for an empty string, so empty values are skipped.
        If Not status = Nothing Then
            StatusBar.Text = status
            status = Nothing
        End If
        If Not newlogline = Nothing Then
            txtLog.Text = txtLog.Text & vbCrLf & newlogline
            newlogline = Nothing
        End If

    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub
End Class
