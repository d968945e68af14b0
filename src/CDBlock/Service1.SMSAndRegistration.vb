' Client-side proxy calls that send SOAP requests to a remote web service and hand back the
' decoded replies. Most operations come in three forms that work together: a blocking function
' that calls Invoke and casts the first returned value, a pair of Async overloads that start a
' background request through InvokeAsync, and a private handler that runs when that request
' finishes and raises the operation's Completed event. The Async overloads and handlers share this
' class's per-operation delegate fields and events. Every synchronous method here except testSMS
' adds the AuthHeaderValue member as a SOAP header.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CDBlock
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ' Each Async overload here caches its completion delegate in its operation's own
        ' <Operation>OperationCompleted field, declared in Service1.vb. The delegate is created on
        ' the first call of that operation's Async overload and reused afterwards, so repeated
        ' calls do not allocate a new delegate. If two threads race on the first call, both create
        ' equivalent delegates and either one works.
        
        '''<remarks/>
        Public Overloads Sub ActivateSMSServiceDealerAsync(ByVal ContactName As String, ByVal CompanyName As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal PinCode As String, ByVal Ph1 As String, ByVal Ph2 As String, ByVal Mobile As String, ByVal Email As String, ByVal ProductFrom As String, ByVal CDKey1 As String, ByVal CDKey2 As String, ByVal CDKey3 As String)
            ' Passes Nothing as userState. Completions of calls started through this overload
            ' therefore cannot be told apart by the UserState in their event arguments. The call
            ' is also not reachable through CancelAsync with a specific state object.
            Me.ActivateSMSServiceDealerAsync(ContactName, CompanyName, Address, City, State, PinCode, Ph1, Ph2, Mobile, Email, ProductFrom, CDKey1, CDKey2, CDKey3, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActivateSMSServiceDealerAsync(ByVal ContactName As String, ByVal CompanyName As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal PinCode As String, ByVal Ph1 As String, ByVal Ph2 As String, ByVal Mobile As String, ByVal Email As String, ByVal ProductFrom As String, ByVal CDKey1 As String, ByVal CDKey2 As String, ByVal CDKey3 As String, ByVal userState As Object)
            If (Me.ActivateSMSServiceDealerOperationCompleted Is Nothing) Then
                Me.ActivateSMSServiceDealerOperationCompleted = AddressOf Me.OnActivateSMSServiceDealerOperationCompleted
            End If
            ' InvokeAsync returns at once and the request runs in the background. The fourteen
            ' values go into the array in signature order because they are matched to the
            ' operation's parameters by position, not by name, so swapping two entries sends each
            ' value under the wrong element.
            Me.InvokeAsync("ActivateSMSServiceDealer", New Object() {ContactName, CompanyName, Address, City, State, PinCode, Ph1, Ph2, Mobile, Email, ProductFrom, CDKey1, CDKey2, CDKey3}, Me.ActivateSMSServiceDealerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync hands this callback an InvokeCompletedEventArgs boxed as Object. The
        ''' callback is posted through the AsyncOperation created when the call began, so it runs on
        ''' the SynchronizationContext of the thread that started the call when one was present.
        ''' </summary>
        Private Sub OnActivateSMSServiceDealerOperationCompleted(ByVal e As Object)
            ' The event is raised only when at least one handler is attached. With no subscriber
            ' the whole outcome is dropped without notice, including any exception in
            ' invokeArgs.Error.
            If (Not (Me.ActivateSMSServiceDealerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged. A subscriber should check
                ' Error and Cancelled before using anything derived from Results, which holds no
                ' usable value after a failure.
                RaiseEvent ActivateSMSServiceDealerCompleted(Me, New ActivateSMSServiceDealerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/test11", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function test11() As String
            ' New Object(-1) {} has upper bound -1, so the array has zero elements and test11
            ' sends no parameters. Invoke blocks until the reply arrives and returns the decoded
            ' outputs with the return value at index 0. A SOAP fault raised by the server surfaces
            ' here as an exception.
            Dim results() As Object = Me.Invoke("test11", New Object(-1) {})
            ' results(0) is already a String. When the reply carries no value it is Nothing, and
            ' Nothing is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub test11Async()
            ' Delegates to the userState overload with Nothing. Many calls can be outstanding this
            ' way, but each raised test11Completed carries no state that identifies its own call.
            Me.test11Async(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub test11Async(ByVal userState As Object)
            If (Me.test11OperationCompleted Is Nothing) Then
                Me.test11OperationCompleted = AddressOf Me.Ontest11OperationCompleted
            End If
            ' "test11" names the synchronous method above, not the handler, which is
            ' Ontest11OperationCompleted.
            Me.InvokeAsync("test11", New Object(-1) {}, Me.test11OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler mirrors the other handlers. It casts the boxed completion data and forwards
        ''' Results, Error, Cancelled and UserState into the test11-specific arguments, and only
        ''' when test11Completed has subscribers.
        ''' </summary>
        Private Sub Ontest11OperationCompleted(ByVal e As Object)
            If (Not (Me.test11CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent test11Completed(Me, New test11CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/setDNDSMSService", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function setDNDSMSService(ByVal CompanyID As Double, ByVal UserName As String) As Boolean
            ' The two values are sent in this order: CompanyID, then UserName. CompanyID is a
            ' Double here but a Short in testSMS and the sender-name operations. The .NET type of
            ' each value fixes its XML form in the request, so changing a type changes the message
            ' the server receives.
            Dim results() As Object = Me.Invoke("setDNDSMSService", New Object() {CompanyID, UserName})
            ' VB's CType from Object to Boolean returns False when results(0) is Nothing. A reply
            ' with no value therefore reads the same as an explicit False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub setDNDSMSServiceAsync(ByVal CompanyID As Double, ByVal UserName As String)
            ' Uses Nothing as userState. Pass a distinct object through the three-argument
            ' overload instead when several setDNDSMSService calls may be in flight and each
            ' result has to be matched to its request.
            Me.setDNDSMSServiceAsync(CompanyID, UserName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub setDNDSMSServiceAsync(ByVal CompanyID As Double, ByVal UserName As String, ByVal userState As Object)
            If (Me.setDNDSMSServiceOperationCompleted Is Nothing) Then
                Me.setDNDSMSServiceOperationCompleted = AddressOf Me.OnsetDNDSMSServiceOperationCompleted
            End If
            ' CompanyID and UserName are packed in the same order as in the synchronous call. The
            ' cached delegate routes the completion to OnsetDNDSMSServiceOperationCompleted.
            Me.InvokeAsync("setDNDSMSService", New Object() {CompanyID, UserName}, Me.setDNDSMSServiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished setDNDSMSService request, whether it succeeded, failed or was
        ''' cancelled. The three cases differ only in the Error and Cancelled values forwarded
        ''' below.
        ''' </summary>
        Private Sub OnsetDNDSMSServiceOperationCompleted(ByVal e As Object)
            If (Not (Me.setDNDSMSServiceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setDNDSMSServiceCompleted(Me, New setDNDSMSServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/removeDNDSMSService", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function removeDNDSMSService(ByVal CompanyID As Double, ByVal UserName As String) As Boolean
            ' Takes the same CompanyID and UserName pair as setDNDSMSService but names a separate
            ' operation, so its SOAP action and wrapper element differ even though the argument
            ' array is built the same way.
            Dim results() As Object = Me.Invoke("removeDNDSMSService", New Object() {CompanyID, UserName})
            ' False comes back both for an explicit False reply and for a reply with no value,
            ' because Nothing converts to False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub removeDNDSMSServiceAsync(ByVal CompanyID As Double, ByVal UserName As String)
            ' Forwards with a Nothing userState. Passing a unique object through the other
            ' overload instead lets CancelAsync target this specific request; the completed event
            ' then reports Cancelled as True.
            Me.removeDNDSMSServiceAsync(CompanyID, UserName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub removeDNDSMSServiceAsync(ByVal CompanyID As Double, ByVal UserName As String, ByVal userState As Object)
            If (Me.removeDNDSMSServiceOperationCompleted Is Nothing) Then
                Me.removeDNDSMSServiceOperationCompleted = AddressOf Me.OnremoveDNDSMSServiceOperationCompleted
            End If
            Me.InvokeAsync("removeDNDSMSService", New Object() {CompanyID, UserName}, Me.removeDNDSMSServiceOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises removeDNDSMSServiceCompleted only if a handler is attached. Otherwise the result
        ''' and any error are discarded.
        ''' </summary>
        Private Sub OnremoveDNDSMSServiceOperationCompleted(ByVal e As Object)
            If (Not (Me.removeDNDSMSServiceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent removeDNDSMSServiceCompleted(Me, New removeDNDSMSServiceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getAllDNDActivatedCompany", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getAllDNDActivatedCompany() As System.Data.DataSet
            ' Sends zero parameters through an empty array. The reply is decoded into a
            ' System.Data.DataSet before Invoke returns.
            Dim results() As Object = Me.Invoke("getAllDNDActivatedCompany", New Object(-1) {})
            ' This is a reference cast. A Nothing reply stays Nothing, and a value of any other
            ' type throws InvalidCastException here rather than later in caller code.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAllDNDActivatedCompanyAsync()
            ' Delegates with a Nothing userState, so a caller cannot correlate overlapping
            ' getAllDNDActivatedCompany completions from this overload.
            Me.getAllDNDActivatedCompanyAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAllDNDActivatedCompanyAsync(ByVal userState As Object)
            If (Me.getAllDNDActivatedCompanyOperationCompleted Is Nothing) Then
                Me.getAllDNDActivatedCompanyOperationCompleted = AddressOf Me.OngetAllDNDActivatedCompanyOperationCompleted
            End If
            ' The empty argument array matches the parameterless synchronous method. Supplying any
            ' element here would not match the operation's parameter list.
            Me.InvokeAsync("getAllDNDActivatedCompany", New Object(-1) {}, Me.getAllDNDActivatedCompanyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The DataSet is not extracted here. The raw Results array is forwarded, and Error and
        ''' Cancelled tell the subscriber whether it holds a usable value.
        ''' </summary>
        Private Sub OngetAllDNDActivatedCompanyOperationCompleted(ByVal e As Object)
            If (Not (Me.getAllDNDActivatedCompanyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAllDNDActivatedCompanyCompleted(Me, New getAllDNDActivatedCompanyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLastRegistration", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckLastRegistration(ByVal CdKey As String, ByVal RegKey As String) As Boolean
            ' The strings are sent in this order: CdKey, then RegKey. Both may be Nothing; the
            ' call still goes out and the server decides the reply.
            Dim results() As Object = Me.Invoke("CheckLastRegistration", New Object() {CdKey, RegKey})
            ' A missing return value becomes False through the VB Boolean conversion, the same as
            ' a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckLastRegistrationAsync(ByVal CdKey As String, ByVal RegKey As String)
            ' Passes Nothing as userState to the full overload.
            Me.CheckLastRegistrationAsync(CdKey, RegKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckLastRegistrationAsync(ByVal CdKey As String, ByVal RegKey As String, ByVal userState As Object)
            If (Me.CheckLastRegistrationOperationCompleted Is Nothing) Then
                Me.CheckLastRegistrationOperationCompleted = AddressOf Me.OnCheckLastRegistrationOperationCompleted
            End If
            ' Packs CdKey and RegKey in the same order as the blocking call. The shared delegate
            ' sends the completion to OnCheckLastRegistrationOperationCompleted.
            Me.InvokeAsync("CheckLastRegistration", New Object() {CdKey, RegKey}, Me.CheckLastRegistrationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome to CheckLastRegistrationCompleted subscribers, if any. On an error
        ''' the exception arrives in the Error argument instead of being thrown.
        ''' </summary>
        Private Sub OnCheckLastRegistrationOperationCompleted(ByVal e As Object)
            If (Not (Me.CheckLastRegistrationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckLastRegistrationCompleted(Me, New CheckLastRegistrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckCDKey", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckCDKey(ByVal CdKey As String) As Boolean
            ' Sends the single key wrapped in a one-element array. The AuthHeaderValue header goes
            ' with it because of the SoapHeader attribute on this method.
            Dim results() As Object = Me.Invoke("CheckCDKey", New Object() {CdKey})
            ' False is returned both for an explicit False and for an empty reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckCDKeyAsync(ByVal CdKey As String)
            ' Convenience overload with a Nothing userState.
            Me.CheckCDKeyAsync(CdKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckCDKeyAsync(ByVal CdKey As String, ByVal userState As Object)
            If (Me.CheckCDKeyOperationCompleted Is Nothing) Then
                Me.CheckCDKeyOperationCompleted = AddressOf Me.OnCheckCDKeyOperationCompleted
            End If
            ' A one-element array carries CdKey. Its count and order match the synchronous
            ' CheckCDKey.
            Me.InvokeAsync("CheckCDKey", New Object() {CdKey}, Me.CheckCDKeyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CheckCDKeyCompleted with the forwarded completion data only when someone has
        ''' subscribed.
        ''' </summary>
        Private Sub OnCheckCDKeyOperationCompleted(ByVal e As Object)
            If (Not (Me.CheckCDKeyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckCDKeyCompleted(Me, New CheckCDKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/testSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function testSMS(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String) As String
            ' testSMS has no SoapHeader attribute, so AuthHeaderValue is not added to this
            ' request. The seven values are sent in this order: CompanyID, MobileDetail, AdminId,
            ' TextMsg, sender, the sender number, Salutation. CompanyID is a Short here, so it
            ' accepts values up to 32767; a Double CompanyID as used by the DND operations must be
            ' converted before the call.
            Dim results() As Object = Me.Invoke("testSMS", New Object() {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation})
            ' The reply string is returned as is, or Nothing when the reply carries no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub testSMSAsync(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String)
            ' Forwards all seven values unchanged plus a Nothing userState. The parameter named
            ' sender is an ordinary string and unrelated to the event sender.
            Me.testSMSAsync(CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub testSMSAsync(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String, ByVal userState As Object)
            If (Me.testSMSOperationCompleted Is Nothing) Then
                Me.testSMSOperationCompleted = AddressOf Me.OntestSMSOperationCompleted
            End If
            ' The array order must match the synchronous testSMS, since values are bound to
            ' parameters by position.
            Me.InvokeAsync("testSMS", New Object() {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation}, Me.testSMSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the testSMS outcome to testSMSCompleted handlers, if any are attached.
        ''' </summary>
        Private Sub OntestSMSOperationCompleted(ByVal e As Object)
            If (Not (Me.testSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent testSMSCompleted(Me, New testSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getDomainDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getDomainDetail(ByVal DomainName As String) As DomainDetails
            ' The reply is deserialized into a DomainDetails instance before Invoke returns, so
            ' any mismatch between the reply's XML and that type surfaces as an exception from
            ' this call.
            Dim results() As Object = Me.Invoke("getDomainDetail", New Object() {DomainName})
            ' This is a reference cast. Nothing passes through, and any other type throws
            ' InvalidCastException.
            Return CType(results(0),DomainDetails)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getDomainDetailAsync(ByVal DomainName As String)
            ' Delegates with a Nothing userState.
            Me.getDomainDetailAsync(DomainName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getDomainDetailAsync(ByVal DomainName As String, ByVal userState As Object)
            If (Me.getDomainDetailOperationCompleted Is Nothing) Then
                Me.getDomainDetailOperationCompleted = AddressOf Me.OngetDomainDetailOperationCompleted
            End If
            ' Sends DomainName as the only element. The completion goes to
            ' OngetDomainDetailOperationCompleted through the cached delegate.
            Me.InvokeAsync("getDomainDetail", New Object() {DomainName}, Me.getDomainDetailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getDomainDetailCompleted only for attached handlers, passing Error and Cancelled
        ''' through for the subscriber to check.
        ''' </summary>
        Private Sub OngetDomainDetailOperationCompleted(ByVal e As Object)
            If (Not (Me.getDomainDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDomainDetailCompleted(Me, New getDomainDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getMan", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function getMan(ByVal txt As String) As todo
            Dim results() As Object = Me.Invoke("getMan", New Object() {txt})
            Return CType(results(0), todo)
        End Function

        '''<remarks/>
        Public Overloads Sub getManAsync(ByVal txt As String)
            ' Passes Nothing as userState.
            Me.getManAsync(txt, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub getManAsync(ByVal txt As String, ByVal userState As Object)
            ' The getManOperationCompleted field is used only for getMan. It is separate from
            ' getManNewOperationCompleted for getManNew, so the two operations never share a
            ' completion handler.
            If (Me.getManOperationCompleted Is Nothing) Then
                Me.getManOperationCompleted = AddressOf Me.OngetManOperationCompleted
            End If
            ' Starts the getMan request with txt as its only argument. The completion is routed
            ' through getManOperationCompleted to OngetManOperationCompleted.
            Me.InvokeAsync("getMan", New Object() {txt}, Me.getManOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the getMan outcome to getManCompleted subscribers only.
        ''' </summary>
        Private Sub OngetManOperationCompleted(ByVal e As Object)
            If (Not (Me.getManCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getManCompleted(Me, New getManCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getManNew", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function getManNew(ByVal txt As String) As todo
            ' Has the same signature and return type as getMan but names a separate operation. The
            ' server therefore receives a different SOAP action and wrapper element for the same
            ' txt value.
            Dim results() As Object = Me.Invoke("getManNew", New Object() {txt})
            Return CType(results(0), todo)
        End Function

        '''<remarks/>
        Public Overloads Sub getManNewAsync(ByVal txt As String)
            ' Delegates to the full overload with a Nothing userState.
            Me.getManNewAsync(txt, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub getManNewAsync(ByVal txt As String, ByVal userState As Object)
            If (Me.getManNewOperationCompleted Is Nothing) Then
                Me.getManNewOperationCompleted = AddressOf Me.OngetManNewOperationCompleted
            End If
            ' Packs txt as a one-element array and routes the completion through
            ' getManNewOperationCompleted.
            Me.InvokeAsync("getManNew", New Object() {txt}, Me.getManNewOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises getManNewCompleted, never getManCompleted, so handlers on one operation do not
        ''' see the other's results.
        ''' </summary>
        Private Sub OngetManNewOperationCompleted(ByVal e As Object)
            If (Not (Me.getManNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getManNewCompleted(Me, New getManNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getSMSSenderName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getSMSSenderName(ByVal CompanyID As Short, ByVal Place As Short) As System.Data.DataSet
            ' Sends CompanyID and Place, both Short, in that order. The reply is a DataSet.
            Dim results() As Object = Me.Invoke("getSMSSenderName", New Object() {CompanyID, Place})
            ' Reference cast. Nothing passes through, and any other type throws
            ' InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function

        '''<remarks/>
        Public Overloads Sub getSMSSenderNameAsync(ByVal CompanyID As Short, ByVal Place As Short)
            ' Convenience overload with a Nothing userState.
            Me.getSMSSenderNameAsync(CompanyID, Place, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub getSMSSenderNameAsync(ByVal CompanyID As Short, ByVal Place As Short, ByVal userState As Object)
            If (Me.getSMSSenderNameOperationCompleted Is Nothing) Then
                Me.getSMSSenderNameOperationCompleted = AddressOf Me.OngetSMSSenderNameOperationCompleted
            End If
            ' The two Short values are sent in the same order as in the blocking call.
            Me.InvokeAsync("getSMSSenderName", New Object() {CompanyID, Place}, Me.getSMSSenderNameOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the outcome only when getSMSSenderNameCompleted has handlers.
        ''' </summary>
        Private Sub OngetSMSSenderNameOperationCompleted(ByVal e As Object)
            If (Not (Me.getSMSSenderNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getSMSSenderNameCompleted(Me, New getSMSSenderNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/setSMSSenderName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function setSMSSenderName(ByVal SenderName As String, ByVal MobileNumber As String, ByVal CompanyID As Short, ByVal Place As Short) As Boolean
            ' Sends four values in this order: SenderName, MobileNumber, CompanyID, Place.
            ' CompanyID and Place keep the Short type used by getSMSSenderName, so the same pair
            ' can be passed between the two calls.
            Dim results() As Object = Me.Invoke("setSMSSenderName", New Object() {SenderName, MobileNumber, CompanyID, Place})
            ' The VB Boolean conversion maps a missing value to False, indistinguishable from a
            ' refusal.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        Public Overloads Sub setSMSSenderNameAsync(ByVal SenderName As String, ByVal MobileNumber As String, ByVal CompanyID As Short, ByVal Place As Short)
            ' Passes the four values through with a Nothing userState.
            Me.setSMSSenderNameAsync(SenderName, MobileNumber, CompanyID, Place, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub setSMSSenderNameAsync(ByVal SenderName As String, ByVal MobileNumber As String, ByVal CompanyID As Short, ByVal Place As Short, ByVal userState As Object)
            If (Me.setSMSSenderNameOperationCompleted Is Nothing) Then
                Me.setSMSSenderNameOperationCompleted = AddressOf Me.OnsetSMSSenderNameOperationCompleted
            End If
            ' The array order must stay SenderName, MobileNumber, CompanyID, Place to match the
            ' synchronous method.
            Me.InvokeAsync("setSMSSenderName", New Object() {SenderName, MobileNumber, CompanyID, Place}, Me.setSMSSenderNameOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises setSMSSenderNameCompleted for attached handlers only. An exception is delivered
        ''' in Error rather than thrown.
        ''' </summary>
        Private Sub OnsetSMSSenderNameOperationCompleted(ByVal e As Object)
            If (Not (Me.setSMSSenderNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent setSMSSenderNameCompleted(Me, New setSMSSenderNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DeleteSMSSenderName", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteSMSSenderName(ByVal SenderID As Double, ByVal CompanyID As Short, ByVal Place As Short) As Boolean
            ' SenderID is a Double while CompanyID and Place are Short. The three values are sent
            ' in that order and serialized with those types.
            Dim results() As Object = Me.Invoke("DeleteSMSSenderName", New Object() {SenderID, CompanyID, Place})
            ' An empty reply converts to False.
            Return CType(results(0), Boolean)
        End Function

        '''<remarks/>
        Public Overloads Sub DeleteSMSSenderNameAsync(ByVal SenderID As Double, ByVal CompanyID As Short, ByVal Place As Short)
            ' Delegates with Nothing as userState.
            Me.DeleteSMSSenderNameAsync(SenderID, CompanyID, Place, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub DeleteSMSSenderNameAsync(ByVal SenderID As Double, ByVal CompanyID As Short, ByVal Place As Short, ByVal userState As Object)
            If (Me.DeleteSMSSenderNameOperationCompleted Is Nothing) Then
                Me.DeleteSMSSenderNameOperationCompleted = AddressOf Me.OnDeleteSMSSenderNameOperationCompleted
            End If
            ' Sends the same three values in the same order as the synchronous
            ' DeleteSMSSenderName.
            Me.InvokeAsync("DeleteSMSSenderName", New Object() {SenderID, CompanyID, Place}, Me.DeleteSMSSenderNameOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Forwards the DeleteSMSSenderName outcome to its subscribers, if there are any.
        ''' </summary>
        Private Sub OnDeleteSMSSenderNameOperationCompleted(ByVal e As Object)
            If (Not (Me.DeleteSMSSenderNameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteSMSSenderNameCompleted(Me, New DeleteSMSSenderNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getPayrollActivationDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPayrollActivationDate(ByVal CDKey As String) As Integer
            ' Sends CDKey alone and expects an integer reply. Its meaning is defined by the
            ' server.
            Dim results() As Object = Me.Invoke("getPayrollActivationDate", New Object() {CDKey})
            ' VB's conversion from Object to Integer yields 0 when results(0) is Nothing, so an
            ' absent value and a literal 0 look the same to the caller.
            Return CType(results(0), Integer)
        End Function

        '''<remarks/>
        Public Overloads Sub getPayrollActivationDateAsync(ByVal CDKey As String)
            ' Passes Nothing as userState to the full overload.
            Me.getPayrollActivationDateAsync(CDKey, Nothing)
        End Sub

        '''<remarks/>
        Public Overloads Sub getPayrollActivationDateAsync(ByVal CDKey As String, ByVal userState As Object)
            If (Me.getPayrollActivationDateOperationCompleted Is Nothing) Then
                Me.getPayrollActivationDateOperationCompleted = AddressOf Me.OngetPayrollActivationDateOperationCompleted
            End If
            ' Sends CDKey as the only element. The completion is routed through
            ' getPayrollActivationDateOperationCompleted.
            Me.InvokeAsync("getPayrollActivationDate", New Object() {CDKey}, Me.getPayrollActivationDateOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Raises getPayrollActivationDateCompleted only when handlers are attached. Otherwise the
        ''' integer result and any error are dropped.
        ''' </summary>
        Private Sub OngetPayrollActivationDateOperationCompleted(ByVal e As Object)
            If (Not (Me.getPayrollActivationDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getPayrollActivationDateCompleted(Me, New getPayrollActivationDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

    End Class

End Namespace
