Imports System
Imports System.IO

Imports System.Text.RegularExpressions

Module common
    ' We will now create a string constant. It is a delimiter string so we call it DEL
    ' It contains the comma character (DEL = ",")
    Const DEL As String = ","
    ''' <summary>
    ''' The pattern is not anchored, so one digit or A, B or C anywhere in the value is enough to
    ''' match.
    ''' </summary>
    Const ACTACHARS As String = "([0-9A-C])"
    ''' <summary>
    ''' Any percent sign, single quote or double quote in a name makes IsMatch succeed.
    ''' </summary>
    Const INVALIDCHARS As String = "([%'""])"
    ''' <summary>
    ''' Every data row must split into exactly this many fields, the same count as the header
    ''' WriteCSV writes.
    ''' </summary>
    Const COLS As Integer = 15
    Friend newlogline As String
    Friend status As String
    Friend csvusers As BelsaNixUsers = Nothing

    Public Enum ACTION As Integer
        UNDECLARED
        IGNORE
        DONOTIGNORE
    End Enum

    ''' <summary>
    ''' The values double as length limits in CheckValid: IDs up to 16 characters, passwords up to
    ''' 10, names up to 20. LNAME, FNAME and ONAME share 20, so they are one value to Select Case.
    ''' </summary>
    Enum INPUTTYPE As Integer
        USERID = 16
        PASSWD = 10
        LNAME = 20
        FNAME = 20
        ONAME = 20
        BOOL = 21
        LEN = 22
    End Enum

    ''' <summary>
    ''' Appends one User per well-formed row to users, which is never cleared, so reading twice into
    ''' the same collection duplicates users.
    ''' </summary>
    Public Function ReadCSV(ByRef users As BelsaNixUsers, ByVal file As String, ByRef log As String, ByVal header As Boolean) As Boolean
        ' The reader opens outside the Try, so a missing or locked file throws to the caller
        ' instead of reaching the Catch below.
        Dim sr As New StreamReader(file)
        Dim r As Integer = 0
        Dim row As String
        Dim c() As String
        Dim valid As Boolean

        'Try reading the file
        Try
            'CHECK FOR HEADER ROW
            If header Then
                'Skip the first line
                row = sr.ReadLine()
                r += 1
                ' Split is on a bare comma with no quote handling, so a comma inside a field
                ' changes the column count.
                c = row.Split(DEL)
                If c(0) <> "USERID" Or c(1) <> "LASTNAME" Or c(2) <> "FIRSTNAME" _
                    Or c(3) <> "OTHERNAME" Or c(4) <> "ADMINLEVEL" _
                    Or c(5) <> "DEPARTMENTS" Or c(6) <> "ACCESS_GROUPS" _
                    Or c(7) <> "PASSWORD" Or c(8) <> "CARDSN" Or c(9) <> "FPSECURITYLEVEL" _
                    Or c(10) <> "STAT_ACTIVE" Or c(11) <> "STAT_AUTOMATCH" Or c(12) <> "STAT_FPUSER" _
                    Or c(13) <> "STAT_PASSUSER" Or c(14) <> "STAT_SCUSER" Then
                    MsgBox("Invalid Header Row.  Confirm correct format and try again!", MsgBoxStyle.Critical, "ERROR: Invalid Header Row")
                    sr.Close()
                    Exit Function
                End If
            End If

            'Read and display rows until the end of the file
            Do
                ' Read the next line in the stream
                row = sr.ReadLine()
                r += 1

                ' An empty row is skipped. At the end of the file row is Nothing, and the loop
                ' condition ends the loop.
                If row = Nothing Then Continue Do

                'Split the row based on the DEL string and put the 
                ' contents of each line in c()
                c = row.Split(DEL)

                'CHECK FOR INCORRECT NUMBER OF COLUMNS
                If c.GetLength(0) <> COLS Then
                    ' r counts the file's lines read so far, header included, so it names this row's
                    ' line.
                    Dim msgtext() As String = {"Row ", CStr(r), " contains an invalid number of columns (", c.GetLength(0).ToString, _
                        ")." & vbCrLf & vbCrLf & "Would you like to continue processing the file?"}
                    Dim msg As String = String.Concat(msgtext)
                    If MsgBox(msg, vbYesNo, "CSV FORMAT ERROR") = vbNo Then
                        sr.Close()
                        Return False
                    Else
                        ' Skips this row only; the loop condition still sees a non-empty row and
                        ' reads on.
                        Continue Do
                    End If
                End If

                'INITIALIZE A NEW USER DATA OBJECT
                Dim user As New BelsaNixWSDL.User
                valid = True

                'SET THE USER INFO
                With user
                    'SET THE VALIDATED USERID
                    If CheckValid(c(0), INPUTTYPE.USERID) Then
                        ' A value that fails its check clears valid, and the row is not added.
                        .userID = c(0)
                    Else
                        valid = False
                    End If

                    'SET THE VALIDATED LAST NAME
                    If CheckValid(c(1), INPUTTYPE.LNAME) Then
                        .lastName = c(1)
                    Else
                        valid = False
                    End If

                    'SET THE VALIDATED FIRST NAME
                    If CheckValid(c(2), INPUTTYPE.FNAME) Then
                        .firstName = c(2)
                    Else
                        valid = False
                    End If

                    'SET THE VALIDATED OTHER NAME
                    ' Other name and password may be empty, as WriteCSV writes them.
                    If c(3) = "" OrElse CheckValid(c(3), INPUTTYPE.ONAME) Then
                        .otherName = c(3)
                    Else
                        valid = False
                    End If

                    'SET THE VALIDATED PASSWORD
                    If c(7) = "" OrElse CheckValid(c(7), INPUTTYPE.PASSWD) Then
                        .password = c(7)
                    Else
                        valid = False
                    End If

                    ' CInt throws on a non-numeric value, which ends the whole read in the Catch;
                    ' users keeps the rows added before it.
                    .adminLevel = CInt(c(4))
                    ' Card number is copied unchecked, and the department and access group columns
                    ' are not read at all.
                    .cardsn = c(8)
                    .fingerprintSecurityLevel = CInt(c(9))

                    'CREATE AND SET STATUS
                    'VERIFY VALIDITY OF BOOLEAN STRINGS
                    '--if all boolean fields are valid, create a new status structure
                    Dim s As New BelsaNixWSDL.Status
                    ' A blank or unparsable flag leaves that status field at its default.
                    ' Convert.ToBoolean accepts True or False in any case.
                    If CheckBoolean(c(10)) Then _
                        s.active = Convert.ToBoolean(c(10))

                    If CheckBoolean(c(11)) Then _
                        s.autoMatch = Convert.ToBoolean(c(11))

                    If CheckBoolean(c(12)) Then _
                        s.fingerprint = Convert.ToBoolean(c(12))

                    If CheckBoolean(c(13)) Then _
                        s.password = Convert.ToBoolean(c(13))

                    If CheckBoolean(c(14)) Then _
                        s.smartCard = Convert.ToBoolean(c(14))

                    .status = s

                End With

                If valid Then users.Add(user)
                user = Nothing
            Loop Until row Is Nothing
            ReadCSV = True

        Catch E As Exception
            MsgBox("The file could not be read: " & E.Message, MsgBoxStyle.Critical, "CSV READ ERROR")
            ReadCSV = False
        End Try

        ' Also runs after the Catch; the answer-No and refused-header paths close and return earlier.
        sr.Close()
    End Function

    Public Function WriteCSV(ByVal oUsers() As BelsaNixWSDL.User, ByRef oDepts() As BelsaNixWSDL.Department, _
        ByRef oAGs() As BelsaNixWSDL.Group, ByVal file As String, ByRef log As String, _
        ByVal header As Boolean) As Boolean
        ' The StreamWriter constructor replaces any existing file at this path.
        Dim sw As New StreamWriter(file)

        If header Then
            ' Column order must match the positions ReadCSV reads.
            sw.WriteLine("USERID,LASTNAME,FIRSTNAME,OTHERNAME,ADMINLEVEL,DEPARTMENTS,ACCESS_GROUPS,PASSWORD," & _
                         "CARDSN,FPSECURITYLEVEL,STAT_ACTIVE,STAT_AUTOMATCH,STAT_FPUSER,STAT_PASSUSER,STAT_SCUSER")
        End If

        Dim iDept As Integer = 0
        Dim iAG As Integer = 0
        Dim j As Integer = 0

        Dim sags As String = ""
        Dim sDeps As String = ""
        Dim first As Boolean = True
        Dim lastDept As Boolean = True

        Dim valid As Boolean

        For Each u As BelsaNixWSDL.User In oUsers
            j += 1
            valid = True

            With u
                'CHECK THE VALIDITY OF THE USERID, FIRST, LAST AND OTHER NAMES, AND PASSWORD
                If Not CheckValid(.userID, INPUTTYPE.USERID) Then
                    log &= j.ToString & ": " & .userID & " - User ID invalid!" & vbNewLine
                    valid = False
                End If

                If Not CheckValid(.firstName, INPUTTYPE.FNAME) Then
                    log &= j.ToString & ": " & .userID & " - First name (" & .firstName & ") invalid!" & _
                        vbNewLine
                    valid = False
                End If

                If Not CheckValid(.lastName, INPUTTYPE.LNAME) Then
                    log &= j.ToString & ": " & .userID & " - Last name (" & .lastName & ") invalid!" & _
                        vbNewLine
                    valid = False
                End If

                ' An empty or Nothing other name is allowed, as for the password below.
                If .otherName <> Nothing AndAlso Not CheckValid(.otherName, INPUTTYPE.ONAME) Then
                    log &= j.ToString & ": " & .userID & " - Other name (" & .otherName & ") invalid!" & _
                        vbNewLine
                    valid = False
                End If

                ' An empty or Nothing password skips the check, so users without one can still be
                ' written.
                If .password <> Nothing Then
                    If Not CheckValid(.password, INPUTTYPE.PASSWD) Then
                        log &= j.ToString & ": " & .userID & " - Password (" & .password & ") invalid!" & _
                            vbNewLine
                        valid = False
                    End If
                End If

                'SET THE ASSOCIATED DEPARTMENT OR ACCESS GROUP
                sDeps = ""
                ' Matched department names are joined with " | " into one field, for example two
                ' matches give "A | B".
                If Not .departmentID Is Nothing Then
                    lastDept = True
                    For Each iDeptID As Integer In .departmentID
                        'CONVERT ID TO NAME VIA DEPARTMENT ARRAY ELEMENT
                        Try
                            iDept = 0
                            ' Linear search; an ID missing from oDepts runs past the end, and the
                            ' exception is caught, logged, and that ID left out.
                            Do While iDeptID <> oDepts(iDept).departmentID
                                iDept += 1
                            Loop
                            If Not lastDept Then
                                sDeps &= " | "
                            End If
                            sDeps &= oDepts(iDept).departmentName
                        Catch ex As Exception
                            log &= j.ToString & ": " & .userID & " - Found Invalid Department!" & vbNewLine
                        End Try
                        lastDept = False
                    Next
                End If

                sags = ""
                If Not .groupID Is Nothing Then
                    first = True
                    For Each iGroupID As Integer In .groupID
                        'FIRST GET THE GROUP ID VIA THE INDEX
                        Try
                            iAG = 0
                            Do While iGroupID <> oAGs(iAG).groupID
                                iAG += 1
                            Loop


                            'THEN GET THE DEPARTMENT BY MATCHING DEPARTMENT ID INSIDE GROUP ARRAY
                            iDept = 0
                            ' The group's own department must also be in oDepts, or the whole
                            ' group entry is logged and left out.
                            Do While oAGs(iAG).departmentID <> oDepts(iDept).departmentID
                                iDept += 1
                            Loop

                            If Not first Then
                                sags &= " | "
                            End If
                            ' Each entry is written as DepartmentName/GroupName.
                            sags &= oDepts(iDept).departmentName & "/" & oAGs(iAG).groupName
                        Catch ex As Exception
                            log &= j.ToString & ": " & .userID & " - Found Invalid Access Group!" & vbNewLine
                        End Try
                        first = False
                    Next
                End If

                ' Only failed ID, name or password checks block the row; department and group
                ' lookup errors are logged but the user is still written.
                If valid Then
                    ' Fields are not quoted. Names are checked only for percent and quotes, so a
                    ' comma in any field adds columns when the file is read back. Status flags are
                    ' written as True or False, which ReadCSV parses.
                    sw.WriteLine(.userID & DEL & .lastName & DEL & .firstName & DEL & .otherName & DEL & _
                    CStr(.adminLevel) & DEL & sDeps & DEL & sags & DEL & _
                        .password & DEL & .cardsn & DEL & CStr(.fingerprintSecurityLevel) & DEL & _
                        .status.active & DEL & .status.autoMatch & DEL & .status.fingerprint & DEL & _
                         .status.password & DEL & .status.smartCard)

                    log &= j.ToString & ": " & .userID & " - " & .lastName & ", " & .firstName & " Added" & vbNewLine
                Else
                    log &= j.ToString & ": " & .userID & " - " & .lastName & ", " & .firstName & " Failed" & vbNewLine
                End If
            End With
        Next

        sw.Close()
        WriteCSV = True
    End Function

    ''' <summary>
    ''' Each length check passes when value.Length is below the limit plus one. len is used only for
    ''' LEN, with a default of 15. An empty or Nothing value is invalid.
    ''' </summary>
    Public Function CheckValid(ByVal value As String, ByVal type As INPUTTYPE, _
        Optional ByVal len As Integer = 15, Optional ByVal ACTAValidChars As Boolean = True) As Boolean
        'CHECK FOR UNSET VALUES
        If value = "" Then
            Return False
        Else
            Select Case type
                Case INPUTTYPE.USERID
                    'CHECK FOR VALID CHARACTERS
                    If Regex.IsMatch(value, ACTACHARS) And value.Length < (INPUTTYPE.USERID + 1) Then
                        Return True
                    End If
                Case INPUTTYPE.PASSWD
                    'CHECK FOR VALID CHARACTERS
                    If Regex.IsMatch(value, ACTACHARS) And value.Length < (INPUTTYPE.PASSWD + 1) Then
                        Return True
                    End If
                Case INPUTTYPE.LNAME, INPUTTYPE.FNAME, INPUTTYPE.ONAME
                    ' Checks run on StripInvalid's copy, cut to one character past the limit; value is
                    ' ByVal, so the caller's field is unchanged.
                    value = StripInvalid(value, INPUTTYPE.LNAME + 1)
                    ' CHECK FOR VALID CHARACTERS
                    If Not Regex.IsMatch(value, INVALIDCHARS) And value.Length < (INPUTTYPE.LNAME + 1) Then
                        Return True
                    End If
                Case INPUTTYPE.LEN
                    If value.Length < len Then Return True
            End Select
        End If
        Return False
    End Function

    Private Function StripInvalid(ByVal line As String, ByVal length As Integer) As String
        line.Replace("%", "")
        line.Replace("'", "")
        line.Replace("""", "")
        ' Cuts the line to at most length characters.
        Return Left(line, length)
    End Function

    ''' <summary>
    ''' Returns True only for a non-empty string that Convert.ToBoolean parses; a parse exception
    ''' yields False.
    ''' </summary>
    Private Function CheckBoolean(ByVal value As String) As Boolean
        Dim valid As Boolean = False
        Try
            If value <> "" Then
                Dim b As Boolean = Convert.ToBoolean(value)
                valid = True
            End If
        Catch E As Exception
            valid = False
        End Try
        Return valid
    End Function
End Module
