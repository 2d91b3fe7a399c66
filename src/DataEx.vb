Imports PelnoLia.BelsaNixWSDL
''' <summary>
''' Callers set IP, User, Passwd and Users before calling UsersUp, which pushes each user to the
''' server and reports progress through UpLogs.
''' </summary>
Public Class DataEx
    Public Users As BelsaNixUsers
    Public IP As String
    Public User As String
    Public Passwd As String
    ''' <summary>
    ''' Log carries text to append to a running log, and Status carries a progress line; UsersUp
    ''' passes an empty string for whichever part has nothing new.
    ''' </summary>
    Public Event UpLogs(ByVal Log As String, ByVal Status As String)
    Public Log As String
    Public Status As String
    Public Sub UsersUp()

        Dim BelsaNixGate As New BelsaNix
        Dim UsersAdded, UsersUploaded As Integer
        Dim Erroring As common.ACTION
        Dim SessionString, Message, StatusMessage As String
        ' Existing stores the one answer given about duplicate IDs; UNDECLARED means the question
        ' has not been asked yet.
        Dim Existing As common.ACTION = common.ACTION.UNDECLARED
        Erroring = common.ACTION.UNDECLARED
        BelsaNixGate.Url = "http://" & IP & "/cgi-bin/rpcrouter"
        SessionString = ""
        Try
            ' The session ID comes back from login, is kept as a string, and is converted back
            ' with CLng for every later call.
            SessionString = CStr(BelsaNixGate.login(User, Passwd))
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "LOGIN ERROR")
            ' If login fails, no events are raised and no users are sent.
            Exit Sub
        End Try
        UsersAdded = 0
        Message = "Found the Following Users: " & (ControlChars.NewLine)

        RaiseEvent UpLogs(Message, "")
        Dim CurrentUser As BelsaNixWSDL.User
        For Each CurrentUser In Users
            UsersAdded += 1
            ' For the 3rd of 10 users, this produces "Adding Users (3/10)".
            StatusMessage = "Adding Users (" & UsersAdded.ToString & "/" & Users.Count.ToString & ")"
            RaiseEvent UpLogs("", StatusMessage)
            ' Message is cleared so that a failed or skipped user still raises UpLogs, but with no
            ' log text.
            Message = ""
            Try
                BelsaNixGate.addUser(CLng(SessionString), CurrentUser)
                Message = "(" & UsersAdded.ToString & ") Added: " & CurrentUser.userID & " - " & CurrentUser.firstName & "  " & CurrentUser.lastName & (ControlChars.NewLine)
                UsersUploaded += 1
            Catch ex2 As Exception
                ' A duplicate is recognised only by this exact exception message; any other text
                ' falls through to the generic error branch.
                If ex2.Message = "ID already exist" Then
                    ' The prompt appears only on the first duplicate, and that answer then applies
                    ' to every later duplicate.
                    If Existing = common.ACTION.UNDECLARED Then
                        If MsgBox("The user (" & CurrentUser.userID & ") already exists.  Would you like to update existing users?", MsgBoxStyle.YesNo, "Existing Users") = MsgBoxResult.Yes Then
                            Existing = common.ACTION.DONOTIGNORE
                        Else
                            Existing = common.ACTION.IGNORE
                        End If
                    End If
                    If Existing = common.ACTION.DONOTIGNORE Then
                        Try
                            BelsaNixGate.updateUser(CLng(SessionString), CurrentUser.userID.Trim, CurrentUser)
                            Message = "(" & UsersAdded.ToString & ") Updated: " & CurrentUser.userID & " - " & CurrentUser.firstName & "  " & CurrentUser.lastName & (ControlChars.NewLine)
                            UsersUploaded += 1
                        Catch ex4 As Exception
                            MsgBox("Error: " & ex4.Message, MsgBoxStyle.Critical, "UPDATE USER ERROR")
                        End Try
                    End If
                Else
                    ' Once the user answers No, later errors are not shown; answering Yes keeps
                    ' the prompt coming on each error.
                    If Erroring <> common.ACTION.IGNORE Then
                        If MsgBox("Error: " & ex2.Message & ControlChars.NewLine & ControlChars.NewLine & "Would you like to continue to see error mesages?", MsgBoxStyle.YesNo, "ADD USER ERROR") = MsgBoxResult.No Then
                            Erroring = common.ACTION.IGNORE
                        Else
                            Erroring = common.ACTION.DONOTIGNORE
                        End If
                    End If
                End If
            End Try
            RaiseEvent UpLogs(Message, StatusMessage)
        Next
        StatusMessage = ""
        ' UsersUploaded counts successful adds plus successful updates, while UsersAdded counts
        ' every attempt.
        Message = UsersUploaded.ToString & " Users Uploaded!" & (ControlChars.NewLine)
        RaiseEvent UpLogs(Message, StatusMessage)
        Try
            BelsaNixGate.logout(CLng(SessionString))
        Catch ex3 As Exception
            ' Any logout failure other than "Session Not Found" is caught without any message.
            If ex3.Message = "Session Not Found" Then
                MsgBox("Your session cannot be found.  It is possible that the connection timed out.  Please try again.", MsgBoxStyle.Critical, "SESSION ERROR")
            End If
        End Try

    End Sub

End Class
