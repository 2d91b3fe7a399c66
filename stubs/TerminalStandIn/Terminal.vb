' A STAND-IN for the access-control terminal's SOAP web service, which is a device that can't be
' had here. It answers POST /cgi-bin/rpcrouter on 127.0.0.1 only, for the operations that PelnoLia
' calls (login, logout, getUsers, getDepartments, getGroups, addUser, updateUser), on a store of
' departments, access groups and users that it loads from terminal.xml and keeps in memory while it
' runs. The search criteria of getUsers, getDepartments and getGroups are not applied: the program
' leaves them empty, which selects all. DELAY, in milliseconds, makes each answer take that long,
' as a device's would, so that an upload can be cancelled by hand between two users.
'     mono TerminalStandIn.exe PORT [DATAFILE [DELAY]]
Imports System.IO
Imports System.Net
Imports System.Threading

Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim dataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "terminal.xml")
        If args.Length > 1 Then dataFile = args(1)
        Dim device As New Terminal(dataFile)
        If args.Length > 2 Then device.Delay = CInt(args(2))
        device.Start(CInt(args(0)))
        Console.WriteLine("Terminal stand-in at http://127.0.0.1:" & args(0) & "/cgi-bin/rpcrouter (Ctrl+C stops it)")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

Public Class Terminal
    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    ' A user's members in the order the client's User type writes and reads them; the text ones
    ' are stored and returned as empty text when they come in nil or absent.
    Private Shared ReadOnly UserFields() As String = {"userID", "lastName", "firstName", "otherName", "adminLevel", _
        "usePassword", "password", "groupID", "departmentID", "fingerprintSecurityLevel", "status", "fingerprints", "cardsn", "fpgroupid"}
    Private Shared ReadOnly TextFields() As String = {"userID", "lastName", "firstName", "otherName", "password", "cardsn"}

    Private ReadOnly departments As List(Of XElement)
    Private ReadOnly groups As List(Of XElement)
    Private ReadOnly users As List(Of XElement)
    Private ReadOnly sessions As New HashSet(Of Long)
    Private lastSession As Long = DateTime.Now.Ticks Mod 1000000
    Private listener As HttpListener
    Public Delay As Integer
    ' Tests set this to an operation's name; the stand-in then refuses that operation with a fault,
    ' as a device whose service fails would.
    Public FailOn As String

    Public Sub New(ByVal dataFile As String)
        Dim data As XElement = XElement.Load(dataFile)
        departments = data.Element("departments").Elements("department").ToList()
        groups = data.Element("groups").Elements("group").ToList()
        users = data.Element("users").Elements("user").Select(AddressOf Stored).ToList()
    End Sub

    Public Sub Start(ByVal port As Integer)
        listener = New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim server As New Thread(AddressOf Serve)
        server.IsBackground = True
        server.Start()
    End Sub

    ' The sessions that were logged in and not yet logged out.
    Public Function OpenSessions() As Integer
        Return sessions.Count
    End Function

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Serve()
        Do
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Exit Do ' the listener was stopped
            End Try
            Answer(context)
        Loop
    End Sub

    ' One request at a time, so the store needs no lock.
    Private Sub Answer(ByVal context As HttpListenerContext)
        If context.Request.HttpMethod <> "POST" OrElse context.Request.Url.AbsolutePath <> "/cgi-bin/rpcrouter" Then
            context.Response.StatusCode = 404
            context.Response.Close()
            Return
        End If
        Dim reply As XElement
        Thread.Sleep(Delay)
        Try
            Dim request As XElement = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
            reply = New XElement(request.Name.Namespace + (request.Name.LocalName & "Response"), Perform(request))
        Catch ex As Exception
            context.Response.StatusCode = 500
            reply = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
        End Try
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", reply))
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(envelope.ToString(SaveOptions.DisableFormatting))
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    ' Returns the element that the operation's response holds; a fault is thrown with its text.
    Private Function Perform(ByVal request As XElement) As XElement
        Dim ns As XNamespace = request.Name.Namespace
        If request.Name.LocalName = FailOn Then Throw New InvalidOperationException("Internal Server Error")
        If request.Name.LocalName = "login" Then
            ' A terminal with no users stored lets the form's default admin (A999, password 1) in,
            ' as a new device would; otherwise the pair must match a stored administrator.
            Dim user As XElement = FindUser(Value(request, "username"))
            If users.Count = 0 Then user = New XElement("user", New XElement("userID", "A999"), New XElement("password", "1"))
            If user Is Nothing OrElse Value(user, "userID") <> Value(request, "username") _
                OrElse Value(user, "password") <> Value(request, "password") OrElse Value(user, "adminLevel") = "PERSONALUSER" Then
                Throw New InvalidOperationException("Invalid Username or Password")
            End If
            lastSession += 1
            sessions.Add(lastSession)
            Return New XElement(ns + "sessionID", lastSession)
        End If
        Dim session As Long
        If Not Long.TryParse(Value(request, "sessionID"), session) OrElse Not sessions.Contains(session) Then
            Throw New InvalidOperationException("Session Not Found")
        End If
        Select Case request.Name.LocalName
            Case "logout"
                sessions.Remove(session)
                Return New XElement(ns + "status", "OK")
            Case "getUsers"
                Return List(ns + "users", users)
            Case "getDepartments"
                Return List(ns + "departments", departments)
            Case "getGroups"
                Return List(ns + "groups", groups)
            Case "addUser"
                Dim user As XElement = Stored(request.Element("user"))
                If Value(user, "userID") = "" Then Throw New InvalidOperationException("Invalid User ID")
                If FindUser(Value(user, "userID")) IsNot Nothing Then Throw New InvalidOperationException("ID already exist")
                users.Add(user)
                Return New XElement(ns + "userID", Value(user, "userID"))
            Case "updateUser"
                Dim index As Integer = users.IndexOf(FindUser(Value(request, "userID")))
                If index < 0 Then Throw New InvalidOperationException("User Not Found")
                users(index) = Stored(request.Element("user"))
                Return New XElement(ns + "status", "OK")
        End Select
        Throw New InvalidOperationException("Operation Not Supported: " & request.Name.LocalName)
    End Function

    ' An empty list is sent as no element, which the client reads as Nothing.
    Private Shared Function List(ByVal name As XName, ByVal items As List(Of XElement)) As XElement
        If items.Count = 0 Then Return Nothing
        Return New XElement(name, items)
    End Function

    Private Function FindUser(ByVal userID As String) As XElement
        Return users.FirstOrDefault(Function(u) Value(u, "userID") = userID)
    End Function

    ' The text of a child element; a nil or absent one gives empty text.
    Private Shared Function Value(ByVal parent As XElement, ByVal name As String) As String
        If parent Is Nothing OrElse parent.Element(name) Is Nothing Then Return ""
        Return parent.Element(name).Value
    End Function

    Private Shared Function Stored(ByVal user As XElement) As XElement
        Dim result As New XElement("user")
        For Each field As String In UserFields
            If TextFields.Contains(field) Then
                result.Add(New XElement(field, Value(user, field)))
            ElseIf user IsNot Nothing Then
                result.Add(user.Elements(field).Select(Function(e) New XElement(e)))
            End If
        Next
        Return result
    End Function
End Class
