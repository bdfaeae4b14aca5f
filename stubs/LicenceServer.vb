' Stand-in for the maker's licence server, which can't be had. It answers the SOAP 1.1 operations
' that renvezo_reg_check.Service sends, and always refuses: no login, no registration, expired,
' locked, no use left, and empty strings.
Imports System.Net
Imports System.Text

Public Class LicenceServer
    ''' <summary>
    ''' The result of each operation, known by the last part of its SOAPAction; Nothing for an
    ''' operation that returns nothing.
    ''' </summary>
    Private Shared ReadOnly answers As New Dictionary(Of String, String) From {
        {"upUseInfo", Nothing},
        {"check_is_can_login", "false"},
        {"check_other_is_login", "true"},
        {"checkUserReg", "false"},
        {"checkIsExpire", "true"},
        {"checkIsLock", "true"},
        {"downUseInfo", "0"},
        {"create_test_user", ""},
        {"checkUserLogin", ""},
        {"checkUserLogin1", ""},
        {"addReg", ""},
        {"changeReg", ""},
        {"getRegTxt", ""},
        {"en_str", ""},
        {"de_str", ""},
        {"doExtDeal", ""}}

    Private ReadOnly listener As New HttpListener

    ''' <summary>
    ''' Listens on prefix, a loopback address such as "http://127.0.0.1:8080/".
    ''' </summary>
    Public Sub Start(ByVal prefix As String)
        listener.Prefixes.Add(prefix)
        listener.Start()
        listener.BeginGetContext(AddressOf Answer, Nothing)
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Answer(ByVal pending As IAsyncResult)
        Dim context As HttpListenerContext
        Try
            context = listener.EndGetContext(pending)
        Catch ex As ObjectDisposedException
            Return
        Catch ex As HttpListenerException
            Return
        End Try
        listener.BeginGetContext(AddressOf Answer, Nothing)

        Dim action As String = (context.Request.Headers("SOAPAction") & "").Trim(""""c)
        Dim name As String = action.Substring(action.LastIndexOf("/"c) + 1)
        If Not answers.ContainsKey(name) Then
            context.Response.StatusCode = 404
            context.Response.Close()
            Return
        End If
        Dim result As String = ""
        If answers(name) IsNot Nothing Then
            result = "<" & name & "Result>" & answers(name) & "</" & name & "Result>"
        End If
        Dim body As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" &
            "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
            "<" & name & "Response xmlns=""http://tempuri.org/"">" & result & "</" & name & "Response>" &
            "</soap:Body></soap:Envelope>")
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub
End Class
