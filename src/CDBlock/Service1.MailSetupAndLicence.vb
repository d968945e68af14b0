' Wraps each remote SOAP operation of the service as one blocking method and two event-based
' asynchronous overloads on the inherited SoapHttpClientProtocol. A blocking call packs its
' arguments into an object array in parameter order and passes it to Invoke under the operation's
' name. It then converts element 0 of the reply to the declared return type. An asynchronous call
' builds a per-operation completion delegate once, hands it to InvokeAsync with the caller's
' userState, and that delegate later raises the matching Completed event with operation-specific
' args. Every operation carries the AuthHeaderValue SOAP header, read from that member of this
' proxy on each call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CDBlock
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ' Each callback field used here serves exactly one operation and is declared in
        ' Service1.vb: GetOGOperationCompleted for GetOG through CheckvalidityForTDOperationCompleted
        ' for CheckvalidityForTD. Pointing two operations at one field would raise the wrong
        ' completion event.
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetOG", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function GetOG(ByVal str As String) As String
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' equal to the VB method name if either is renamed. It serializes the one-element
            ' array as the wrapped request and blocks until the reply arrives. On a SOAP fault or
            ' transport failure it throws instead of returning.
            Dim results() As Object = Me.Invoke("GetOG", New Object(0) {str})
            ' Element 0 of the reply array holds the operation's return value. CStr of a nil
            ' result gives Nothing, so callers should be ready for Nothing as well as an empty
            ' string.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub GetOGAsync(ByVal str As String)
            ' With Nothing as userState, the caller has no token of its own to tell this call
            ' apart from other pending calls when the Completed event fires.
            Me.GetOGAsync(str, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetOGAsync(ByVal str As String, ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call and then reused, so
            ' every later GetOG call routes its completion through the same handler. Callers
            ' subscribe to GetOGCompleted, not to this delegate.
            If (Me.GetOGOperationCompleted Is Nothing) Then
                Me.GetOGOperationCompleted = AddressOf Me.OnGetOGOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply, a fault or a cancellation arrives, the
            ' library calls the cached delegate, posting it through the synchronization context
            ' that was current when this call was made. On a UI thread, handlers therefore run on
            ' that thread.
            Me.InvokeAsync("GetOG", New Object(0) {str}, Me.GetOGOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes a plain Object because InvokeAsync expects a SendOrPostCallback, whose single
        ''' parameter is typed Object.
        ''' </summary>
        Private Sub OnGetOGOperationCompleted(ByVal arg As Object)
            ' GetOGCompletedEvent is the hidden backing field VB creates for the GetOGCompleted
            ' event. It is Nothing while no handler is attached, and then the result is dropped
            ' without building any event args.
            If (Not (Me.GetOGCompletedEvent) Is Nothing) Then
                ' The cast succeeds because the library passes an InvokeCompletedEventArgs to
                ' callbacks given to InvokeAsync. Any other argument would throw
                ' InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over unchanged, so handlers
                ' should check Error and Cancelled before reading the result.
                RaiseEvent GetOGCompleted(Me, New GetOGCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckCDKeyGST", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function CheckCDKeyGST(ByVal CdKey As String) As Boolean
            ' Same name-matching rule as GetOG. The single key string fills the one slot of New
            ' Object(0).
            Dim results() As Object = Me.Invoke("CheckCDKeyGST", New Object(0) {CdKey})
            ' CBool of Nothing gives False, so a nil reply cannot be told apart from a negative
            ' answer.
            Return CBool(results(0))
        End Function
        
        '''<remarks/>
        Public Sub CheckCDKeyGSTAsync(ByVal CdKey As String)
            ' Delegates to the overload below with no user state.
            Me.CheckCDKeyGSTAsync(CdKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckCDKeyGSTAsync(ByVal CdKey As String, ByVal userState As Object)
            If (Me.CheckCDKeyGSTOperationCompleted Is Nothing) Then
                Me.CheckCDKeyGSTOperationCompleted = AddressOf Me.OnCheckCDKeyGSTOperationCompleted
            End If
            ' The CheckCDKeyGSTOperationCompleted delegate is cached on first use; overlapping
            ' calls need distinct userState objects.
            Me.InvokeAsync("CheckCDKeyGST", New Object(0) {CdKey}, Me.CheckCDKeyGSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckCDKeyGSTOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckCDKeyGSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Each operation has its own event args type, so a handler written for
                ' GetOGCompleted cannot be attached here.
                RaiseEvent CheckCDKeyGSTCompleted(Me, New CheckCDKeyGSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMailwithAttachment", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)> _
        Public Function SendMailwithAttachment(ByVal From As String, ByVal ToString As String, ByVal Subject As String, ByVal Body As String) As String
            ' Inside this method ToString names the second parameter and shadows the inherited
            ' Object.ToString, so reaching the method would need Me.ToString. The wrapped request
            ' labels array slots with the signature's parameter names by position, so the array
            ' must keep the order From, ToString, Subject, Body. Swapping two slots sends, for
            ' example, the subject under the Body element.
            Dim results() As Object = Me.Invoke("SendMailwithAttachment", New Object(3) {From, ToString, Subject, Body})
            ' CStr of a nil reply gives Nothing, as in GetOG.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub SendMailwithAttachmentAsync(ByVal From As String, ByVal ToString As String, ByVal Subject As String, ByVal Body As String)
            ' Forwards the four message parts unchanged, adding Nothing as userState.
            Me.SendMailwithAttachmentAsync(From, ToString, Subject, Body, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub SendMailwithAttachmentAsync(ByVal From As String, ByVal ToString As String, ByVal Subject As String, ByVal Body As String, ByVal userState As Object)
            If (Me.SendMailwithAttachmentOperationCompleted Is Nothing) Then
                Me.SendMailwithAttachmentOperationCompleted = AddressOf Me.OnSendMailwithAttachmentOperationCompleted
            End If
            ' The SendMailwithAttachmentOperationCompleted delegate is cached on first use; the
            ' argument order matches SendMailwithAttachment, with four slots from New Object(3).
            Me.InvokeAsync("SendMailwithAttachment", New Object(3) {From, ToString, Subject, Body}, Me.SendMailwithAttachmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the same synchronization context as the other completion handlers, after
        ''' the send finishes or fails.
        ''' </summary>
        Private Sub OnSendMailwithAttachmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMailwithAttachmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed send reaches handlers through Error on the args rather than as a thrown
                ' exception, unlike the blocking SendMailwithAttachment.
                RaiseEvent SendMailwithAttachmentCompleted(Me, New SendMailwithAttachmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BindPatchProductMaster", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function BindPatchProductMaster() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array: an upper bound of -1 gives no slots, which
            ' is how an operation with no parameters is invoked.
            Dim results() As Object = Me.Invoke("BindPatchProductMaster", New Object(-1) {})
            ' CType passes a nil reply through as Nothing and throws InvalidCastException if the
            ' deserialized object is not a DataSet. Callers should test for Nothing before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Sub BindPatchProductMasterAsync()
            ' Parameterless operation, so the only argument forwarded is the empty userState.
            Me.BindPatchProductMasterAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub BindPatchProductMasterAsync(ByVal userState As Object)
            If (Me.BindPatchProductMasterOperationCompleted Is Nothing) Then
                Me.BindPatchProductMasterOperationCompleted = AddressOf Me.OnBindPatchProductMasterOperationCompleted
            End If
            ' The same zero-length array as the blocking call, so both paths send an identical
            ' empty request.
            Me.InvokeAsync("BindPatchProductMaster", New Object(-1) {}, Me.BindPatchProductMasterOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises BindPatchProductMasterCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnBindPatchProductMasterOperationCompleted(ByVal arg As Object)
            If (Not (Me.BindPatchProductMasterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BindPatchProductMasterCompleted(Me, New BindPatchProductMasterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendMail", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)> _
        Public Function SendMail(ByVal From As String, ByVal ToString As String, ByVal Subject As String, ByVal Body As String) As String
            ' Takes the same four arguments in the same order as SendMailwithAttachment, but goes
            ' out under the SendMail action and name. Choosing between the two depends only on
            ' which method is called.
            Dim results() As Object = Me.Invoke("SendMail", New Object(3) {From, ToString, Subject, Body})
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub SendMailAsync(ByVal From As String, ByVal ToString As String, ByVal Subject As String, ByVal Body As String)
            ' Forwards From, ToString, Subject and Body with Nothing as userState.
            Me.SendMailAsync(From, ToString, Subject, Body, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub SendMailAsync(ByVal From As String, ByVal ToString As String, ByVal Subject As String, ByVal Body As String, ByVal userState As Object)
            ' The delegate is built once per proxy instance, like the other operations' delegates.
            If (Me.SendMailOperationCompleted Is Nothing) Then
                Me.SendMailOperationCompleted = AddressOf Me.OnSendMailOperationCompleted
            End If
            ' The argument order must match the blocking SendMail above.
            Me.InvokeAsync("SendMail", New Object(3) {From, ToString, Subject, Body}, Me.SendMailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSendMailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendMailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the library's completion data in SendMailCompletedEventArgs for
                ' subscribers.
                RaiseEvent SendMailCompleted(Me, New SendMailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSetupDownloadRequest", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)> _
        Public Function UpdateSetupDownloadRequest(ByVal email As String, ByVal mobile As Decimal, ByVal proname As String) As Object
            ' Three slots in the order email, mobile, proname. mobile is a Decimal and is sent as
            ' xsd:decimal, so a ten-digit value like 9876543210 keeps every digit, which Integer,
            ' capped at 2147483647, could not hold.
            Dim results() As Object = Me.Invoke("UpdateSetupDownloadRequest", New Object(2) {email, mobile, proname})
            ' The reply is returned without a cast, so its runtime type depends on what the XML
            ' serializer produced. Callers must check it before use.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Sub UpdateSetupDownloadRequestAsync(ByVal email As String, ByVal mobile As Decimal, ByVal proname As String)
            ' Forwards the three request values with Nothing as userState.
            Me.UpdateSetupDownloadRequestAsync(email, mobile, proname, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub UpdateSetupDownloadRequestAsync(ByVal email As String, ByVal mobile As Decimal, ByVal proname As String, ByVal userState As Object)
            If (Me.UpdateSetupDownloadRequestOperationCompleted Is Nothing) Then
                Me.UpdateSetupDownloadRequestOperationCompleted = AddressOf Me.OnUpdateSetupDownloadRequestOperationCompleted
            End If
            ' Sends the same three-slot array as the blocking call.
            Me.InvokeAsync("UpdateSetupDownloadRequest", New Object(2) {email, mobile, proname}, Me.UpdateSetupDownloadRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateSetupDownloadRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSetupDownloadRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the uncast result through
                ' UpdateSetupDownloadRequestCompletedEventArgs.
                RaiseEvent UpdateSetupDownloadRequestCompleted(Me, New UpdateSetupDownloadRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveDetailExt", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function SaveDetailExt(ByVal info As SoftwareInfo_Ext) As Object
            ' info is serialized by XmlSerializer from the public read/write members of
            ' SoftwareInfo_Ext, so only those members reach the service. A Nothing info is placed
            ' in the single slot as is.
            Dim results() As Object = Me.Invoke("SaveDetailExt", New Object(0) {info})
            ' Returned uncast, like UpdateSetupDownloadRequest, so the caller decides how to
            ' interpret it.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Sub SaveDetailExtAsync(ByVal info As SoftwareInfo_Ext)
            ' Forwards info with no user state.
            Me.SaveDetailExtAsync(info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub SaveDetailExtAsync(ByVal info As SoftwareInfo_Ext, ByVal userState As Object)
            If (Me.SaveDetailExtOperationCompleted Is Nothing) Then
                Me.SaveDetailExtOperationCompleted = AddressOf Me.OnSaveDetailExtOperationCompleted
            End If
            ' The object is serialized when the request is built, so changing info after this call
            ' returns may or may not affect what is sent. Callers should not touch it until
            ' completion.
            Me.InvokeAsync("SaveDetailExt", New Object(0) {info}, Me.SaveDetailExtOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveDetailExtOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveDetailExtCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises SaveDetailExtCompleted when handlers are attached.
                RaiseEvent SaveDetailExtCompleted(Me, New SaveDetailExtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SaveDetail", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)> _
        Public Function SaveDetail(ByVal info As softwareinfo) As Object
            ' Takes a softwareinfo rather than a SoftwareInfo_Ext and goes out under its own SOAP
            ' action, so the argument type picks both the request shape and the remote method.
            Dim results() As Object = Me.Invoke("SaveDetail", New Object(0) {info})
            ' Uncast result, as in SaveDetailExt.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Sub SaveDetailAsync(ByVal info As softwareinfo)
            ' Forwards info with Nothing as userState.
            Me.SaveDetailAsync(info, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub SaveDetailAsync(ByVal info As softwareinfo, ByVal userState As Object)
            If (Me.SaveDetailOperationCompleted Is Nothing) Then
                Me.SaveDetailOperationCompleted = AddressOf Me.OnSaveDetailOperationCompleted
            End If
            ' Same single-slot array as the blocking SaveDetail.
            Me.InvokeAsync("SaveDetail", New Object(0) {info}, Me.SaveDetailOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveDetailOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data for SaveDetailCompleted subscribers.
                RaiseEvent SaveDetailCompleted(Me, New SaveDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckD", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)> _
        Public Function CheckD(ByVal str As String, ByVal forceD As Boolean) As String
            ' Two slots in signature order, str then forceD. The Boolean goes on the wire as
            ' xsd:boolean.
            Dim results() As Object = Me.Invoke("CheckD", New Object(1) {str, forceD})
            ' A nil reply becomes Nothing through CStr.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub CheckDAsync(ByVal str As String, ByVal forceD As Boolean)
            ' Forwards both arguments with no user state.
            Me.CheckDAsync(str, forceD, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckDAsync(ByVal str As String, ByVal forceD As Boolean, ByVal userState As Object)
            If (Me.CheckDOperationCompleted Is Nothing) Then
                Me.CheckDOperationCompleted = AddressOf Me.OnCheckDOperationCompleted
            End If
            ' The array order must match the blocking CheckD so the wrapped element names line up.
            Me.InvokeAsync("CheckD", New Object(1) {str, forceD}, Me.CheckDOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckDOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CheckDCompleted for attached handlers.
                RaiseEvent CheckDCompleted(Me, New CheckDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CreateSetupDownloadRequest", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function CreateSetupDownloadRequest() As String
            ' Sends an empty parameter array, since the operation takes no input.
            Dim results() As Object = Me.Invoke("CreateSetupDownloadRequest", New Object(-1) {})
            ' CStr turns a nil reply into Nothing.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub CreateSetupDownloadRequestAsync()
            ' Only the empty userState is forwarded.
            Me.CreateSetupDownloadRequestAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CreateSetupDownloadRequestAsync(ByVal userState As Object)
            If (Me.CreateSetupDownloadRequestOperationCompleted Is Nothing) Then
                Me.CreateSetupDownloadRequestOperationCompleted = AddressOf Me.OnCreateSetupDownloadRequestOperationCompleted
            End If
            ' Uses the same zero-length array as the blocking call.
            Me.InvokeAsync("CreateSetupDownloadRequest", New Object(-1) {}, Me.CreateSetupDownloadRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateSetupDownloadRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateSetupDownloadRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the returned string through
                ' CreateSetupDownloadRequestCompletedEventArgs.
                RaiseEvent CreateSetupDownloadRequestCompleted(Me, New CreateSetupDownloadRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckRequest", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)> _
        Public Function CheckRequest(ByVal email As String, ByVal mobile As Decimal) As String
            ' Sends email and mobile in that order. mobile travels as xsd:decimal, as in
            ' UpdateSetupDownloadRequest.
            Dim results() As Object = Me.Invoke("CheckRequest", New Object(1) {email, mobile})
            ' CStr turns a nil reply into Nothing.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub CheckRequestAsync(ByVal email As String, ByVal mobile As Decimal)
            ' Forwards both values with Nothing as userState.
            Me.CheckRequestAsync(email, mobile, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckRequestAsync(ByVal email As String, ByVal mobile As Decimal, ByVal userState As Object)
            If (Me.CheckRequestOperationCompleted Is Nothing) Then
                Me.CheckRequestOperationCompleted = AddressOf Me.OnCheckRequestOperationCompleted
            End If
            ' The slot order must match the blocking CheckRequest.
            Me.InvokeAsync("CheckRequest", New Object(1) {email, mobile}, Me.CheckRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CheckRequestCompleted for attached handlers.
                RaiseEvent CheckRequestCompleted(Me, New CheckRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSrvDate", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function GetSrvDate() As String
            ' The reply is typed as String, not as a date, so any parsing and its culture rules
            ' are left to the caller.
            Dim results() As Object = Me.Invoke("GetSrvDate", New Object(-1) {})
            ' A nil reply becomes Nothing rather than a date string.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub GetSrvDateAsync()
            ' No parameters, so only Nothing is forwarded as userState.
            Me.GetSrvDateAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub GetSrvDateAsync(ByVal userState As Object)
            If (Me.GetSrvDateOperationCompleted Is Nothing) Then
                Me.GetSrvDateOperationCompleted = AddressOf Me.OnGetSrvDateOperationCompleted
            End If
            ' Sends an empty request, like the blocking GetSrvDate.
            Me.InvokeAsync("GetSrvDate", New Object(-1) {}, Me.GetSrvDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSrvDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSrvDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers the string reply through GetSrvDateCompletedEventArgs.
                RaiseEvent GetSrvDateCompleted(Me, New GetSrvDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"), _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckLicPeriod", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal)> _
        Public Function CheckLicPeriod(ByVal Key As String) As String
            ' Key fills the single slot of the wrapped request.
            Dim results() As Object = Me.Invoke("CheckLicPeriod", New Object(0) {Key})
            ' CStr turns a nil reply into Nothing.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub CheckLicPeriodAsync(ByVal Key As String)
            ' Forwards Key with no user state.
            Me.CheckLicPeriodAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckLicPeriodAsync(ByVal Key As String, ByVal userState As Object)
            If (Me.CheckLicPeriodOperationCompleted Is Nothing) Then
                Me.CheckLicPeriodOperationCompleted = AddressOf Me.OnCheckLicPeriodOperationCompleted
            End If
            ' Same single-slot array as the blocking call.
            Me.InvokeAsync("CheckLicPeriod", New Object(0) {Key}, Me.CheckLicPeriodOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckLicPeriodOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckLicPeriodCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CheckLicPeriodCompleted for attached handlers.
                RaiseEvent CheckLicPeriodCompleted(Me, New CheckLicPeriodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckModule", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function CheckModule(ByVal Key As String) As Integer
            ' Key is sent as the only wrapped element.
            Dim results() As Object = Me.Invoke("CheckModule", New Object(0) {Key})
            ' CInt of Nothing gives 0, so a nil reply reads as 0 and cannot be told apart from a
            ' genuine 0.
            Return CInt(results(0))
        End Function
        
        '''<remarks/>
        Public Sub CheckModuleAsync(ByVal Key As String)
            ' Forwards Key with Nothing as userState.
            Me.CheckModuleAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckModuleAsync(ByVal Key As String, ByVal userState As Object)
            If (Me.CheckModuleOperationCompleted Is Nothing) Then
                Me.CheckModuleOperationCompleted = AddressOf Me.OnCheckModuleOperationCompleted
            End If
            ' Same single-slot array as the blocking CheckModule.
            Me.InvokeAsync("CheckModule", New Object(0) {Key}, Me.CheckModuleOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckModuleOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckModuleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the Integer reply through CheckModuleCompletedEventArgs.
                RaiseEvent CheckModuleCompleted(Me, New CheckModuleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSrvNew", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function CheckSrvNew(ByVal Key As String) As String
            ' Key is sent as the only wrapped element.
            Dim results() As Object = Me.Invoke("CheckSrvNew", New Object(0) {Key})
            ' CStr turns a nil reply into Nothing.
            Return CStr(results(0))
        End Function
        
        '''<remarks/>
        Public Sub CheckSrvNewAsync(ByVal Key As String)
            ' Forwards Key with no user state.
            Me.CheckSrvNewAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckSrvNewAsync(ByVal Key As String, ByVal userState As Object)
            If (Me.CheckSrvNewOperationCompleted Is Nothing) Then
                Me.CheckSrvNewOperationCompleted = AddressOf Me.OnCheckSrvNewOperationCompleted
            End If
            ' Same single-slot array as the blocking CheckSrvNew.
            Me.InvokeAsync("CheckSrvNew", New Object(0) {Key}, Me.CheckSrvNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckSrvNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckSrvNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CheckSrvNewCompleted for attached handlers.
                RaiseEvent CheckSrvNewCompleted(Me, New CheckSrvNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckvalidityForTD", ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped, RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal), _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue")> _
        Public Function CheckvalidityForTD(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Key() As Byte) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' The base64Binary data type sends Key as base64 text inside its XML element: 3 bytes
            ' become 4 characters, and a 10-byte key becomes 16 characters after padding to a
            ' multiple of 4. The same attribute on the return type decodes the reply back into
            ' bytes.
            Dim results() As Object = Me.Invoke("CheckvalidityForTD", New Object(0) {Key})
            ' CType passes a nil reply through, so the caller receives Nothing rather than an
            ' empty array and must check before reading Length.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Sub CheckvalidityForTDAsync(ByVal Key() As Byte)
            ' Forwards the byte array with Nothing as userState.
            Me.CheckvalidityForTDAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Sub CheckvalidityForTDAsync(ByVal Key() As Byte, ByVal userState As Object)
            If (Me.CheckvalidityForTDOperationCompleted Is Nothing) Then
                Me.CheckvalidityForTDOperationCompleted = AddressOf Me.OnCheckvalidityForTDOperationCompleted
            End If
            ' The array reference is stored in the request slot and encoded when the message is
            ' written, so it should not be modified until completion.
            Me.InvokeAsync("CheckvalidityForTD", New Object(0) {Key}, Me.CheckvalidityForTDOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckvalidityForTDOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckvalidityForTDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises CheckvalidityForTDCompleted with the decoded byte reply in its args.
                RaiseEvent CheckvalidityForTDCompleted(Me, New CheckvalidityForTDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
