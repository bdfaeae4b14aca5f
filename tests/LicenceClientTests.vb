Imports System.Net
Imports System.Net.Sockets
Imports System.Threading.Tasks

''' <summary>
''' Runs renvezo_reg_check.Service against LicenceServer to check its synchronous calls, its
''' asynchronous calls and a call that cannot connect.
''' </summary>
Public Class LicenceClientTests
    Private Shared Function FreePort() As Integer
        ' Port 0 lets the system pick a free port, which is released so LicenceServer can listen
        ' on it.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    ''' <summary>
    ''' Runs check against a Service pointed at the stand-in licence server on a free loopback port.
    ''' </summary>
    Private Shared Async Function AgainstStandIn(ByVal check As Func(Of renvezo_reg_check.Service, Task)) As Task
        ' LicenceServer answers by SOAPAction alone, so the Service.asmx path the client posts to
        ' needs no handling of its own.
        Dim address As String = "http://127.0.0.1:" & FreePort() & "/"
        Dim server As New LicenceServer
        server.Start(address)
        Try
            Await check(New renvezo_reg_check.Service With {.Url = address & "Service.asmx"})
        Finally
            ' Stop runs even when an assertion fails, which frees the port.
            server.Stop()
        End Try
    End Function

    <Fact>
    Public Async Function StandInRefusesTheLicenceChecks() As Task
        Await AgainstStandIn(Function(service)
                                 ' The server's text answers "false" and "true" come back from the
                                 ' client as Booleans.
                                 Assert.False(service.check_is_can_login("user", "cpu", "mac"))
                                 Assert.True(service.checkIsExpire("user", "cpu", "mac"))
                                 Return Task.CompletedTask
                             End Function)
    End Function

    <Fact>
    Public Async Function AsyncCallRaisesItsCompletedEvent() As Task
        Await AgainstStandIn(Async Function(service)
                                 Dim completed As New TaskCompletionSource(Of Boolean)
                                 ' The completed event resolves the task with e.Result.
                                 AddHandler service.check_is_can_loginCompleted, Sub(sender, e) completed.TrySetResult(e.Result)
                                 service.check_is_can_loginAsync("user", "cpu", "mac")
                                 ' The 20-second delay bounds the wait: if the event never fires,
                                 ' the delay wins and Assert.Same fails instead of the test
                                 ' hanging.
                                 Assert.Same(completed.Task, Await Task.WhenAny(completed.Task, Task.Delay(20000)))
                                 Assert.False(completed.Task.Result)
                             End Function)
    End Function

    <Fact>
    Public Sub CallWhereNothingListensThrowsWebException()
        ' Nothing listens on the probed port, so the connection is refused and the client raises a
        ' WebException.
        Dim service As New renvezo_reg_check.Service With {.Url = "http://127.0.0.1:" & FreePort() & "/Service.asmx"}
        Assert.Throws(Of WebException)(Function() service.check_is_can_login("user", "cpu", "mac"))
    End Sub
End Class
