Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports PelnoLia.BelsaNixWSDL
Imports Xunit

' The tests share the program's module fields (csvusers, status, newlogline), so they run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The terminal's stand-in from stubs/, started on a free loopback port with the data file that
''' ships beside it, or with another; each one has a fresh store.
''' </summary>
Friend Class StandIn
    Implements IDisposable

    Public ReadOnly Host As String
    Public ReadOnly Device As TerminalStandIn.Terminal

    Public Sub New(Optional ByVal dataFile As String = "terminal.xml")
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Device = New TerminalStandIn.Terminal(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dataFile))
        Device.Start(port)
        Host = "127.0.0.1:" & port
    End Sub

    ''' <summary>The web-service client, pointed at the stand-in the way frmMain points it.</summary>
    Public Function Client() As BelsaNix
        Dim gate As New BelsaNix()
        gate.Url = "http://" & Host & "/cgi-bin/rpcrouter"
        Return gate
    End Function

    Public Function UserIDs() As String()
        Dim gate As BelsaNix = Client()
        Dim session As Long = gate.login("A999", "1")
        Dim found As User() = gate.getUsers(session, New getUsersCriteria())
        gate.logout(session)
        Return found.Select(Function(u) u.userID).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Device.Stop()
    End Sub
End Class

Friend Module Helpers
    Public Const Header As String = "USERID,LASTNAME,FIRSTNAME,OTHERNAME,ADMINLEVEL,DEPARTMENTS,ACCESS_GROUPS,PASSWORD," & _
        "CARDSN,FPSECURITYLEVEL,STAT_ACTIVE,STAT_AUTOMATCH,STAT_FPUSER,STAT_PASSUSER,STAT_SCUSER"

    Public Function CsvFile(ParamArray rows() As String) As String
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllLines(file, rows)
        Return file
    End Function

    Public Function Read(ByVal header As Boolean, ParamArray rows() As String) As BelsaNixUsers
        Dim users As New BelsaNixUsers
        Dim log As String = ""
        Assert.True(ReadCSV(users, CsvFile(rows), log, header))
        Return users
    End Function

    ''' <summary>
    ''' Answers the first message box with this caption, on whichever thread shows it; the returned
    ''' thread ends once it has answered, or after 30 seconds.
    ''' </summary>
    Public Function Answer(ByVal caption As String, ByVal result As DialogResult) As Thread
        Dim answerer As New Thread(
            Sub()
                For tries As Integer = 1 To 600
                    Thread.Sleep(50)
                    Try
                        For Each box As Form In Application.OpenForms
                            If box.Text = caption Then
                                box.BeginInvoke(New MethodInvoker(Sub() box.DialogResult = result))
                                Return
                            End If
                        Next
                    Catch ex As InvalidOperationException ' the list of forms changed while it was read
                    End Try
                Next
            End Sub)
        answerer.IsBackground = True
        answerer.Start()
        Return answerer
    End Function

    ''' <summary>
    ''' Runs frmMain's BackgroundWorker as btnUsersUp_Click starts it on the shown form, with a Windows
    ''' Forms synchronization context on this thread, and pumps messages until RunWorkerCompleted ran.
    ''' </summary>
    Public Sub RunUpload(ByVal form As frmMain, Optional ByVal cancel As Boolean = False)
        Dim previous As SynchronizationContext = SynchronizationContext.Current
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Try
            form.Show()
            form.BackgroundWorkerUp.RunWorkerAsync()
            If cancel Then form.btnCancelUp.PerformClick()
            Dim deadline As Date = Now.AddSeconds(60)
            Do While form.BackgroundWorkerUp.IsBusy
                If Now > deadline Then Throw New TimeoutException(form.txtLog.Text)
                Application.DoEvents()
                Thread.Sleep(10)
            Loop
        Finally
            SynchronizationContext.SetSynchronizationContext(previous)
        End Try
    End Sub
End Module
