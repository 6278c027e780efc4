Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VLsms
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private SendFailedSSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendFailedWapPushOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMS1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneSMSToManyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneSMSToMany1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCreditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendWapPushOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendWapPush1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneWAPPushToMany_WithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneWAPPushToMany_WithDLR1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneWAPPushToManyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneWAPPushToMany1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMS_WithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMSWithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendWapPush_WithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendWapPush_WithDLR1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendSMS_WithDLR1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendManySMS_WithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendManyWAPPush_WithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneSMSToMany_WithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendOneSMSToMany_WithDLR1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendUnicodeMsgs_WithDLROperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendUnicodeMsgsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendUnicodeMsgsWithOperatorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = Global.MeldeRio.My.MySettings.Default.CyveliaSms_VLsms_Service
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event SendFailedSSMSCompleted As SendFailedSSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event SendFailedWapPushCompleted As SendFailedWapPushCompletedEventHandler
        
        '''<remarks/>
        Public Event SendSMSCompleted As SendSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event SendSMS1Completed As SendSMS1CompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneSMSToManyCompleted As SendOneSMSToManyCompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneSMSToMany1Completed As SendOneSMSToMany1CompletedEventHandler
        
        '''<remarks/>
        Public Event CheckCreditCompleted As CheckCreditCompletedEventHandler
        
        '''<remarks/>
        Public Event SendWapPushCompleted As SendWapPushCompletedEventHandler
        
        '''<remarks/>
        Public Event SendWapPush1Completed As SendWapPush1CompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneWAPPushToMany_WithDLRCompleted As SendOneWAPPushToMany_WithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneWAPPushToMany_WithDLR1Completed As SendOneWAPPushToMany_WithDLR1CompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneWAPPushToManyCompleted As SendOneWAPPushToManyCompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneWAPPushToMany1Completed As SendOneWAPPushToMany1CompletedEventHandler
        
        '''<remarks/>
        Public Event SendSMS_WithDLRCompleted As SendSMS_WithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendSMSWithDLRCompleted As SendSMSWithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendWapPush_WithDLRCompleted As SendWapPush_WithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendWapPush_WithDLR1Completed As SendWapPush_WithDLR1CompletedEventHandler
        
        '''<remarks/>
        Public Event SendSMS_WithDLR1Completed As SendSMS_WithDLR1CompletedEventHandler
        
        '''<remarks/>
        Public Event SendManySMS_WithDLRCompleted As SendManySMS_WithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendManyWAPPush_WithDLRCompleted As SendManyWAPPush_WithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneSMSToMany_WithDLRCompleted As SendOneSMSToMany_WithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendOneSMSToMany_WithDLR1Completed As SendOneSMSToMany_WithDLR1CompletedEventHandler
        
        '''<remarks/>
        Public Event SendUnicodeMsgs_WithDLRCompleted As SendUnicodeMsgs_WithDLRCompletedEventHandler
        
        '''<remarks/>
        Public Event SendUnicodeMsgsCompleted As SendUnicodeMsgsCompletedEventHandler
        
        '''<remarks/>
        Public Event SendUnicodeMsgsWithOperatorCompleted As SendUnicodeMsgsWithOperatorCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendFailedSSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendFailedSSMS(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Integer
            Dim results() As Object = Me.Invoke("SendFailedSSMS", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendFailedSSMSAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendFailedSSMSAsync(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendFailedSSMSAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendFailedSSMSOperationCompleted Is Nothing) Then
                Me.SendFailedSSMSOperationCompleted = AddressOf Me.OnSendFailedSSMSOperationCompleted
            End If
            Me.InvokeAsync("SendFailedSSMS", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver}, Me.SendFailedSSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendFailedSSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendFailedSSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendFailedSSMSCompleted(Me, New SendFailedSSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendFailedWapPush", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendFailedWapPush(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Integer
            Dim results() As Object = Me.Invoke("SendFailedWapPush", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendFailedWapPushAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendFailedWapPushAsync(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendFailedWapPushAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendFailedWapPushOperationCompleted Is Nothing) Then
                Me.SendFailedWapPushOperationCompleted = AddressOf Me.OnSendFailedWapPushOperationCompleted
            End If
            Me.InvokeAsync("SendFailedWapPush", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver}, Me.SendFailedWapPushOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendFailedWapPushOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendFailedWapPushCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendFailedWapPushCompleted(Me, New SendFailedWapPushCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMS(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Integer
            Dim results() As Object = Me.Invoke("SendSMS", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSMSAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendSMSAsync(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSMSAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendSMSOperationCompleted Is Nothing) Then
                Me.SendSMSOperationCompleted = AddressOf Me.OnSendSMSOperationCompleted
            End If
            Me.InvokeAsync("SendSMS", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver}, Me.SendSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSCompleted(Me, New SendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="SendSMS1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMSWithOperator", RequestElementName:="SendSMSWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendSMSWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMS(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlElementAttribute("SendSMSWithOperatorResult")> Integer
            Dim results() As Object = Me.Invoke("SendSMS1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSMS1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendSMS1Async(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSMS1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendSMS1OperationCompleted Is Nothing) Then
                Me.SendSMS1OperationCompleted = AddressOf Me.OnSendSMS1OperationCompleted
            End If
            Me.InvokeAsync("SendSMS1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName}, Me.SendSMS1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMS1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMS1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMS1Completed(Me, New SendSMS1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneSMSToMany", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendOneSMSToMany(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Object()
            Dim results() As Object = Me.Invoke("SendOneSMSToMany", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToManyAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendOneSMSToManyAsync(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToManyAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendOneSMSToManyOperationCompleted Is Nothing) Then
                Me.SendOneSMSToManyOperationCompleted = AddressOf Me.OnSendOneSMSToManyOperationCompleted
            End If
            Me.InvokeAsync("SendOneSMSToMany", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver}, Me.SendOneSMSToManyOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneSMSToManyOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneSMSToManyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneSMSToManyCompleted(Me, New SendOneSMSToManyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneSMSToManyWithOperator", RequestElementName:="SendOneSMSToManyWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendOneSMSToManyWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="SendOneSMSToMany1")>  _
        Public Function SendOneSMSToMany(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlArrayAttribute("SendOneSMSToManyWithOperatorResult")> Object()
            Dim results() As Object = Me.Invoke("SendOneSMSToMany1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToMany1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendOneSMSToMany1Async(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToMany1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendOneSMSToMany1OperationCompleted Is Nothing) Then
                Me.SendOneSMSToMany1OperationCompleted = AddressOf Me.OnSendOneSMSToMany1OperationCompleted
            End If
            Me.InvokeAsync("SendOneSMSToMany1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName}, Me.SendOneSMSToMany1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneSMSToMany1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneSMSToMany1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneSMSToMany1Completed(Me, New SendOneSMSToMany1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckCredit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCredit(ByVal username As String, ByVal password As String) As Integer
            Dim results() As Object = Me.Invoke("CheckCredit", New Object() {username, password})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckCreditAsync(ByVal username As String, ByVal password As String)
            Me.CheckCreditAsync(username, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckCreditAsync(ByVal username As String, ByVal password As String, ByVal userState As Object)
            If (Me.CheckCreditOperationCompleted Is Nothing) Then
                Me.CheckCreditOperationCompleted = AddressOf Me.OnCheckCreditOperationCompleted
            End If
            Me.InvokeAsync("CheckCredit", New Object() {username, password}, Me.CheckCreditOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckCreditOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCreditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCreditCompleted(Me, New CheckCreditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendWapPush", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendWapPush(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Integer
            Dim results() As Object = Me.Invoke("SendWapPush", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendWapPushAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendWapPushAsync(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendWapPushAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendWapPushOperationCompleted Is Nothing) Then
                Me.SendWapPushOperationCompleted = AddressOf Me.OnSendWapPushOperationCompleted
            End If
            Me.InvokeAsync("SendWapPush", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver}, Me.SendWapPushOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendWapPushOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendWapPushCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendWapPushCompleted(Me, New SendWapPushCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="SendWapPush1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendWapPushWithOperator", RequestElementName:="SendWapPushWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendWapPushWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendWapPush(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlElementAttribute("SendWapPushWithOperatorResult")> Integer
            Dim results() As Object = Me.Invoke("SendWapPush1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendWapPush1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendWapPush1Async(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendWapPush1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendWapPush1OperationCompleted Is Nothing) Then
                Me.SendWapPush1OperationCompleted = AddressOf Me.OnSendWapPush1OperationCompleted
            End If
            Me.InvokeAsync("SendWapPush1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName}, Me.SendWapPush1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendWapPush1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendWapPush1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendWapPush1Completed(Me, New SendWapPush1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneWAPPushToMany_WithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendOneWAPPushToMany_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Object()
            Dim results() As Object = Me.Invoke("SendOneWAPPushToMany_WithDLR", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToMany_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendOneWAPPushToMany_WithDLRAsync(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToMany_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendOneWAPPushToMany_WithDLROperationCompleted Is Nothing) Then
                Me.SendOneWAPPushToMany_WithDLROperationCompleted = AddressOf Me.OnSendOneWAPPushToMany_WithDLROperationCompleted
            End If
            Me.InvokeAsync("SendOneWAPPushToMany_WithDLR", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver}, Me.SendOneWAPPushToMany_WithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneWAPPushToMany_WithDLROperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneWAPPushToMany_WithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneWAPPushToMany_WithDLRCompleted(Me, New SendOneWAPPushToMany_WithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="SendOneWAPPushToMany_WithDLR1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneWAPPushToMany_WithDLRWithOperator", RequestElementName:="SendOneWAPPushToMany_WithDLRWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendOneWAPPushToMany_WithDLRWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendOneWAPPushToMany_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlArrayAttribute("SendOneWAPPushToMany_WithDLRWithOperatorResult")> Object()
            Dim results() As Object = Me.Invoke("SendOneWAPPushToMany_WithDLR1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToMany_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendOneWAPPushToMany_WithDLR1Async(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToMany_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendOneWAPPushToMany_WithDLR1OperationCompleted Is Nothing) Then
                Me.SendOneWAPPushToMany_WithDLR1OperationCompleted = AddressOf Me.OnSendOneWAPPushToMany_WithDLR1OperationCompleted
            End If
            Me.InvokeAsync("SendOneWAPPushToMany_WithDLR1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName}, Me.SendOneWAPPushToMany_WithDLR1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneWAPPushToMany_WithDLR1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneWAPPushToMany_WithDLR1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneWAPPushToMany_WithDLR1Completed(Me, New SendOneWAPPushToMany_WithDLR1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneWAPPushToMany", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendOneWAPPushToMany(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Object()
            Dim results() As Object = Me.Invoke("SendOneWAPPushToMany", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToManyAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendOneWAPPushToManyAsync(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToManyAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendOneWAPPushToManyOperationCompleted Is Nothing) Then
                Me.SendOneWAPPushToManyOperationCompleted = AddressOf Me.OnSendOneWAPPushToManyOperationCompleted
            End If
            Me.InvokeAsync("SendOneWAPPushToMany", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver}, Me.SendOneWAPPushToManyOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneWAPPushToManyOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneWAPPushToManyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneWAPPushToManyCompleted(Me, New SendOneWAPPushToManyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneWAPPushToManyWithOperator", RequestElementName:="SendOneWAPPushToManyWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendOneWAPPushToManyWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="SendOneWAPPushToMany1")>  _
        Public Function SendOneWAPPushToMany(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlArrayAttribute("SendOneWAPPushToManyWithOperatorResult")> Object()
            Dim results() As Object = Me.Invoke("SendOneWAPPushToMany1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToMany1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendOneWAPPushToMany1Async(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneWAPPushToMany1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendOneWAPPushToMany1OperationCompleted Is Nothing) Then
                Me.SendOneWAPPushToMany1OperationCompleted = AddressOf Me.OnSendOneWAPPushToMany1OperationCompleted
            End If
            Me.InvokeAsync("SendOneWAPPushToMany1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName}, Me.SendOneWAPPushToMany1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneWAPPushToMany1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneWAPPushToMany1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneWAPPushToMany1Completed(Me, New SendOneWAPPushToMany1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMS_WithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMS_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Integer
            Dim results() As Object = Me.Invoke("SendSMS_WithDLR", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSMS_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendSMS_WithDLRAsync(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSMS_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendSMS_WithDLROperationCompleted Is Nothing) Then
                Me.SendSMS_WithDLROperationCompleted = AddressOf Me.OnSendSMS_WithDLROperationCompleted
            End If
            Me.InvokeAsync("SendSMS_WithDLR", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver}, Me.SendSMS_WithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMS_WithDLROperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMS_WithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMS_WithDLRCompleted(Me, New SendSMS_WithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMSWithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMSWithDLR(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Integer
            Dim results() As Object = Me.Invoke("SendSMSWithDLR", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSMSWithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendSMSWithDLRAsync(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSMSWithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendSMSWithDLROperationCompleted Is Nothing) Then
                Me.SendSMSWithDLROperationCompleted = AddressOf Me.OnSendSMSWithDLROperationCompleted
            End If
            Me.InvokeAsync("SendSMSWithDLR", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver}, Me.SendSMSWithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMSWithDLROperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMSWithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMSWithDLRCompleted(Me, New SendSMSWithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendWapPush_WithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendWapPush_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Integer
            Dim results() As Object = Me.Invoke("SendWapPush_WithDLR", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendWapPush_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendWapPush_WithDLRAsync(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendWapPush_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendWapPush_WithDLROperationCompleted Is Nothing) Then
                Me.SendWapPush_WithDLROperationCompleted = AddressOf Me.OnSendWapPush_WithDLROperationCompleted
            End If
            Me.InvokeAsync("SendWapPush_WithDLR", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver}, Me.SendWapPush_WithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendWapPush_WithDLROperationCompleted(ByVal arg As Object)
            If (Not (Me.SendWapPush_WithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendWapPush_WithDLRCompleted(Me, New SendWapPush_WithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendWapPush_WithDLRWithOperator", RequestElementName:="SendWapPush_WithDLRWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendWapPush_WithDLRWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="SendWapPush_WithDLR1")>  _
        Public Function SendWapPush_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlElementAttribute("SendWapPush_WithDLRWithOperatorResult")> Integer
            Dim results() As Object = Me.Invoke("SendWapPush_WithDLR1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendWapPush_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendWapPush_WithDLR1Async(UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendWapPush_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal StrLink As String, ByVal StrDescription As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendWapPush_WithDLR1OperationCompleted Is Nothing) Then
                Me.SendWapPush_WithDLR1OperationCompleted = AddressOf Me.OnSendWapPush_WithDLR1OperationCompleted
            End If
            Me.InvokeAsync("SendWapPush_WithDLR1", New Object() {UserName, Password, StrLink, StrDescription, SMSSender, SMSReceiver, OperatorName}, Me.SendWapPush_WithDLR1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendWapPush_WithDLR1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendWapPush_WithDLR1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendWapPush_WithDLR1Completed(Me, New SendWapPush_WithDLR1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.WebMethodAttribute(MessageName:="SendSMS_WithDLR1"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendSMS_WithDLRWithOperator", RequestElementName:="SendSMS_WithDLRWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendSMS_WithDLRWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendSMS_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlElementAttribute("SendSMS_WithDLRWithOperatorResult")> Integer
            Dim results() As Object = Me.Invoke("SendSMS_WithDLR1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendSMS_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendSMS_WithDLR1Async(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendSMS_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendSMS_WithDLR1OperationCompleted Is Nothing) Then
                Me.SendSMS_WithDLR1OperationCompleted = AddressOf Me.OnSendSMS_WithDLR1OperationCompleted
            End If
            Me.InvokeAsync("SendSMS_WithDLR1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName}, Me.SendSMS_WithDLR1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendSMS_WithDLR1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendSMS_WithDLR1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendSMS_WithDLR1Completed(Me, New SendSMS_WithDLR1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendManySMS_WithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendManySMS_WithDLR(ByVal DS As System.Data.DataSet) As Object()
            Dim results() As Object = Me.Invoke("SendManySMS_WithDLR", New Object() {DS})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendManySMS_WithDLRAsync(ByVal DS As System.Data.DataSet)
            Me.SendManySMS_WithDLRAsync(DS, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendManySMS_WithDLRAsync(ByVal DS As System.Data.DataSet, ByVal userState As Object)
            If (Me.SendManySMS_WithDLROperationCompleted Is Nothing) Then
                Me.SendManySMS_WithDLROperationCompleted = AddressOf Me.OnSendManySMS_WithDLROperationCompleted
            End If
            Me.InvokeAsync("SendManySMS_WithDLR", New Object() {DS}, Me.SendManySMS_WithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendManySMS_WithDLROperationCompleted(ByVal arg As Object)
            If (Not (Me.SendManySMS_WithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendManySMS_WithDLRCompleted(Me, New SendManySMS_WithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendManyWAPPush_WithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendManyWAPPush_WithDLR(ByVal ds As System.Data.DataSet) As Object()
            Dim results() As Object = Me.Invoke("SendManyWAPPush_WithDLR", New Object() {ds})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendManyWAPPush_WithDLRAsync(ByVal ds As System.Data.DataSet)
            Me.SendManyWAPPush_WithDLRAsync(ds, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendManyWAPPush_WithDLRAsync(ByVal ds As System.Data.DataSet, ByVal userState As Object)
            If (Me.SendManyWAPPush_WithDLROperationCompleted Is Nothing) Then
                Me.SendManyWAPPush_WithDLROperationCompleted = AddressOf Me.OnSendManyWAPPush_WithDLROperationCompleted
            End If
            Me.InvokeAsync("SendManyWAPPush_WithDLR", New Object() {ds}, Me.SendManyWAPPush_WithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendManyWAPPush_WithDLROperationCompleted(ByVal arg As Object)
            If (Not (Me.SendManyWAPPush_WithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendManyWAPPush_WithDLRCompleted(Me, New SendManyWAPPush_WithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneSMSToMany_WithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendOneSMSToMany_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String) As Object()
            Dim results() As Object = Me.Invoke("SendOneSMSToMany_WithDLR", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToMany_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String)
            Me.SendOneSMSToMany_WithDLRAsync(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToMany_WithDLRAsync(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal userState As Object)
            If (Me.SendOneSMSToMany_WithDLROperationCompleted Is Nothing) Then
                Me.SendOneSMSToMany_WithDLROperationCompleted = AddressOf Me.OnSendOneSMSToMany_WithDLROperationCompleted
            End If
            Me.InvokeAsync("SendOneSMSToMany_WithDLR", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver}, Me.SendOneSMSToMany_WithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneSMSToMany_WithDLROperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneSMSToMany_WithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneSMSToMany_WithDLRCompleted(Me, New SendOneSMSToMany_WithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendOneSMSToMany_WithDLRWithOperator", RequestElementName:="SendOneSMSToMany_WithDLRWithOperator", RequestNamespace:="http://tempuri.org/", ResponseElementName:="SendOneSMSToMany_WithDLRWithOperatorResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="SendOneSMSToMany_WithDLR1")>  _
        Public Function SendOneSMSToMany_WithDLR(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators) As <System.Xml.Serialization.XmlArrayAttribute("SendOneSMSToMany_WithDLRWithOperatorResult")> Object()
            Dim results() As Object = Me.Invoke("SendOneSMSToMany_WithDLR1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToMany_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators)
            Me.SendOneSMSToMany_WithDLR1Async(UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendOneSMSToMany_WithDLR1Async(ByVal UserName As String, ByVal Password As String, ByVal SMSText As String, ByVal SMSLang As String, ByVal SMSSender As String, ByVal SMSReceiver As String, ByVal OperatorName As Operators, ByVal userState As Object)
            If (Me.SendOneSMSToMany_WithDLR1OperationCompleted Is Nothing) Then
                Me.SendOneSMSToMany_WithDLR1OperationCompleted = AddressOf Me.OnSendOneSMSToMany_WithDLR1OperationCompleted
            End If
            Me.InvokeAsync("SendOneSMSToMany_WithDLR1", New Object() {UserName, Password, SMSText, SMSLang, SMSSender, SMSReceiver, OperatorName}, Me.SendOneSMSToMany_WithDLR1OperationCompleted, userState)
        End Sub
        
        Private Sub OnSendOneSMSToMany_WithDLR1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SendOneSMSToMany_WithDLR1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendOneSMSToMany_WithDLR1Completed(Me, New SendOneSMSToMany_WithDLR1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendUnicodeMsgs_WithDLR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendUnicodeMsgs_WithDLR([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String) As Integer
            Dim results() As Object = Me.Invoke("SendUnicodeMsgs_WithDLR", New Object() {[UserName], [Password], SMSSender, SMSReceiver, DCS, [Data]})
            Return CType(results(0), Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendUnicodeMsgs_WithDLRAsync([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String)
            Me.SendUnicodeMsgs_WithDLRAsync([UserName], [Password], SMSSender, SMSReceiver, DCS, [Data], Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendUnicodeMsgs_WithDLRAsync([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String, userState As Object)
            If (Me.SendUnicodeMsgs_WithDLROperationCompleted Is Nothing) Then
                Me.SendUnicodeMsgs_WithDLROperationCompleted = AddressOf Me.OnSendUnicodeMsgs_WithDLROperationCompleted
            End If
            Me.InvokeAsync("SendUnicodeMsgs_WithDLR", New Object() {[UserName], [Password], SMSSender, SMSReceiver, DCS, [Data]}, Me.SendUnicodeMsgs_WithDLROperationCompleted, userState)
        End Sub
        
        Private Sub OnSendUnicodeMsgs_WithDLROperationCompleted(arg As Object)
            If (Not (Me.SendUnicodeMsgs_WithDLRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendUnicodeMsgs_WithDLRCompleted(Me, New SendUnicodeMsgs_WithDLRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendUnicodeMsgs", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendUnicodeMsgs([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String) As Integer
            Dim results() As Object = Me.Invoke("SendUnicodeMsgs", New Object() {[UserName], [Password], SMSSender, SMSReceiver, DCS, [Data]})
            Return CType(results(0), Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendUnicodeMsgsAsync([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String)
            Me.SendUnicodeMsgsAsync([UserName], [Password], SMSSender, SMSReceiver, DCS, [Data], Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendUnicodeMsgsAsync([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String, userState As Object)
            If (Me.SendUnicodeMsgsOperationCompleted Is Nothing) Then
                Me.SendUnicodeMsgsOperationCompleted = AddressOf Me.OnSendUnicodeMsgsOperationCompleted
            End If
            Me.InvokeAsync("SendUnicodeMsgs", New Object() {[UserName], [Password], SMSSender, SMSReceiver, DCS, [Data]}, Me.SendUnicodeMsgsOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendUnicodeMsgsOperationCompleted(arg As Object)
            If (Not (Me.SendUnicodeMsgsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendUnicodeMsgsCompleted(Me, New SendUnicodeMsgsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendUnicodeMsgsWithOperator", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendUnicodeMsgsWithOperator([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String, OperatorName As Operators) As Integer
            Dim results() As Object = Me.Invoke("SendUnicodeMsgsWithOperator", New Object() {[UserName], [Password], SMSSender, SMSReceiver, DCS, [Data], OperatorName})
            Return CType(results(0), Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SendUnicodeMsgsWithOperatorAsync([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String, OperatorName As Operators)
            Me.SendUnicodeMsgsWithOperatorAsync([UserName], [Password], SMSSender, SMSReceiver, DCS, [Data], OperatorName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendUnicodeMsgsWithOperatorAsync([UserName] As String, [Password] As String, SMSSender As String, SMSReceiver As String, DCS As String, [Data] As String, OperatorName As Operators, userState As Object)
            If (Me.SendUnicodeMsgsWithOperatorOperationCompleted Is Nothing) Then
                Me.SendUnicodeMsgsWithOperatorOperationCompleted = AddressOf Me.OnSendUnicodeMsgsWithOperatorOperationCompleted
            End If
            Me.InvokeAsync("SendUnicodeMsgsWithOperator", New Object() {[UserName], [Password], SMSSender, SMSReceiver, DCS, [Data], OperatorName}, Me.SendUnicodeMsgsWithOperatorOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendUnicodeMsgsWithOperatorOperationCompleted(arg As Object)
            If (Not (Me.SendUnicodeMsgsWithOperatorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendUnicodeMsgsWithOperatorCompleted(Me, New SendUnicodeMsgsWithOperatorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum Operators
        
        '''<remarks/>
        Mobinil
        
        '''<remarks/>
        Vodafone
        
        '''<remarks/>
        Etisalat
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendFailedSSMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendFailedSSMSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendFailedSSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendFailedWapPushCompletedEventHandler(ByVal sender As Object, ByVal e As SendFailedWapPushCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendFailedWapPushCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendSMSCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendSMS1CompletedEventHandler(ByVal sender As Object, ByVal e As SendSMS1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMS1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneSMSToManyCompletedEventHandler(ByVal sender As Object, ByVal e As SendOneSMSToManyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneSMSToManyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneSMSToMany1CompletedEventHandler(ByVal sender As Object, ByVal e As SendOneSMSToMany1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneSMSToMany1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub CheckCreditCompletedEventHandler(ByVal sender As Object, ByVal e As CheckCreditCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CheckCreditCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendWapPushCompletedEventHandler(ByVal sender As Object, ByVal e As SendWapPushCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendWapPushCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendWapPush1CompletedEventHandler(ByVal sender As Object, ByVal e As SendWapPush1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendWapPush1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneWAPPushToMany_WithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendOneWAPPushToMany_WithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneWAPPushToMany_WithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneWAPPushToMany_WithDLR1CompletedEventHandler(ByVal sender As Object, ByVal e As SendOneWAPPushToMany_WithDLR1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneWAPPushToMany_WithDLR1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneWAPPushToManyCompletedEventHandler(ByVal sender As Object, ByVal e As SendOneWAPPushToManyCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneWAPPushToManyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneWAPPushToMany1CompletedEventHandler(ByVal sender As Object, ByVal e As SendOneWAPPushToMany1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneWAPPushToMany1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendSMS_WithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMS_WithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMS_WithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendSMSWithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendSMSWithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMSWithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendWapPush_WithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendWapPush_WithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendWapPush_WithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendWapPush_WithDLR1CompletedEventHandler(ByVal sender As Object, ByVal e As SendWapPush_WithDLR1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendWapPush_WithDLR1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendSMS_WithDLR1CompletedEventHandler(ByVal sender As Object, ByVal e As SendSMS_WithDLR1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendSMS_WithDLR1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendManySMS_WithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendManySMS_WithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendManySMS_WithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendManyWAPPush_WithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendManyWAPPush_WithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendManyWAPPush_WithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneSMSToMany_WithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendOneSMSToMany_WithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneSMSToMany_WithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendOneSMSToMany_WithDLR1CompletedEventHandler(ByVal sender As Object, ByVal e As SendOneSMSToMany_WithDLR1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendOneSMSToMany_WithDLR1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendUnicodeMsgs_WithDLRCompletedEventHandler(ByVal sender As Object, ByVal e As SendUnicodeMsgs_WithDLRCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendUnicodeMsgs_WithDLRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendUnicodeMsgsCompletedEventHandler(ByVal sender As Object, ByVal e As SendUnicodeMsgsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendUnicodeMsgsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub SendUnicodeMsgsWithOperatorCompletedEventHandler(ByVal sender As Object, ByVal e As SendUnicodeMsgsWithOperatorCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SendUnicodeMsgsWithOperatorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
End Namespace
