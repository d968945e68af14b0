' Client-side SOAP proxy methods for SMS and report operations, added to Service1 and built on
' SoapHttpClientProtocol. Each operation comes as a blocking function and a pair of Async subs.
' The function passes a message name and an argument array to Invoke and casts the first returned
' value. The shorter Async sub forwards with Nothing as userState. The longer one binds a
' completion callback on first use, starts InvokeAsync, and later re-raises the result as a typed
' Completed event. A handler must be attached to that event by the time the call finishes, or the
' result is dropped. CancelAsync exposes cancellation, IsLocalFileSystemWebService tests a URL,
' and AuthHeader and SMSDetail are XML-mapped types.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CDBlock
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ' Each Async overload below uses its own <Operation>OperationCompleted field, declared in
        ' Service1.vb, which belongs to exactly that operation. It is created on first use and
        ' reused for every later call of that operation. If two operations shared one field, the
        ' handler assigned first would stay, and the second operation's completions would raise
        ' the wrong event.
        
        '''<remarks/>
        Public Overloads Sub GetPendingSMSAsync(ByVal CompanyID As Decimal, ByVal userState As Object)
            ' The delegate is created only while the field is still Nothing. Later calls reuse it
            ' instead of building a new delegate each time.
            If (Me.GetPendingSMSOperationCompleted Is Nothing) Then
                Me.GetPendingSMSOperationCompleted = AddressOf Me.OnGetPendingSMSOperationCompleted
            End If
            ' New Object(0) declares an upper bound of 0, so this array holds exactly one
            ' argument. InvokeAsync returns at once. The result comes back through
            ' GetPendingSMSOperationCompleted on the synchronization context captured when the call
            ' started; in Windows Forms that is the thread that called this method.
            Me.InvokeAsync("GetPendingSMS", New Object(0) {CompanyID}, Me.GetPendingSMSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished GetPendingSMS call, whether it succeeded, failed or was
        ''' cancelled. e arrives as Object because the callback follows the SendOrPostCallback
        ''' signature.
        ''' </summary>
        Private Sub OnGetPendingSMSOperationCompleted(ByVal e As Object)
            ' If nothing has subscribed to GetPendingSMSCompleted when the call ends, the result,
            ' including any error, is discarded without notice.
            If (Not (Me.GetPendingSMSCompletedEvent) Is Nothing) Then
                ' Results holds the response values in order, Error carries any exception from the
                ' call, and UserState is the object passed when the call started.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed through unchanged. Handlers read UserState to tell
                ' apart several calls that are in flight at once.
                RaiseEvent GetPendingSMSCompleted(Me, New GetPendingSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/newGetPendingSMS", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function newGetPendingSMS(ByVal CompanyID As Decimal, ByVal place As Short) As Short
            ' Invoke blocks until the response arrives and reports a failure by throwing, not by
            ' returning a value. The return value sits in the first slot of the array.
            Dim results() As Object = Me.Invoke("newGetPendingSMS", New Object() {CompanyID, place})
            ' Under Option Strict Off, CType converts the boxed value. If results(0) were Nothing,
            ' CType would give 0 instead of throwing.
            Return CType(results(0),Short)
        End Function
        
        '''<remarks/>
        Public Overloads Sub newGetPendingSMSAsync(ByVal CompanyID As Decimal, ByVal place As Short)
            ' Forwards with Nothing as userState, so handlers of newGetPendingSMSCompleted see
            ' UserState as Nothing and cannot tell concurrent calls apart.
            Me.newGetPendingSMSAsync(CompanyID, place, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub newGetPendingSMSAsync(ByVal CompanyID As Decimal, ByVal place As Short, ByVal userState As Object)
            If (Me.newGetPendingSMSOperationCompleted Is Nothing) Then
                Me.newGetPendingSMSOperationCompleted = AddressOf Me.OnnewGetPendingSMSOperationCompleted
            End If
            ' New Object(1) has an upper bound of 1, so it holds two slots. The arguments are
            ' matched to the operation's parameters by position, so CompanyID must come before
            ' place.
            Me.InvokeAsync("newGetPendingSMS", New Object(1) {CompanyID, place}, Me.newGetPendingSMSOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the GetPendingSMS callback, but bound to this operation's own event and
        ''' typed arguments.
        ''' </summary>
        Private Sub OnnewGetPendingSMSOperationCompleted(ByVal e As Object)
            ' Without a subscriber, the Short result of this call is lost.
            If (Not (Me.newGetPendingSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent newGetPendingSMSCompleted(Me, New newGetPendingSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSMSCredit", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSMSCredit(ByVal CompanyID As Short, ByVal CreditedValue As Double, ByVal CreditedBy As String) As Boolean
            ' CompanyID is a Short here, while the other operations take Decimal or Double. Under
            ' Option Strict Off, a caller passing an Integer such as 40000 gets an
            ' OverflowException at the call, before any request is sent.
            Dim results() As Object = Me.Invoke("UpdateSMSCredit", New Object() {CompanyID, CreditedValue, CreditedBy})
            ' A Nothing result would convert to False, the same value as a reported failure, so
            ' the two cannot be told apart from the return value alone.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateSMSCreditAsync(ByVal CompanyID As Short, ByVal CreditedValue As Double, ByVal CreditedBy As String)
            ' Passes Nothing as userState, so the completion event cannot be matched to this
            ' particular call.
            Me.UpdateSMSCreditAsync(CompanyID, CreditedValue, CreditedBy, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateSMSCreditAsync(ByVal CompanyID As Short, ByVal CreditedValue As Double, ByVal CreditedBy As String, ByVal userState As Object)
            If (Me.UpdateSMSCreditOperationCompleted Is Nothing) Then
                Me.UpdateSMSCreditOperationCompleted = AddressOf Me.OnUpdateSMSCreditOperationCompleted
            End If
            ' New Object() with no bound takes its size from the initializer, here three elements,
            ' in parameter order.
            Me.InvokeAsync("UpdateSMSCredit", New Object() {CompanyID, CreditedValue, CreditedBy}, Me.UpdateSMSCreditOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateSMSCreditCompleted only when a handler is attached at completion time.
        ''' </summary>
        Private Sub OnUpdateSMSCreditOperationCompleted(ByVal e As Object)
            If (Not (Me.UpdateSMSCreditCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSMSCreditCompleted(Me, New UpdateSMSCreditCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/newgetReportDateWise", RequestElementName:="newgetReportDateWise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="newgetReportDateWiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getReportDateWise(ByVal CompanyID As Double, ByVal Fromdate As Double, ByVal Todate As Double, ByVal Place As Short) As <System.Xml.Serialization.XmlElementAttribute("newgetReportDateWiseResult")> String
            ' The name given to Invoke is newgetReportDateWise, the request element name in the
            ' attribute, not the VB function name. The three-argument overload below sends
            ' getReportDateWise instead, so the two overloads reach different server operations.
            ' Fromdate and Todate are Doubles passed unchanged, with no date conversion done here.
            Dim results() As Object = Me.Invoke("newgetReportDateWise", New Object() {CompanyID, Fromdate, Todate, Place})
            ' A missing result becomes Nothing, so callers may receive Nothing as well as an empty
            ' string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getReportDateWiseAsync(ByVal CompanyID As Double, ByVal Fromdate As Double, ByVal Todate As Double, ByVal Place As Short)
            ' Forwards with Nothing as userState to the overload that starts the call.
            Me.getReportDateWiseAsync(CompanyID, Fromdate, Todate, Place, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getReportDateWiseAsync(ByVal CompanyID As Double, ByVal Fromdate As Double, ByVal Todate As Double, ByVal Place As Short, ByVal userState As Object)
            If (Me.getReportDateWiseOperationCompleted Is Nothing) Then
                Me.getReportDateWiseOperationCompleted = AddressOf Me.OngetReportDateWiseOperationCompleted
            End If
            ' Sends the same newgetReportDateWise message as the blocking version, with the four
            ' arguments in the same order.
            Me.InvokeAsync("newgetReportDateWise", New Object() {CompanyID, Fromdate, Todate, Place}, Me.getReportDateWiseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires getReportDateWiseCompleted. The three-argument overload reports through
        ''' getReportDateWise1Completed instead, so the two overloads never share an event.
        ''' </summary>
        Private Sub OngetReportDateWiseOperationCompleted(ByVal e As Object)
            If (Not (Me.getReportDateWiseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getReportDateWiseCompleted(Me, New getReportDateWiseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getReportDateWise", RequestElementName:="getReportDateWise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="getReportDateWiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="getReportDateWise1")>  _
        Public Function getReportDateWise(ByVal CompanyID As Double, ByVal Fromdate As Double, ByVal Todate As Double) As <System.Xml.Serialization.XmlElementAttribute("getReportDateWiseResult")> String
            ' Shares the VB name getReportDateWise with the four-argument overload. MessageName
            ' getReportDateWise1 gives it a distinct name for the protocol, and its Async methods,
            ' callback and event all carry the 1 suffix to match.
            Dim results() As Object = Me.Invoke("getReportDateWise", New Object() {CompanyID, Fromdate, Todate})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getReportDateWise1Async(ByVal CompanyID As Double, ByVal Fromdate As Double, ByVal Todate As Double)
            ' Forwards with Nothing as userState.
            Me.getReportDateWise1Async(CompanyID, Fromdate, Todate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getReportDateWise1Async(ByVal CompanyID As Double, ByVal Fromdate As Double, ByVal Todate As Double, ByVal userState As Object)
            If (Me.getReportDateWise1OperationCompleted Is Nothing) Then
                Me.getReportDateWise1OperationCompleted = AddressOf Me.OngetReportDateWise1OperationCompleted
            End If
            ' Uses the getReportDateWise message without Place, matching the blocking
            ' three-argument version.
            Me.InvokeAsync("getReportDateWise", New Object() {CompanyID, Fromdate, Todate}, Me.getReportDateWise1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a subscriber to getReportDateWise1Completed, the report string is discarded.
        ''' </summary>
        Private Sub OngetReportDateWise1OperationCompleted(ByVal e As Object)
            If (Not (Me.getReportDateWise1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getReportDateWise1Completed(Me, New getReportDateWise1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/newgetReportMobileNumberwise", RequestElementName:="newgetReportMobileNumberwise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="newgetReportMobileNumberwiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getReportMobileNumberwise(ByVal CompanyID As Double, ByVal MobileNumber As String, ByVal Place As Short) As <System.Xml.Serialization.XmlElementAttribute("newgetReportMobileNumberwiseResult")> String
            ' Sends the newgetReportMobileNumberwise message, which includes Place. The
            ' two-argument overload below sends oldgetReportMobileNumberwise, which does not.
            ' MobileNumber is passed as given, with no trimming or format check.
            Dim results() As Object = Me.Invoke("newgetReportMobileNumberwise", New Object() {CompanyID, MobileNumber, Place})
            ' Returns Nothing when no value comes back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getReportMobileNumberwiseAsync(ByVal CompanyID As Double, ByVal MobileNumber As String, ByVal Place As Short)
            ' Forwards with Nothing as userState.
            Me.getReportMobileNumberwiseAsync(CompanyID, MobileNumber, Place, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getReportMobileNumberwiseAsync(ByVal CompanyID As Double, ByVal MobileNumber As String, ByVal Place As Short, ByVal userState As Object)
            If (Me.getReportMobileNumberwiseOperationCompleted Is Nothing) Then
                Me.getReportMobileNumberwiseOperationCompleted = AddressOf Me.OngetReportMobileNumberwiseOperationCompleted
            End If
            ' Arguments follow the blocking overload's order: company, number, place.
            Me.InvokeAsync("newgetReportMobileNumberwise", New Object() {CompanyID, MobileNumber, Place}, Me.getReportMobileNumberwiseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getReportMobileNumberwiseCompleted only if a handler is attached when the call
        ''' finishes.
        ''' </summary>
        Private Sub OngetReportMobileNumberwiseOperationCompleted(ByVal e As Object)
            If (Not (Me.getReportMobileNumberwiseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getReportMobileNumberwiseCompleted(Me, New getReportMobileNumberwiseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/oldgetReportMobileNumberwise", RequestElementName:="oldgetReportMobileNumberwise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="oldgetReportMobileNumberwiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="getReportMobileNumberwise1")>  _
        Public Function getReportMobileNumberwise(ByVal CompanyID As Double, ByVal MobileNumber As String) As <System.Xml.Serialization.XmlElementAttribute("oldgetReportMobileNumberwiseResult")> String
            ' The MessageName getReportMobileNumberwise1 separates this overload from the
            ' three-argument one of the same VB name, and the matching Async members use the 1
            ' suffix.
            Dim results() As Object = Me.Invoke("oldgetReportMobileNumberwise", New Object() {CompanyID, MobileNumber})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getReportMobileNumberwise1Async(ByVal CompanyID As Double, ByVal MobileNumber As String)
            ' Forwards with Nothing as userState.
            Me.getReportMobileNumberwise1Async(CompanyID, MobileNumber, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getReportMobileNumberwise1Async(ByVal CompanyID As Double, ByVal MobileNumber As String, ByVal userState As Object)
            If (Me.getReportMobileNumberwise1OperationCompleted Is Nothing) Then
                Me.getReportMobileNumberwise1OperationCompleted = AddressOf Me.OngetReportMobileNumberwise1OperationCompleted
            End If
            ' Sends the old message with two arguments, the same as the blocking two-argument
            ' overload.
            Me.InvokeAsync("oldgetReportMobileNumberwise", New Object() {CompanyID, MobileNumber}, Me.getReportMobileNumberwise1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires getReportMobileNumberwise1Completed, which is separate from the three-argument
        ''' overload's event.
        ''' </summary>
        Private Sub OngetReportMobileNumberwise1OperationCompleted(ByVal e As Object)
            If (Not (Me.getReportMobileNumberwise1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getReportMobileNumberwise1Completed(Me, New getReportMobileNumberwise1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/newgetReportTextwise", RequestElementName:="newgetReportTextwise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="newgetReportTextwiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getReportTextwise(ByVal CompanyID As Double, ByVal Text As String, ByVal Place As Short) As <System.Xml.Serialization.XmlElementAttribute("newgetReportTextwiseResult")> String
            ' Sends newgetReportTextwise with Place. The two-argument overload sends
            ' oldgetReportTextwise. Text is passed unchanged.
            Dim results() As Object = Me.Invoke("newgetReportTextwise", New Object() {CompanyID, Text, Place})
            ' Returns Nothing when no value comes back.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getReportTextwiseAsync(ByVal CompanyID As Double, ByVal Text As String, ByVal Place As Short)
            ' Forwards with Nothing as userState.
            Me.getReportTextwiseAsync(CompanyID, Text, Place, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getReportTextwiseAsync(ByVal CompanyID As Double, ByVal Text As String, ByVal Place As Short, ByVal userState As Object)
            If (Me.getReportTextwiseOperationCompleted Is Nothing) Then
                Me.getReportTextwiseOperationCompleted = AddressOf Me.OngetReportTextwiseOperationCompleted
            End If
            ' Arguments go in signature order: company, text, place.
            Me.InvokeAsync("newgetReportTextwise", New Object() {CompanyID, Text, Place}, Me.getReportTextwiseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a subscriber to getReportTextwiseCompleted, the result is dropped.
        ''' </summary>
        Private Sub OngetReportTextwiseOperationCompleted(ByVal e As Object)
            If (Not (Me.getReportTextwiseCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getReportTextwiseCompleted(Me, New getReportTextwiseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/oldgetReportTextwise", RequestElementName:="oldgetReportTextwise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="oldgetReportTextwiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="getReportTextwise1")>  _
        Public Function getReportTextwise(ByVal CompanyID As Double, ByVal Text As String) As <System.Xml.Serialization.XmlElementAttribute("oldgetReportTextwiseResult")> String
            ' MessageName getReportTextwise1 separates this overload from the three-argument one
            ' of the same VB name. Its Async members carry the 1 suffix.
            Dim results() As Object = Me.Invoke("oldgetReportTextwise", New Object() {CompanyID, Text})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getReportTextwise1Async(ByVal CompanyID As Double, ByVal Text As String)
            ' Forwards with Nothing as userState.
            Me.getReportTextwise1Async(CompanyID, Text, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getReportTextwise1Async(ByVal CompanyID As Double, ByVal Text As String, ByVal userState As Object)
            If (Me.getReportTextwise1OperationCompleted Is Nothing) Then
                Me.getReportTextwise1OperationCompleted = AddressOf Me.OngetReportTextwise1OperationCompleted
            End If
            ' Two arguments, matching the blocking two-argument version.
            Me.InvokeAsync("oldgetReportTextwise", New Object() {CompanyID, Text}, Me.getReportTextwise1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Fires getReportTextwise1Completed, which is separate from the Place overload's event.
        ''' </summary>
        Private Sub OngetReportTextwise1OperationCompleted(ByVal e As Object)
            If (Not (Me.getReportTextwise1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getReportTextwise1Completed(Me, New getReportTextwise1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/newgetReportNamewise", RequestElementName:="newgetReportNamewise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="newgetReportNamewiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="getReportNameWise1")>  _
        Public Function getReportNameWise(ByVal CompanyID As Double, ByVal Name As String, ByVal Place As Short) As <System.Xml.Serialization.XmlElementAttribute("newgetReportNamewiseResult")> String
            ' Unlike the other report functions, this one has only the Place form, yet it still
            ' carries MessageName getReportNameWise1. Its Async members therefore use the 1 suffix
            ' while the message sent is newgetReportNamewise.
            Dim results() As Object = Me.Invoke("newgetReportNamewise", New Object() {CompanyID, Name, Place})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getReportNameWise1Async(ByVal CompanyID As Double, ByVal Name As String, ByVal Place As Short)
            ' Forwards with Nothing as userState.
            Me.getReportNameWise1Async(CompanyID, Name, Place, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getReportNameWise1Async(ByVal CompanyID As Double, ByVal Name As String, ByVal Place As Short, ByVal userState As Object)
            If (Me.getReportNameWise1OperationCompleted Is Nothing) Then
                Me.getReportNameWise1OperationCompleted = AddressOf Me.OngetReportNameWise1OperationCompleted
            End If
            ' Uses the same newgetReportNamewise message and argument order as the blocking
            ' function.
            Me.InvokeAsync("newgetReportNamewise", New Object() {CompanyID, Name, Place}, Me.getReportNameWise1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getReportNameWise1Completed only when a handler is attached at completion time.
        ''' </summary>
        Private Sub OngetReportNameWise1OperationCompleted(ByVal e As Object)
            If (Not (Me.getReportNameWise1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(e,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getReportNameWise1Completed(Me, New getReportNameWise1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base class's CancelAsync is protected. This public Shadows method forwards to it
            ' so code outside the class can cancel the pending call started with the same
            ' userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing url returns False without any parsing.
            If ((url Is Nothing) OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' New Uri accepts only an absolute URI. A relative or malformed string throws
            ' UriFormatException, which this function does not catch.
            Dim u As Uri = New Uri(url)
            If (u.Port >= 1024) Then
                If (String.Compare(u.Host,"localhost",System.StringComparison.OrdinalIgnoreCase) = 0) Then
                    Return True
                End If
            End If
            Return False
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://tempuri.org/", IsNullable:=false)>  _
    Public Class AuthHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Serialized as the UserName element inside the header element, with no check on its
        ''' content.
        ''' </summary>
        Private userNameField As String
        
        ''' <summary>
        ''' Stored and serialized as plain text, with no transformation in this class.
        ''' </summary>
        Private passwordField As String
        
        ''' <summary>
        ''' XmlAnyAttribute collects attributes on the header element that match no property when a
        ''' message is read, and writes them back when the header is serialized.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        '''<remarks/>
        Public Property UserName() As String
            Get
                Return Me.userNameField
            End Get
            Set
                Me.userNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SMSDetail
        
        ''' <summary>
        ''' The only field of SMSDetail. Its content is free text, and it is omitted from the XML
        ''' when left as Nothing.
        ''' </summary>
        Private mobiledetailField As String
        
        '''<remarks/>
        Public Property Mobiledetail() As String
            Get
                Return Me.mobiledetailField
            End Get
            Set
                Me.mobiledetailField = value
            End Set
        End Property
    End Class
End Namespace
