' Client-side types for calling a SOAP web service asynchronously. MySoapHeader carries a user
' name and password in a call's SOAP header. Each CompletedEventArgs class wraps one finished
' asynchronous call, and each delegate is the handler signature for that operation's completion
' event. When a call ends, its result array, any error, a cancel flag and the caller's state
' object go into the matching args. The handler then reads the typed Result property, which first
' rethrows the failure or cancellation. The upUseInfo handler takes the base
' AsyncCompletedEventArgs, so that operation hands back no result value.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace renvezo_reg_check
    
    ''' <summary>
    ''' The XmlType and XmlRoot attributes put the header element and its children in the service's
    ''' namespace, so the element names UserName and PassWord must match what the service expects
    ''' there. The SoapHeader base supplies the standard header attributes such as mustUnderstand
    ''' and actor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://tempuri.org/", IsNullable:=false)>  _
    Public Class MySoapHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Backing field for UserName. Because no element mapping marks it nullable, a Nothing
        ''' value is left out of the serialized header rather than sent as an empty element.
        ''' </summary>
        Private userNameField As String
        
        ''' <summary>
        ''' Holds the password exactly as assigned; nothing in this class transforms it before it
        ''' becomes the text of the PassWord element.
        ''' </summary>
        Private passWordField As String
        
        ''' <summary>
        ''' Receives any XML attributes on the header element that no property maps, so they survive
        ''' deserialization and are written back when the header is serialized again.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        '''<remarks/>
        Public Property UserName() As String
            Get
                ' Returns the stored value unchanged, with no trimming or validation, so readers
                ' see whatever was last assigned or deserialized.
                Return Me.userNameField
            End Get
            Set
                ' Accepts any string: an empty string is still written as an empty element, while
                ' Nothing drops the element from the header.
                Me.userNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PassWord() As String
            Get
                ' Returns the stored password as is; the value is only read back, never checked,
                ' in this class.
                Return Me.passWordField
            End Get
            Set
                ' The header only carries what is stored here when the request is serialized, so a
                ' later change affects later calls, not one already sent.
                Me.passWordField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                ' Returns the stored array reference itself, so editing its elements changes what
                ' the next serialization writes.
                Return Me.anyAttrField
            End Get
            Set
                ' Nothing means no extra attributes are written; on deserialization the serializer
                ' fills this with the unmapped attributes it met.
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class check_is_can_loginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Values returned by the check_is_can_login call; Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these args; the base class keeps exception,
        ''' cancelled and userState for its Error, Cancelled and UserState properties.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference as given, without copying it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' If Error is set, this throws a TargetInvocationException wrapping it; otherwise,
                ' if Cancelled is set, it throws InvalidOperationException. A handler should
                ' therefore test Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 at run time: a boxed Boolean comes back as is, Nothing
                ' becomes False, and the string "True" parses to True. An empty array throws
                ' IndexOutOfRangeException and a Nothing array throws NullReferenceException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class create_test_userCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return values of create_test_user; element 0 is the one exposed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same construction as every args class here: the base keeps error, cancel flag and user
        ''' state, and this class keeps only the results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guards Result, so a failed or cancelled call surfaces as an exception here
                ' instead of a default string.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String: Nothing stays Nothing, and a boxed True would read
                ' back as "True".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class check_other_is_loginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of check_other_is_login, read only at index 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Receives the call's outcome once; nothing in the class changes these values afterwards.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Ensures a Boolean is never read from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' A missing value (Nothing) reads as False, so False alone does not prove the
                ' service answered False unless Error is also Nothing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class downUseInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of downUseInfo; the only args class here whose Result is a Long.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built with the call's results and outcome, like the other args classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Long
            Get
                ' Throws first when the call failed or was cancelled, before any conversion is
                ' tried.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to Long: Nothing gives 0, a boxed Integer 5 widens to 5, the
                ' string "42" parses to 42, and a Double 2.5 rounds to even, giving 2.
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkUserLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of checkUserLogin, exposed through Result as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished checkUserLogin call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Checks the outcome first, so Result cannot hand back a value from a failed call.
                Me.RaiseExceptionIfNecessary
                ' Element 0 as String; Nothing passes through unchanged, so callers must handle a
                ' Nothing result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkUserLogin1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of checkUserLogin1, kept separate from checkUserLogin's args although both
        ''' expose a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished checkUserLogin1 call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows the stored error, or reports cancellation, before reading the results.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to String; an empty or Nothing array throws here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkUserRegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of checkUserReg, read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished checkUserReg call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Prevents a False from a failed call being mistaken for a real answer.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to False and a boxed Boolean passes through, the same rule as
                ' the other Boolean results here.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkIsExpireCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of checkIsExpire, read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished checkIsExpire call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws for a failed or cancelled call before the value is read.
                Me.RaiseExceptionIfNecessary
                ' Element 0 as Boolean; a numeric 0 converts to False and any other number to
                ' True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class addRegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of addReg, read as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished addReg call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Checks Error, then Cancelled, before the results are touched.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to String; no parsing or trimming is applied.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class changeRegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of changeReg, read as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished changeReg call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Raises the stored failure or cancellation before returning a value.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String, or Nothing if the service sent none.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class checkIsLockCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of checkIsLock, read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished checkIsLock call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Ensures a handler never reads the lock state from a call that did not complete.
                Me.RaiseExceptionIfNecessary
                ' Element 0 as Boolean; Nothing reads as False, so test Error before trusting a
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getRegTxtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of getRegTxt, read as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished getRegTxt call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws for a failed or cancelled call before the text is read.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to String; the array must hold at least one element.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class en_strCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of en_str, read as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished en_str call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Rethrows the failure or reports cancellation first.
                Me.RaiseExceptionIfNecessary
                ' Passes element 0 through as a String; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class de_strCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of de_str, read as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished de_str call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before reading if the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' Element 0 converted to String; an empty array throws IndexOutOfRangeException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class doExtDealCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Results of doExtDeal, read as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Wraps one finished doExtDeal call; only results(0) is ever read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as the other Result getters: Error first, then Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a String; a boxed number would come back as its text, for
                ' example 7 as "7".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub upUseInfoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub check_is_can_loginCompletedEventHandler(ByVal sender As Object, ByVal e As check_is_can_loginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub create_test_userCompletedEventHandler(ByVal sender As Object, ByVal e As create_test_userCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub check_other_is_loginCompletedEventHandler(ByVal sender As Object, ByVal e As check_other_is_loginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub downUseInfoCompletedEventHandler(ByVal sender As Object, ByVal e As downUseInfoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub checkUserLoginCompletedEventHandler(ByVal sender As Object, ByVal e As checkUserLoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub checkUserLogin1CompletedEventHandler(ByVal sender As Object, ByVal e As checkUserLogin1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub checkUserRegCompletedEventHandler(ByVal sender As Object, ByVal e As checkUserRegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub checkIsExpireCompletedEventHandler(ByVal sender As Object, ByVal e As checkIsExpireCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub addRegCompletedEventHandler(ByVal sender As Object, ByVal e As addRegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub changeRegCompletedEventHandler(ByVal sender As Object, ByVal e As changeRegCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub checkIsLockCompletedEventHandler(ByVal sender As Object, ByVal e As checkIsLockCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub getRegTxtCompletedEventHandler(ByVal sender As Object, ByVal e As getRegTxtCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub en_strCompletedEventHandler(ByVal sender As Object, ByVal e As en_strCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub de_strCompletedEventHandler(ByVal sender As Object, ByVal e As de_strCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub doExtDealCompletedEventHandler(ByVal sender As Object, ByVal e As doExtDealCompletedEventArgs)
    
End Namespace
