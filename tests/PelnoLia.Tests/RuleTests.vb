Imports System.IO
Imports System.Windows.Forms
Imports PelnoLia.BelsaNixWSDL
Imports Xunit

''' <summary>The rules in common.vb that the download and upload jobs rest on.</summary>
Public Class RuleTests
    ''' <summary>
    ''' The flags use mixed forms: false, a blank, TRUE and yes. The test expects True, False,
    ''' False, True, False, so TRUE counts as true but yes does not.
    ''' </summary>
    Private Const Anna As String = "1001,Smith,Anna,M,0,Office,Office/Staff,1234,700123,2,True,false,,TRUE,yes"

    <Fact>
    Public Sub ReadCSVSetsEachColumnReadsOnPastABlankLineAndSkipsARowWithAnInvalidValue()
        ' Row 1003 has an apostrophe in its last name, which CheckValid rejects, so that row is
        ' skipped. The blank line is passed over, and 1002 is still read.
        Dim users As BelsaNixUsers = Read(True, Header, Anna, "1003,O'Hara,Eva,,1,,,,,3,False,True,True,False,False", "",
                                          "1002,Jones,Ben,,1,,,,,3,False,True,True,False,False")

        Assert.Equal(2, users.Count)
        Dim first As User = users(0)
        Assert.Equal({"1001", "Smith", "Anna", "M", "1234", "700123"},
                     {first.userID, first.lastName, first.firstName, first.otherName, first.password, first.cardsn})
        ' Admin level 0 reads as PERSONALUSER and 1 as NETWORKADMIN. Fingerprint level 2 reads as
        ' NORMAL.
        Assert.Equal(AdminLevel.PERSONALUSER, first.adminLevel)
        Assert.Equal(FingerprintSecurityLevel.NORMAL, first.fingerprintSecurityLevel)
        ' A blank or unparsable flag stays False.
        Assert.Equal({True, False, False, True, False},
                     {first.status.active, first.status.autoMatch, first.status.fingerprint, first.status.password, first.status.smartCard})
        ' Other name and password may be left empty.
        Assert.Equal({"1002", "", ""}, {users(1).userID, users(1).otherName, users(1).password})
        Assert.Equal(AdminLevel.NETWORKADMIN, users(1).adminLevel)
    End Sub

    <Fact>
    Public Sub ReadCSVAsksOnARowWithTheWrongNumberOfColumns()
        ' The middle row has 3 columns instead of Header's 15.
        Dim file As String = CsvFile(Header, "1001,Smith,Anna", Anna)
        Dim users As New BelsaNixUsers
        Dim log As String = ""

        ' Yes skips the short row and goes on, so the Anna row after it is still read.
        Answer("CSV FORMAT ERROR", DialogResult.Yes)
        Assert.True(ReadCSV(users, file, log, True))
        Assert.Equal(1, users.Count)
        Assert.Equal("1001", users(0).userID)

        users = New BelsaNixUsers
        Answer("CSV FORMAT ERROR", DialogResult.No)
        ' No makes ReadCSV return False and keep no users, not even the Anna row that follows.
        Assert.False(ReadCSV(users, file, log, True))
        Assert.Equal(0, users.Count)
    End Sub

    <Fact>
    Public Sub ReadCSVRefusesAHeaderRowWithAnyWrongName()
        Dim users As New BelsaNixUsers
        Dim log As String = ""
        ' This file has no header row. Read with header True, the first Anna row is taken for the
        ' header and refused.
        Dim file As String = CsvFile(Anna, Anna)

        Answer("ERROR: Invalid Header Row", DialogResult.OK)
        Assert.False(ReadCSV(users, file, log, True))
        Assert.Equal(0, users.Count)
        Answer("ERROR: Invalid Header Row", DialogResult.OK)
        ' Renaming one column is enough for the header to be refused.
        Assert.False(ReadCSV(users, CsvFile(Header.Replace("LASTNAME", "SURNAME"), Anna), log, True))
        Assert.Equal(0, users.Count)

        ' With header False, both rows are read as users.
        Assert.True(ReadCSV(users, file, log, False))
        Assert.Equal(2, users.Count)
    End Sub

    ''' <summary>
    ''' Expected limits: user IDs up to 16 characters, where A999 passes and XYZ fails. Passwords
    ''' are digits only, up to 10. Names allow up to 20 characters and no apostrophe, % or double
    ''' quote. LEN with 4 allows fewer than 4 characters.
    ''' </summary>
    <Fact>
    Public Sub CheckValidAppliesEachInputTypesCharactersAndLength()
        Assert.False(CheckValid("", INPUTTYPE.USERID))
        Assert.False(CheckValid("", INPUTTYPE.PASSWD))
        Assert.False(CheckValid(Nothing, INPUTTYPE.LNAME))
        Assert.True(CheckValid("A999", INPUTTYPE.USERID))
        Assert.True(CheckValid("1234567890123456", INPUTTYPE.USERID))
        Assert.False(CheckValid("12345678901234567", INPUTTYPE.USERID))
        Assert.False(CheckValid("XYZ", INPUTTYPE.USERID))

        Assert.True(CheckValid("1234567890", INPUTTYPE.PASSWD))
        Assert.False(CheckValid("12345678901", INPUTTYPE.PASSWD))
        Assert.False(CheckValid("pass", INPUTTYPE.PASSWD))

        Assert.True(CheckValid("Smith", INPUTTYPE.LNAME))
        Assert.False(CheckValid("O'Neil", INPUTTYPE.FNAME))
        Assert.False(CheckValid("Sm%th", INPUTTYPE.ONAME))
        Assert.False(CheckValid("Say ""Hi""", INPUTTYPE.LNAME))
        Assert.False(CheckValid("Smith'", INPUTTYPE.LNAME))
        Assert.True(CheckValid(New String("x"c, 20), INPUTTYPE.LNAME))
        Assert.False(CheckValid(New String("x"c, 21), INPUTTYPE.LNAME))

        Assert.True(CheckValid("abc", INPUTTYPE.LEN, 4))
        Assert.False(CheckValid("abcd", INPUTTYPE.LEN, 4))
    End Sub

    <Fact>
    Public Sub WriteCSVNamesDepartmentsAndGroupsAndLogsWhatItCannotFind()
        Dim depts() As Department = {New Department With {.departmentID = 1, .departmentName = "Office"},
                                     New Department With {.departmentID = 2, .departmentName = "Warehouse"}}
        Dim groups() As Group = {New Group With {.groupID = 10, .groupName = "Staff", .departmentID = 1},
                                 New Group With {.groupID = 20, .groupName = "Day Shift", .departmentID = 2},
                                 New Group With {.groupID = 40, .groupName = "Orphans", .departmentID = 9}}
        ' User 1001 has unknown department 7, unknown group 99, and group 40, whose department 9
        ' is missing. The other users have an invalid ID, a last name with an apostrophe, and a
        ' valid record.
        Dim users() As User = {NewUser("1001", "Smith", {1, 7, 2}, {20, 40, 99, 10}), NewUser("XYZ", "Jones", {1}, {10}),
                               NewUser("1003", "O'Hara", Nothing, Nothing), NewUser("1004", "Berg", Nothing, Nothing)}
        Dim file As String = Path.GetTempFileName()
        Dim log As String = ""

        ' False writes no header row, so the file holds only the user rows.
        Assert.True(WriteCSV(users, depts, groups, file, log, False))

        ' Only 1001 and 1004 are written. Unknown departments and groups are dropped while the
        ' rest keep their order, and FPSECURITYLEVEL is 0 because NewUser never sets it.
        Assert.Equal({"1001,Smith,Anna,,0,Office | Warehouse,Warehouse/Day Shift | Office/Staff,,,0,True,False,False,False,False",
                      "1004,Berg,Anna,,0,,,,,0,True,False,False,False,False"}, IO.File.ReadAllLines(file))
        ' Each invalid department or group gets its own line before the user's Added line. A
        ' rejected user gets a reason line and a Failed line. The trailing vbNewLine leaves an
        ' empty last element.
        Assert.Equal({"1: 1001 - Found Invalid Department!",
                      "1: 1001 - Found Invalid Access Group!",
                      "1: 1001 - Found Invalid Access Group!",
                      "1: 1001 - Smith, Anna Added",
                      "2: XYZ - User ID invalid!",
                      "2: XYZ - Jones, Anna Failed",
                      "3: 1003 - Last name (O'Hara) invalid!",
                      "3: 1003 - O'Hara, Anna Failed",
                      "4: 1004 - Berg, Anna Added", ""}, log.Split({vbNewLine}, StringSplitOptions.None))
    End Sub

    ''' <summary>
    ''' Builds a user with first name Anna, an empty other name and only the active flag set, so
    ''' each test row differs only in ID, last name, departments and groups.
    ''' </summary>
    Private Shared Function NewUser(ByVal id As String, ByVal last As String, ByVal depts() As Integer, ByVal groups() As Integer) As User
        Return New User With {.userID = id, .lastName = last, .firstName = "Anna", .otherName = "",
            .departmentID = depts, .groupID = groups, .status = New Status With {.active = True}}
    End Function
End Class
