' Wraps the bulk mail, bulk SMS, feedback and SMS balance operations of a SOAP web service as
' methods on the Service1 client proxy, which derives from SoapHttpClientProtocol. Most operations
' come as a set of four members. A blocking method passes its arguments to Invoke and casts the
' first result. A short Async overload forwards Nothing as userState to a full Async overload,
' which creates the completion delegate once, caches it in a field and calls InvokeAsync. A
' private On…Completed handler turns the InvokeCompletedEventArgs into the event's argument type
' and raises the matching completed event. The cached delegates and the events are shared per
' proxy instance, so one delegate serves every async call of an operation.
Option Strict On
Option Explicit On


Namespace CDBlock
Partial Public Class Service1
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ' Each operation's <Operation>OperationCompleted field, declared in Service1.vb, caches its
    ' completion callback. The matching Async overload fills it on first use and hands it to
    ' InvokeAsync. InvokeAsync posts it back through the synchronization context current at the
    ' call, so a call started on a Windows Forms thread raises its completed event on that thread.
    
    '''<remarks/>
    Private Sub OnSendAllMailCompleted(ByVal e As Object)
        ' SendAllMailCompletedEvent is the hidden delegate field that VB creates for the
        ' SendAllMailCompleted event. Testing it first skips building event arguments when no
        ' handler is subscribed. RaiseEvent with no handlers would do nothing anyway, so the check
        ' saves only the allocation.
        If (Not (Me.SendAllMailCompletedEvent) Is Nothing) Then
            ' The callback signature takes an Object. The cast succeeds because InvokeAsync hands
            ' this handler an InvokeCompletedEventArgs. If the handler were wired to any other
            ' source, the cast would throw InvalidCastException.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' This operation returns no value, so invokeArgs.Results is dropped and only Error,
            ' Cancelled and UserState are copied. When the call failed, Error holds the exception,
            ' and subscribers must check it before treating the mail as sent.
            RaiseEvent SendAllMailCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendAllMail_WithTable", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub SendAllMail_WithTable(ByVal strProductID As Double, ByVal strStartSl As Double, ByVal strToSl As Double, ByVal FromField As String, ByVal Subject As String, ByVal Body As String, ByVal UserName As String)
        ' Invoke blocks the calling thread until the response arrives. It finds this method's SOAP
        ' metadata through the name string, so the string must equal the method name. Under the
        ' Wrapped Literal binding, the parameter names become the element names in the request, so
        ' renaming strProductID or any sibling changes the message the service receives. A fault
        ' or transport error is thrown from here as an exception.
        Me.Invoke("SendAllMail_WithTable", New Object() {strProductID, strStartSl, strToSl, FromField, Subject, Body, UserName})
    End Sub

    '''<remarks/>
    Public Overloads Sub SendAllMail_WithTableAsync(ByVal strProductID As Double, ByVal strStartSl As Double, ByVal strToSl As Double, ByVal FromField As String, ByVal Subject As String, ByVal Body As String, ByVal UserName As String)
        ' Because Nothing is forwarded as userState, the completed event reports UserState as
        ' Nothing. A caller running several of these calls at once cannot tell their completions
        ' apart unless it uses the overload that takes a state object.
        Me.SendAllMail_WithTableAsync(strProductID, strStartSl, strToSl, FromField, Subject, Body, UserName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub SendAllMail_WithTableAsync(ByVal strProductID As Double, ByVal strStartSl As Double, ByVal strToSl As Double, ByVal FromField As String, ByVal Subject As String, ByVal Body As String, ByVal UserName As String, ByVal userState As Object)
        ' The delegate is created on first use and kept in the field, so later calls reuse it
        ' instead of allocating a new one. The check is not locked, but two threads racing here
        ' would only both store an equivalent delegate to the same handler.
        If (Me.SendAllMail_WithTableOperationCompleted Is Nothing) Then
            Me.SendAllMail_WithTableOperationCompleted = AddressOf Me.OnSendAllMail_WithTableCompleted
        End If
        ' InvokeAsync returns at once, and the outcome arrives later through the cached callback
        ' together with userState. A distinct userState also lets the base class's CancelAsync
        ' target this particular pending call.
        Me.InvokeAsync("SendAllMail_WithTable", New Object() {strProductID, strStartSl, strToSl, FromField, Subject, Body, UserName}, Me.SendAllMail_WithTableOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnSendAllMail_WithTableCompleted(ByVal e As Object)
        ' This handler follows the same shape as OnSendAllMailCompleted. It does nothing unless
        ' something has subscribed to SendAllMail_WithTableCompleted.
        If (Not (Me.SendAllMail_WithTableCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The operation returns no value, so the subscriber learns only whether it failed or
            ' was cancelled, plus the state object it passed in.
            RaiseEvent SendAllMail_WithTableCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AddAllMails", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub AddAllMails(ByVal alist_Emails As String, ByVal ProductID As Double)
        ' New Object(1) sets an upper bound of 1, which gives two slots that the two initializers
        ' fill exactly. VB rejects the line at compile time if the bound and the initializer count
        ' differ. Adding a parameter therefore means raising the bound too, for example from 1 to
        ' 2 for three values.
        Me.Invoke("AddAllMails", New Object(1) {alist_Emails, ProductID})
    End Sub

    '''<remarks/>
    Public Overloads Sub AddAllMailsAsync(ByVal alist_Emails As String, ByVal ProductID As Double)
        ' The synchronous AddAllMails and this overload share the cached delegate path below, with
        ' userState left as Nothing.
        Me.AddAllMailsAsync(alist_Emails, ProductID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub AddAllMailsAsync(ByVal alist_Emails As String, ByVal ProductID As Double, ByVal userState As Object)
        If (Me.AddAllMailsOperationCompleted Is Nothing) Then
            ' The field holds this delegate for the life of the proxy, so the check is true only
            ' on the first async AddAllMails call.
            Me.AddAllMailsOperationCompleted = AddressOf Me.OnAddAllMailsCompleted
        End If
        ' This array must list the same values in the same order as the one in AddAllMails. Both
        ' arrays address the same server operation, and Invoke and InvokeAsync map them to
        ' parameters by position.
        Me.InvokeAsync("AddAllMails", New Object(1) {alist_Emails, ProductID}, Me.AddAllMailsOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnAddAllMailsCompleted(ByVal e As Object)
        If (Not (Me.AddAllMailsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The ProductID and e-mail list are not echoed back. A caller that needs to know which
            ' batch finished must carry that in userState.
            RaiseEvent AddAllMailsCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getClient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function getClient(ByVal CDKEY As String, ByVal publicToken As String) As String
        ' Invoke returns an object array with the response's return value first, followed by any
        ' out values. getClient has no out parameters, so the returned string sits at index 0.
        Dim results() As Object = Me.Invoke("getClient", New Object() {CDKEY, publicToken})
        ' CType from Object to String is a reference cast. If the element holds Nothing, the cast
        ' passes it through unchanged, so callers should allow for a Nothing result.
        Return CType(results(0), String)
    End Function

    '''<remarks/>
    Public Overloads Sub getClientAsync(ByVal CDKEY As String, ByVal publicToken As String)
        ' Starts the call without a state object. Completion still raises getClientCompleted, with
        ' UserState set to Nothing.
        Me.getClientAsync(CDKEY, publicToken, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub getClientAsync(ByVal CDKEY As String, ByVal publicToken As String, ByVal userState As Object)
        If (Me.getClientOperationCompleted Is Nothing) Then
            Me.getClientOperationCompleted = AddressOf Me.OngetClientCompleted
        End If
        ' CDKEY and publicToken go in the same order as in the synchronous getClient. Swapping
        ' them would send each value under the other element name's position in the array.
        Me.InvokeAsync("getClient", New Object() {CDKEY, publicToken}, Me.getClientOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OngetClientCompleted(ByVal e As Object)
        If (Not (Me.getClientCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Unlike the void operations, Results is passed along here, so the returned string
            ' reaches the subscriber through getClientCompletedEventArgs rather than
            ' AsyncCompletedEventArgs.
            RaiseEvent getClientCompleted(Me, New getClientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertbVATFeedBack", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub InsertbVATFeedBack(ByVal Name As String, ByVal CompanyName As String, ByVal Address As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String)
        ' Six values, so the bound is 5. This synchronous call returns nothing, and success is
        ' shown only by the absence of an exception.
        Me.Invoke("InsertbVATFeedBack", New Object(5) {Name, CompanyName, Address, Phone, Mobile, Email})
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertbVATFeedBackAsync(ByVal Name As String, ByVal CompanyName As String, ByVal Address As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String)
        ' Forwards all six contact fields unchanged, with a Nothing userState.
        Me.InsertbVATFeedBackAsync(Name, CompanyName, Address, Phone, Mobile, Email, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertbVATFeedBackAsync(ByVal Name As String, ByVal CompanyName As String, ByVal Address As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String, ByVal userState As Object)
        If (Me.InsertbVATFeedBackOperationCompleted Is Nothing) Then
            ' The delegate is cached once per proxy instance, like the other …OperationCompleted
            ' fields.
            Me.InsertbVATFeedBackOperationCompleted = AddressOf Me.OnInsertbVATFeedBackCompleted
        End If
        ' The six values here must stay aligned with the array in InsertbVATFeedBack.
        Me.InvokeAsync("InsertbVATFeedBack", New Object(5) {Name, CompanyName, Address, Phone, Mobile, Email}, Me.InsertbVATFeedBackOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnInsertbVATFeedBackCompleted(ByVal e As Object)
        If (Not (Me.InsertbVATFeedBackCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Only error, cancellation and state are reported, because the feedback operation
            ' returns no value.
            RaiseEvent InsertbVATFeedBackCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertDemoFeedback", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub InsertDemoFeedback(ByVal ContactPerson As String, ByVal CompanyName As String, ByVal Address As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String, ByVal Product As String, ByVal ExistingCustomer As Double, ByVal ExecutiveName As String, ByVal DemoFor As String)
        ' Ten values give a bound of 9. ExistingCustomer is the only Double and is written as an
        ' XML double, while the other nine values are strings.
        Me.Invoke("InsertDemoFeedback", New Object(9) {ContactPerson, CompanyName, Address, Phone, Mobile, Email, Product, ExistingCustomer, ExecutiveName, DemoFor})
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertDemoFeedbackAsync(ByVal ContactPerson As String, ByVal CompanyName As String, ByVal Address As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String, ByVal Product As String, ByVal ExistingCustomer As Double, ByVal ExecutiveName As String, ByVal DemoFor As String)
        ' Passes all ten demo-request fields through in declaration order, followed by a Nothing
        ' userState.
        Me.InsertDemoFeedbackAsync(ContactPerson, CompanyName, Address, Phone, Mobile, Email, Product, ExistingCustomer, ExecutiveName, DemoFor, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub InsertDemoFeedbackAsync(ByVal ContactPerson As String, ByVal CompanyName As String, ByVal Address As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String, ByVal Product As String, ByVal ExistingCustomer As Double, ByVal ExecutiveName As String, ByVal DemoFor As String, ByVal userState As Object)
        If (Me.InsertDemoFeedbackOperationCompleted Is Nothing) Then
            Me.InsertDemoFeedbackOperationCompleted = AddressOf Me.OnInsertDemoFeedbackCompleted
        End If
        ' The ExistingCustomer position, eighth of ten, must match the synchronous call. Moving it
        ' would pair a Double with a string element slot.
        Me.InvokeAsync("InsertDemoFeedback", New Object(9) {ContactPerson, CompanyName, Address, Phone, Mobile, Email, Product, ExistingCustomer, ExecutiveName, DemoFor}, Me.InsertDemoFeedbackOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnInsertDemoFeedbackCompleted(ByVal e As Object)
        If (Not (Me.InsertDemoFeedbackCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises InsertDemoFeedbackCompleted on the captured context. No result data is
            ' carried.
            RaiseEvent InsertDemoFeedbackCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getBalanceSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function getBalanceSMS(ByVal CompanyID As Short) As Double
        ' CompanyID is a Short, so a caller holding a wider integer must narrow it first. For
        ' example, CShort(40000) throws OverflowException before any request is sent, because
        ' 40000 exceeds 32767.
        Dim results() As Object = Me.Invoke("getBalanceSMS", New Object() {CompanyID})
        ' The serializer has already produced a Double for the declared return type, so this CType
        ' only unboxes it.
        Return CType(results(0), Double)
    End Function

    '''<remarks/>
    Public Overloads Sub getBalanceSMSAsync(ByVal CompanyID As Short)
        ' The short form starts the balance query with no state object to correlate the reply.
        Me.getBalanceSMSAsync(CompanyID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub getBalanceSMSAsync(ByVal CompanyID As Short, ByVal userState As Object)
        If (Me.getBalanceSMSOperationCompleted Is Nothing) Then
            Me.getBalanceSMSOperationCompleted = AddressOf Me.OngetBalanceSMSCompleted
        End If
        ' The single-element array carries CompanyID, matching the one parameter of the
        ' synchronous getBalanceSMS.
        Me.InvokeAsync("getBalanceSMS", New Object() {CompanyID}, Me.getBalanceSMSOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OngetBalanceSMSCompleted(ByVal e As Object)
        If (Not (Me.getBalanceSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results goes into getBalanceSMSCompletedEventArgs so the balance value reaches the
            ' subscriber.
            RaiseEvent getBalanceSMSCompleted(Me, New getBalanceSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/newgetBalanceSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function newgetBalanceSMS(ByVal CompanyID As Short, ByVal Place As Short) As Double
        ' Sends CompanyID and Place as two Short values in that order. The returned Double sits in
        ' results(0), as in getBalanceSMS.
        Dim results() As Object = Me.Invoke("newgetBalanceSMS", New Object() {CompanyID, Place})
        Return CType(results(0), Double)
    End Function

    '''<remarks/>
    Public Overloads Sub newgetBalanceSMSAsync(ByVal CompanyID As Short, ByVal Place As Short)
        ' Forwards both Short arguments with a Nothing userState.
        Me.newgetBalanceSMSAsync(CompanyID, Place, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub newgetBalanceSMSAsync(ByVal CompanyID As Short, ByVal Place As Short, ByVal userState As Object)
        If (Me.newgetBalanceSMSOperationCompleted Is Nothing) Then
            Me.newgetBalanceSMSOperationCompleted = AddressOf Me.OnnewgetBalanceSMSCompleted
        End If
        ' Like the other operations, this one keeps its own cached delegate, so its completions
        ' never fire getBalanceSMSCompleted.
        Me.InvokeAsync("newgetBalanceSMS", New Object() {CompanyID, Place}, Me.newgetBalanceSMSOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnnewgetBalanceSMSCompleted(ByVal e As Object)
        If (Not (Me.newgetBalanceSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes Results through newgetBalanceSMSCompletedEventArgs so subscribers receive the
            ' Double balance.
            RaiseEvent newgetBalanceSMSCompleted(Me, New newgetBalanceSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendBulkSMSWithoutDelete", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub SendBulkSMSWithoutDelete(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String)
        ' Seven values give a bound of 6. MobileDetail travels as one string here, whereas
        ' SendBulkSMSWithoutDeletenew sends an SMSDetail object.
        Me.Invoke("SendBulkSMSWithoutDelete", New Object(6) {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation})
    End Sub

    '''<remarks/>
    Public Overloads Sub SendBulkSMSWithoutDeleteAsync(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String)
        ' Same seven arguments as the synchronous call, plus a Nothing userState.
        Me.SendBulkSMSWithoutDeleteAsync(CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub SendBulkSMSWithoutDeleteAsync(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String, ByVal userState As Object)
        If (Me.SendBulkSMSWithoutDeleteOperationCompleted Is Nothing) Then
            Me.SendBulkSMSWithoutDeleteOperationCompleted = AddressOf Me.OnSendBulkSMSWithoutDeleteCompleted
        End If
        ' The argument order here must stay identical to SendBulkSMSWithoutDelete. CompanyID comes
        ' first and Salutation last.
        Me.InvokeAsync("SendBulkSMSWithoutDelete", New Object(6) {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation}, Me.SendBulkSMSWithoutDeleteOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnSendBulkSMSWithoutDeleteCompleted(ByVal e As Object)
        If (Not (Me.SendBulkSMSWithoutDeleteCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The SMS send returns no value, so a missing Error is the only sign that the service
            ' accepted the request.
            RaiseEvent SendBulkSMSWithoutDeleteCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendBulkSMSWithoutDeletenew", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub SendBulkSMSWithoutDeletenew(ByVal CompanyID As Short, ByVal MobileDetail As SMSDetail, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String)
        ' MobileDetail is an SMSDetail instance, which the XML serializer writes as a nested
        ' element with its public members. This is the only difference from
        ' SendBulkSMSWithoutDelete's parameter list.
        Me.Invoke("SendBulkSMSWithoutDeletenew", New Object(6) {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation})
    End Sub

    '''<remarks/>
    Public Overloads Sub SendBulkSMSWithoutDeletenewAsync(ByVal CompanyID As Short, ByVal MobileDetail As SMSDetail, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String)
        ' Forwards the SMSDetail reference and the other six values with a Nothing userState.
        Me.SendBulkSMSWithoutDeletenewAsync(CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub SendBulkSMSWithoutDeletenewAsync(ByVal CompanyID As Short, ByVal MobileDetail As SMSDetail, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String, ByVal userState As Object)
        If (Me.SendBulkSMSWithoutDeletenewOperationCompleted Is Nothing) Then
            Me.SendBulkSMSWithoutDeletenewOperationCompleted = AddressOf Me.OnSendBulkSMSWithoutDeletenewCompleted
        End If
        ' The SMSDetail object is serialized when the request is built, so changes made to it
        ' after this call may or may not be sent, depending on timing.
        Me.InvokeAsync("SendBulkSMSWithoutDeletenew", New Object(6) {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation}, Me.SendBulkSMSWithoutDeletenewOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnSendBulkSMSWithoutDeletenewCompleted(ByVal e As Object)
        If (Not (Me.SendBulkSMSWithoutDeletenewCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Reports only error, cancellation and state, as for the string-based variant.
            RaiseEvent SendBulkSMSWithoutDeletenewCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateSenderID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ActivateSenderID(ByVal SenderName As String) As String
        ' Sends one SenderName and returns the service's string reply from index 0 of the results.
        Dim results() As Object = Me.Invoke("ActivateSenderID", New Object() {SenderName})
        Return CType(results(0), String)
    End Function

    '''<remarks/>
    Public Overloads Sub ActivateSenderIDAsync(ByVal SenderName As String)
        ' Starts sender activation with a Nothing userState.
        Me.ActivateSenderIDAsync(SenderName, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ActivateSenderIDAsync(ByVal SenderName As String, ByVal userState As Object)
        If (Me.ActivateSenderIDOperationCompleted Is Nothing) Then
            Me.ActivateSenderIDOperationCompleted = AddressOf Me.OnActivateSenderIDCompleted
        End If
        ' The one-element array must match the single parameter of ActivateSenderID.
        Me.InvokeAsync("ActivateSenderID", New Object() {SenderName}, Me.ActivateSenderIDOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnActivateSenderIDCompleted(ByVal e As Object)
        If (Not (Me.ActivateSenderIDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is forwarded so ActivateSenderIDCompletedEventArgs can hand the string reply
            ' to the subscriber.
            RaiseEvent ActivateSenderIDCompleted(Me, New ActivateSenderIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendBulkSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub SendBulkSMS(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String)
        ' SendBulkSMS takes exactly the same parameters as SendBulkSMSWithoutDelete. Only the
        ' operation name and SOAP action differ, so a wrong name string here would quietly call
        ' the other operation.
        Me.Invoke("SendBulkSMS", New Object(6) {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation})
    End Sub

    '''<remarks/>
    Public Overloads Sub SendBulkSMSAsync(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String)
        ' Forwards the seven SMS fields with a Nothing userState.
        Me.SendBulkSMSAsync(CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub SendBulkSMSAsync(ByVal CompanyID As Short, ByVal MobileDetail As String, ByVal AdminId As Double, ByVal TextMsg As String, ByVal sender As String, ByVal RelianceSenderNo As String, ByVal Salutation As String, ByVal userState As Object)
        If (Me.SendBulkSMSOperationCompleted Is Nothing) Then
            Me.SendBulkSMSOperationCompleted = AddressOf Me.OnSendBulkSMSCompleted
        End If
        ' Uses its own cached delegate, so completions raise SendBulkSMSCompleted and not the
        ' WithoutDelete event.
        Me.InvokeAsync("SendBulkSMS", New Object(6) {CompanyID, MobileDetail, AdminId, TextMsg, sender, RelianceSenderNo, Salutation}, Me.SendBulkSMSOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnSendBulkSMSCompleted(ByVal e As Object)
        If (Not (Me.SendBulkSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Subscribers get no delivery data, only whether the call failed or was cancelled.
            RaiseEvent SendBulkSMSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendPendingSMSNew", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub SendPendingSMSNew(ByVal CompanyID As Short, ByVal Place As Short)
        ' Two Short values give a bound of 1, the same shape as AddAllMails' array but with
        ' different types.
        Me.Invoke("SendPendingSMSNew", New Object(1) {CompanyID, Place})
    End Sub

    '''<remarks/>
    Public Overloads Sub SendPendingSMSNewAsync(ByVal CompanyID As Short, ByVal Place As Short)
        ' Forwards CompanyID and Place with a Nothing userState.
        Me.SendPendingSMSNewAsync(CompanyID, Place, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub SendPendingSMSNewAsync(ByVal CompanyID As Short, ByVal Place As Short, ByVal userState As Object)
        If (Me.SendPendingSMSNewOperationCompleted Is Nothing) Then
            Me.SendPendingSMSNewOperationCompleted = AddressOf Me.OnSendPendingSMSNewCompleted
        End If
        ' Keeps CompanyID before Place, matching the synchronous SendPendingSMSNew.
        Me.InvokeAsync("SendPendingSMSNew", New Object(1) {CompanyID, Place}, Me.SendPendingSMSNewOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnSendPendingSMSNewCompleted(ByVal e As Object)
        If (Not (Me.SendPendingSMSNewCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' No result is returned, so the event reports only completion status.
            RaiseEvent SendPendingSMSNewCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendPendingSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Sub SendPendingSMS(ByVal CompanyID As Short)
        ' New Object(0) declares an upper bound of 0, which gives exactly one slot for CompanyID.
        Me.Invoke("SendPendingSMS", New Object(0) {CompanyID})
    End Sub

    '''<remarks/>
    Public Overloads Sub SendPendingSMSAsync(ByVal CompanyID As Short)
        ' Starts SendPendingSMS with a Nothing userState.
        Me.SendPendingSMSAsync(CompanyID, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub SendPendingSMSAsync(ByVal CompanyID As Short, ByVal userState As Object)
        If (Me.SendPendingSMSOperationCompleted Is Nothing) Then
            Me.SendPendingSMSOperationCompleted = AddressOf Me.OnSendPendingSMSCompleted
        End If
        ' The single-slot array mirrors the one in the synchronous SendPendingSMS.
        Me.InvokeAsync("SendPendingSMS", New Object(0) {CompanyID}, Me.SendPendingSMSOperationCompleted, userState)
    End Sub

    '''<remarks/>
    Private Sub OnSendPendingSMSCompleted(ByVal e As Object)
        If (Not (Me.SendPendingSMSCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises SendPendingSMSCompleted with status only, since the operation returns
            ' nothing.
            RaiseEvent SendPendingSMSCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPendingSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function GetPendingSMS(ByVal CompanyID As Decimal) As Short
        ' Here CompanyID is a Decimal rather than a Short and is written as an XML decimal. A
        ' Short from a caller widens to Decimal implicitly, so no explicit conversion is needed.
        Dim results() As Object = Me.Invoke("GetPendingSMS", New Object() {CompanyID})
        ' The serializer yields a Short for the declared return type, and CType unboxes it.
        Return CType(results(0), Short)
    End Function

    '''<remarks/>
    Public Overloads Sub GetPendingSMSAsync(ByVal CompanyID As Decimal)
        ' Forwards CompanyID with a Nothing userState to the overload that takes a state object.
        Me.GetPendingSMSAsync(CompanyID, Nothing)
    End Sub

End Class

End Namespace
