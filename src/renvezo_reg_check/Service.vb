' Wraps a remote SOAP service in a client object. Each remote operation gets a blocking method,
' which calls Invoke and casts the first element of the returned array. It also gets two Async
' overloads, which call InvokeAsync and later raise a matching Completed event. The shorter Async
' overload forwards to the one taking userState. That overload lazily creates a cached
' SendOrPostCallback pointing at a private On...OperationCompleted handler, which unpacks the
' InvokeCompletedEventArgs and raises the public event only when a handler is attached. Every
' operation carries the header held in MySoapHeaderValue, so that property is shared state read on
' each call and should be set before the first one. Url and UseDefaultCredentials shadow the base
' properties to track whether credentials were chosen explicitly.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace renvezo_reg_check
    
    ''' <summary>
    ''' Inheriting SoapHttpClientProtocol supplies Invoke, InvokeAsync, CancelAsync, Url and
    ''' credential handling, so this class adds only per-operation wrappers and bookkeeping. The
    ''' binding attribute ties it to the ServiceSoap binding that the method attributes below belong
    ''' to. DebuggerStepThrough makes the debugger step over its members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backing store for MySoapHeaderValue and Nothing until a caller assigns it. The
        ''' SoapHeader attributes on the operations name the property, not this field, and the
        ''' protocol reads it at the moment each request is serialized.
        ''' </summary>
        Private mySoapHeaderValueField As MySoapHeader
        
        ''' <summary>
        ''' Cached completion callback for upUseInfoAsync, built on the first async call and reused
        ''' afterwards. Each of the following OperationCompleted fields does the same job for its
        ''' own operation, so adding an operation means adding a field, an event, a handler and the
        ''' lazy assignment together.
        ''' </summary>
        Private upUseInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private check_is_can_loginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private create_test_userOperationCompleted As System.Threading.SendOrPostCallback
        
        Private check_other_is_loginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private downUseInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private checkUserLoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private checkUserLogin1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private checkUserRegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private checkIsExpireOperationCompleted As System.Threading.SendOrPostCallback
        
        Private addRegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private changeRegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private checkIsLockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getRegTxtOperationCompleted As System.Threading.SendOrPostCallback
        
        Private en_strOperationCompleted As System.Threading.SendOrPostCallback
        
        Private de_strOperationCompleted As System.Threading.SendOrPostCallback
        
        Private doExtDealOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Becomes True in the UseDefaultCredentials setter and is never cleared afterwards. The
        ''' Url setter consults it so that a URL change only turns default credentials off when no
        ''' caller has picked a value. Because the constructor assigns through the shadowing
        ''' property, it is already True once New returns.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the base defaults exist before the credential
            ' setting below changes them.
            MyBase.New
            ' Assigns through the shadowing property rather than MyBase, so this also sets
            ' useDefaultCredentialsSetExplicitly. Requests therefore go out with the process's
            ' default credentials unless a caller later assigns False.
            Me.UseDefaultCredentials = true
        End Sub
        
        ''' <summary>
        ''' Holds the header object attached to all sixteen operations. The attributes refer to it
        ''' by the string "MySoapHeaderValue", so renaming the property without changing those
        ''' strings stops the header from being found. A header object assigned once is reused by
        ''' every later call, including calls still pending in the async path.
        ''' </summary>
        Public Property MySoapHeaderValue() As MySoapHeader
            Get
                Return Me.mySoapHeaderValueField
            End Get
            Set
                Me.mySoapHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base Url so that a URL change can first decide on credentials. Because this
        ''' is Shadows and not Overrides, code holding the object through a SoapHttpClientProtocol
        ''' reference sets the base Url directly and skips this logic.
        ''' </summary>
        Shadows Public Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are turned off only when all three tests hold: the old URL
                ' counts as local, no one set credentials explicitly, and the new URL does not
                ' count as local. IsLocalFileSystemWebService below returns True for any argument,
                ' so the third test is never met. Together with the flag set in the constructor,
                ' this means the setter in practice only stores the new value.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored after the credential decision, and every request started after
                ' this point goes to the new endpoint.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading simply returns the base value; the shadowing exists so that writes can be
        ''' recorded.
        ''' </summary>
        Shadows Public Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' The flag is raised on any write, even one that stores the value already present.
                ' After that, the Url setter never touches credentials again.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event upUseInfoCompleted As upUseInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event check_is_can_loginCompleted As check_is_can_loginCompletedEventHandler
        
        '''<remarks/>
        Public Event create_test_userCompleted As create_test_userCompletedEventHandler
        
        '''<remarks/>
        Public Event check_other_is_loginCompleted As check_other_is_loginCompletedEventHandler
        
        '''<remarks/>
        Public Event downUseInfoCompleted As downUseInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event checkUserLoginCompleted As checkUserLoginCompletedEventHandler
        
        '''<remarks/>
        Public Event checkUserLogin1Completed As checkUserLogin1CompletedEventHandler
        
        '''<remarks/>
        Public Event checkUserRegCompleted As checkUserRegCompletedEventHandler
        
        '''<remarks/>
        Public Event checkIsExpireCompleted As checkIsExpireCompletedEventHandler
        
        '''<remarks/>
        Public Event addRegCompleted As addRegCompletedEventHandler
        
        '''<remarks/>
        Public Event changeRegCompleted As changeRegCompletedEventHandler
        
        '''<remarks/>
        Public Event checkIsLockCompleted As checkIsLockCompletedEventHandler
        
        '''<remarks/>
        Public Event getRegTxtCompleted As getRegTxtCompletedEventHandler
        
        '''<remarks/>
        Public Event en_strCompleted As en_strCompletedEventHandler
        
        '''<remarks/>
        Public Event de_strCompleted As de_strCompletedEventHandler
        
        '''<remarks/>
        Public Event doExtDealCompleted As doExtDealCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/upUseInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub upUseInfo(ByVal username As String, ByVal cpu As String, ByVal mac As String)
            ' Invoke serializes the arguments in array order (username, cpu, mac), and that order
            ' must match the service's message parts. It returns the response values as an array,
            ' which is discarded here because the operation has no return value. A SOAP fault
            ' surfaces as a SoapException and a transport failure as a WebException; nothing here
            ' catches either one.
            Me.Invoke("upUseInfo", New Object() {username, cpu, mac})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub upUseInfoAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String)
            ' Passes Nothing as userState, so the completed event gives no way to tell two such
            ' calls apart, and CancelAsync cannot single one of them out.
            Me.upUseInfoAsync(username, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub upUseInfoAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            ' If two threads race here, each stores a delegate to the same method, so the result
            ' is the same whichever assignment lands last.
            If (Me.upUseInfoOperationCompleted Is Nothing) Then
                Me.upUseInfoOperationCompleted = AddressOf Me.OnupUseInfoOperationCompleted
            End If
            ' Returns at once. When a response, fault or cancellation arrives, the callback runs
            ' with an InvokeCompletedEventArgs. It is posted through the synchronization context
            ' captured when the call started, for example the UI thread in a Windows Forms
            ' program.
            Me.InvokeAsync("upUseInfo", New Object() {username, cpu, mac}, Me.upUseInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes Object because that is the SendOrPostCallback signature. The cast below relies on
        ''' InvokeAsync always handing over an InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnupUseInfoOperationCompleted(ByVal arg As Object)
            ' upUseInfoCompletedEvent is the hidden delegate field that Visual Basic generates for
            ' the event. Testing it avoids building event arguments when nobody is listening.
            If (Not (Me.upUseInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs because there is no result to carry. A
                ' failure arrives in Error instead of being thrown, so handlers must check Error
                ' and Cancelled themselves.
                RaiseEvent upUseInfoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/check_is_can_login", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue")>  _
        Public Function check_is_can_login(ByVal username As String, ByVal cpu As String, ByVal mac As String) As Boolean
            ' results(0) is the single return element. For example, a response holding true gives
            ' the array {True}, and the method returns True. With Option Strict Off, CType
            ' converts at run time, and a Nothing element would become False.
            Dim results() As Object = Me.Invoke("check_is_can_login", New Object() {username, cpu, mac})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub check_is_can_loginAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String)
            Me.check_is_can_loginAsync(username, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub check_is_can_loginAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.check_is_can_loginOperationCompleted Is Nothing) Then
                Me.check_is_can_loginOperationCompleted = AddressOf Me.Oncheck_is_can_loginOperationCompleted
            End If
            ' The argument array is built exactly as in the blocking call. Keeping both lists in
            ' the same order matters because the same operation name maps them onto the same
            ' message parts.
            Me.InvokeAsync("check_is_can_login", New Object() {username, cpu, mac}, Me.check_is_can_loginOperationCompleted, userState)
        End Sub
        
        Private Sub Oncheck_is_can_loginOperationCompleted(ByVal arg As Object)
            If (Not (Me.check_is_can_loginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Unlike upUseInfo, this hands over the whole Results array together with Error,
                ' Cancelled and UserState, so the Boolean travels inside the typed event
                ' arguments.
                RaiseEvent check_is_can_loginCompleted(Me, New check_is_can_loginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/create_test_user", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function create_test_user(ByVal cpu As String, ByVal mac As String) As String
            ' Takes only cpu and mac, with no username. The string result is cast directly, so an
            ' empty or absent element comes back as Nothing or an empty string and not as an
            ' error.
            Dim results() As Object = Me.Invoke("create_test_user", New Object() {cpu, mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub create_test_userAsync(ByVal cpu As String, ByVal mac As String)
            Me.create_test_userAsync(cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub create_test_userAsync(ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.create_test_userOperationCompleted Is Nothing) Then
                Me.create_test_userOperationCompleted = AddressOf Me.Oncreate_test_userOperationCompleted
            End If
            ' userState travels untouched to the completed event. It is how a caller matches a
            ' result to the request that produced it when several create_test_user calls overlap.
            Me.InvokeAsync("create_test_user", New Object() {cpu, mac}, Me.create_test_userOperationCompleted, userState)
        End Sub
        
        Private Sub Oncreate_test_userOperationCompleted(ByVal arg As Object)
            If (Not (Me.create_test_userCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive the Results array, whose first element is the
                ' returned string. When Error is set, that array should not be relied on.
                RaiseEvent create_test_userCompleted(Me, New create_test_userCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/check_other_is_login", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function check_other_is_login(ByVal username As String, ByVal cpu As String, ByVal mac As String) As Boolean
            ' Has the same parameter list and return type as check_is_can_login. The only thing
            ' that tells the two apart is the operation name passed to Invoke, which must match
            ' this method's name because Invoke finds the SOAP mapping through that name.
            Dim results() As Object = Me.Invoke("check_other_is_login", New Object() {username, cpu, mac})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub check_other_is_loginAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String)
            Me.check_other_is_loginAsync(username, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub check_other_is_loginAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.check_other_is_loginOperationCompleted Is Nothing) Then
                Me.check_other_is_loginOperationCompleted = AddressOf Me.Oncheck_other_is_loginOperationCompleted
            End If
            ' A second call made before the first completes uses the same cached callback. Both
            ' completions arrive as separate events distinguished only by userState.
            Me.InvokeAsync("check_other_is_login", New Object() {username, cpu, mac}, Me.check_other_is_loginOperationCompleted, userState)
        End Sub
        
        Private Sub Oncheck_other_is_loginOperationCompleted(ByVal arg As Object)
            If (Not (Me.check_other_is_loginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent check_other_is_loginCompleted(Me, New check_other_is_loginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/downUseInfo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function downUseInfo(ByVal username As String, ByVal cpu As String, ByVal mac As String) As Long
            ' The response element is deserialized as a Long according to this signature, so CType
            ' here unboxes it. For example, {42L} returns 42. This is the one operation whose
            ' result is numeric.
            Dim results() As Object = Me.Invoke("downUseInfo", New Object() {username, cpu, mac})
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub downUseInfoAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String)
            Me.downUseInfoAsync(username, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub downUseInfoAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.downUseInfoOperationCompleted Is Nothing) Then
                Me.downUseInfoOperationCompleted = AddressOf Me.OndownUseInfoOperationCompleted
            End If
            ' Argument order matches downUseInfo: username, cpu, mac. Reordering one list without
            ' the other would send values under the wrong part names in one of the two paths.
            Me.InvokeAsync("downUseInfo", New Object() {username, cpu, mac}, Me.downUseInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OndownUseInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.downUseInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Long result travels inside the Results array of
                ' downUseInfoCompletedEventArgs. It is not converted here; conversion is left to
                ' those event arguments.
                RaiseEvent downUseInfoCompleted(Me, New downUseInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/checkUserLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue")>  _
        Public Function checkUserLogin(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal pid As String, ByVal ptype As String) As String
            ' Sends six values in the order username, password, cpu, mac, pid, ptype. The password
            ' goes into the request body exactly as passed, because this class applies no
            ' transformation to any argument.
            Dim results() As Object = Me.Invoke("checkUserLogin", New Object() {username, password, cpu, mac, pid, ptype})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkUserLoginAsync(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal pid As String, ByVal ptype As String)
            Me.checkUserLoginAsync(username, password, cpu, mac, pid, ptype, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkUserLoginAsync(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal pid As String, ByVal ptype As String, ByVal userState As Object)
            If (Me.checkUserLoginOperationCompleted Is Nothing) Then
                Me.checkUserLoginOperationCompleted = AddressOf Me.OncheckUserLoginOperationCompleted
            End If
            ' The six-element array mirrors the blocking call. The callback cached on the first
            ' call is reused for every later checkUserLogin request.
            Me.InvokeAsync("checkUserLogin", New Object() {username, password, cpu, mac, pid, ptype}, Me.checkUserLoginOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckUserLoginOperationCompleted(ByVal arg As Object)
            If (Not (Me.checkUserLoginCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result and any error reach handlers only through
                ' checkUserLoginCompletedEventArgs. If no handler is attached when the call
                ' finishes, the outcome is dropped.
                RaiseEvent checkUserLoginCompleted(Me, New checkUserLoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/checkUserLogin1", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkUserLogin1(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal productname As String, ByVal ext As String) As String
            ' Same shape as checkUserLogin except that the last two values are productname and
            ' ext. It is a separate remote operation, so both can be called side by side.
            Dim results() As Object = Me.Invoke("checkUserLogin1", New Object() {username, password, cpu, mac, productname, ext})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkUserLogin1Async(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal productname As String, ByVal ext As String)
            Me.checkUserLogin1Async(username, password, cpu, mac, productname, ext, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkUserLogin1Async(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal productname As String, ByVal ext As String, ByVal userState As Object)
            If (Me.checkUserLogin1OperationCompleted Is Nothing) Then
                Me.checkUserLogin1OperationCompleted = AddressOf Me.OncheckUserLogin1OperationCompleted
            End If
            ' productname and ext occupy the fifth and sixth positions here, just as in the
            ' blocking call.
            Me.InvokeAsync("checkUserLogin1", New Object() {username, password, cpu, mac, productname, ext}, Me.checkUserLogin1OperationCompleted, userState)
        End Sub
        
        Private Sub OncheckUserLogin1OperationCompleted(ByVal arg As Object)
            If (Not (Me.checkUserLogin1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the synchronization context captured at the start of the call, so a
                ' handler may touch UI objects when the call began on the UI thread.
                RaiseEvent checkUserLogin1Completed(Me, New checkUserLogin1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/checkUserReg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue")>  _
        Public Function checkUserReg(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String) As Boolean
            ' The first value is regfileContent rather than a username, followed by cpu and mac.
            ' The Boolean comes back through the same results(0) cast as the other checks.
            Dim results() As Object = Me.Invoke("checkUserReg", New Object() {regfileContent, cpu, mac})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkUserRegAsync(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String)
            Me.checkUserRegAsync(regfileContent, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkUserRegAsync(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.checkUserRegOperationCompleted Is Nothing) Then
                Me.checkUserRegOperationCompleted = AddressOf Me.OncheckUserRegOperationCompleted
            End If
            ' The content string is passed as one argument; any size limit comes from the
            ' transport, not from this class.
            Me.InvokeAsync("checkUserReg", New Object() {regfileContent, cpu, mac}, Me.checkUserRegOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckUserRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.checkUserRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are forwarded unchanged, so a cancelled check
                ' shows up as Cancelled set to True rather than as a False result.
                RaiseEvent checkUserRegCompleted(Me, New checkUserRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/checkIsExpire", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue")>  _
        Public Function checkIsExpire(ByVal username As String, ByVal cpu As String, ByVal mac As String) As Boolean
            ' Boolean result taken from results(0). An exception from Invoke means no answer was
            ' obtained, which is distinct from a False answer.
            Dim results() As Object = Me.Invoke("checkIsExpire", New Object() {username, cpu, mac})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkIsExpireAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String)
            Me.checkIsExpireAsync(username, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkIsExpireAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.checkIsExpireOperationCompleted Is Nothing) Then
                Me.checkIsExpireOperationCompleted = AddressOf Me.OncheckIsExpireOperationCompleted
            End If
            ' Uses the same three-argument layout as check_is_can_login but is routed to
            ' checkIsExpire by the operation name string.
            Me.InvokeAsync("checkIsExpire", New Object() {username, cpu, mac}, Me.checkIsExpireOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckIsExpireOperationCompleted(ByVal arg As Object)
            If (Not (Me.checkIsExpireCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completed event carries the raw Results array, and the Boolean is read from
                ' its first element by the typed event arguments.
                RaiseEvent checkIsExpireCompleted(Me, New checkIsExpireCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/addReg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue")>  _
        Public Function addReg(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String) As String
            ' Takes the same three parts as checkUserReg but returns the service's string reply
            ' instead of a Boolean.
            Dim results() As Object = Me.Invoke("addReg", New Object() {regfileContent, cpu, mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub addRegAsync(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String)
            Me.addRegAsync(regfileContent, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub addRegAsync(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.addRegOperationCompleted Is Nothing) Then
                Me.addRegOperationCompleted = AddressOf Me.OnaddRegOperationCompleted
            End If
            ' The result string reaches handlers only through the addRegCompleted event, never as
            ' a return value.
            Me.InvokeAsync("addReg", New Object() {regfileContent, cpu, mac}, Me.addRegOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.addRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Built only when a handler is attached; otherwise the completed call produces
                ' nothing visible.
                RaiseEvent addRegCompleted(Me, New addRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/changeReg", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue")>  _
        Public Function changeReg(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String) As String
            ' Same parameters and return type as addReg; only the operation name sent to the
            ' service differs.
            Dim results() As Object = Me.Invoke("changeReg", New Object() {regfileContent, cpu, mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub changeRegAsync(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String)
            Me.changeRegAsync(regfileContent, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub changeRegAsync(ByVal regfileContent As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.changeRegOperationCompleted Is Nothing) Then
                Me.changeRegOperationCompleted = AddressOf Me.OnchangeRegOperationCompleted
            End If
            ' A call still pending here can be stopped with CancelAsync, passing the same
            ' userState that was given to this overload.
            Me.InvokeAsync("changeReg", New Object() {regfileContent, cpu, mac}, Me.changeRegOperationCompleted, userState)
        End Sub
        
        Private Sub OnchangeRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.changeRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' After a cancellation the event still fires, with Cancelled set to True, as long
                ' as a handler is attached.
                RaiseEvent changeRegCompleted(Me, New changeRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/checkIsLock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkIsLock(ByVal cpu As String, ByVal mac As String) As Boolean
            ' Takes only cpu and mac. True or False comes straight from the first response
            ' element.
            Dim results() As Object = Me.Invoke("checkIsLock", New Object() {cpu, mac})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub checkIsLockAsync(ByVal cpu As String, ByVal mac As String)
            Me.checkIsLockAsync(cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub checkIsLockAsync(ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.checkIsLockOperationCompleted Is Nothing) Then
                Me.checkIsLockOperationCompleted = AddressOf Me.OncheckIsLockOperationCompleted
            End If
            ' Two-element argument array, matching the blocking call.
            Me.InvokeAsync("checkIsLock", New Object() {cpu, mac}, Me.checkIsLockOperationCompleted, userState)
        End Sub
        
        Private Sub OncheckIsLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.checkIsLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean is delivered inside checkIsLockCompletedEventArgs together with the
                ' caller's userState.
                RaiseEvent checkIsLockCompleted(Me, New checkIsLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getRegTxt", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getRegTxt(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal productname As String) As String
            ' Sends five values: username, password, cpu, mac, productname. Unlike
            ' checkUserLogin1, it has no ext part.
            Dim results() As Object = Me.Invoke("getRegTxt", New Object() {username, password, cpu, mac, productname})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getRegTxtAsync(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal productname As String)
            Me.getRegTxtAsync(username, password, cpu, mac, productname, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRegTxtAsync(ByVal username As String, ByVal password As String, ByVal cpu As String, ByVal mac As String, ByVal productname As String, ByVal userState As Object)
            If (Me.getRegTxtOperationCompleted Is Nothing) Then
                Me.getRegTxtOperationCompleted = AddressOf Me.OngetRegTxtOperationCompleted
            End If
            ' The password is carried in the argument array unchanged, in the same position as in
            ' the blocking call.
            Me.InvokeAsync("getRegTxt", New Object() {username, password, cpu, mac, productname}, Me.getRegTxtOperationCompleted, userState)
        End Sub
        
        Private Sub OngetRegTxtOperationCompleted(ByVal arg As Object)
            If (Not (Me.getRegTxtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result travels in Results; Error holds any fault raised while the
                ' request was in flight.
                RaiseEvent getRegTxtCompleted(Me, New getRegTxtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/en_str", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function en_str(ByVal oldstr As String) As String
            ' A single string goes out and a single string comes back; the conversion is done
            ' entirely by the remote operation.
            Dim results() As Object = Me.Invoke("en_str", New Object() {oldstr})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub en_strAsync(ByVal oldstr As String)
            Me.en_strAsync(oldstr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub en_strAsync(ByVal oldstr As String, ByVal userState As Object)
            If (Me.en_strOperationCompleted Is Nothing) Then
                Me.en_strOperationCompleted = AddressOf Me.Onen_strOperationCompleted
            End If
            ' The one-element array matches the oldstr part. en_str and de_str share this shape
            ' and differ only in the operation name.
            Me.InvokeAsync("en_str", New Object() {oldstr}, Me.en_strOperationCompleted, userState)
        End Sub
        
        Private Sub Onen_strOperationCompleted(ByVal arg As Object)
            If (Not (Me.en_strCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The converted string is available to handlers only through
                ' en_strCompletedEventArgs.
                RaiseEvent en_strCompleted(Me, New en_strCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/de_str", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue")>  _
        Public Function de_str(ByVal oldstr As String) As String
            ' Mirrors en_str with the same one-string signature. The attribute order differs, but
            ' that has no effect on the request.
            Dim results() As Object = Me.Invoke("de_str", New Object() {oldstr})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub de_strAsync(ByVal oldstr As String)
            Me.de_strAsync(oldstr, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub de_strAsync(ByVal oldstr As String, ByVal userState As Object)
            If (Me.de_strOperationCompleted Is Nothing) Then
                Me.de_strOperationCompleted = AddressOf Me.Onde_strOperationCompleted
            End If
            ' As with every operation here, the header from MySoapHeaderValue is read when the
            ' request is sent, not when this method is called.
            Me.InvokeAsync("de_str", New Object() {oldstr}, Me.de_strOperationCompleted, userState)
        End Sub
        
        Private Sub Onde_strOperationCompleted(ByVal arg As Object)
            If (Not (Me.de_strCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result string is forwarded in the Results array, with the caller's userState
                ' attached.
                RaiseEvent de_strCompleted(Me, New de_strCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("MySoapHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/doExtDeal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function doExtDeal(ByVal username As String, ByVal cpu As String, ByVal mac As String) As String
            ' Takes username, cpu and mac, like check_is_can_login, but returns a string instead
            ' of a Boolean.
            Dim results() As Object = Me.Invoke("doExtDeal", New Object() {username, cpu, mac})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub doExtDealAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String)
            Me.doExtDealAsync(username, cpu, mac, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub doExtDealAsync(ByVal username As String, ByVal cpu As String, ByVal mac As String, ByVal userState As Object)
            If (Me.doExtDealOperationCompleted Is Nothing) Then
                Me.doExtDealOperationCompleted = AddressOf Me.OndoExtDealOperationCompleted
            End If
            ' Last of the sixteen operations. Its callback field is cached the same way as all the
            ' others.
            Me.InvokeAsync("doExtDeal", New Object() {username, cpu, mac}, Me.doExtDealOperationCompleted, userState)
        End Sub
        
        Private Sub OndoExtDealOperationCompleted(ByVal arg As Object)
            If (Not (Me.doExtDealCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the string through doExtDealCompletedEventArgs, or an error in
                ' Error.
                RaiseEvent doExtDealCompleted(Me, New doExtDealCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which matches pending calls by userState. Calls started
            ' with the short overloads have Nothing as their state, so that is the value to pass
            ' to cancel them.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True for every argument without looking at url. The Url setter is its only
        ''' caller, so the outcome of that setter's three-part test follows from this.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            Return True
        End Function
    End Class
    
End Namespace
