' Wraps remote SOAP operations as client-side calls: each operation has a blocking function that
' passes its arguments to the base protocol's Invoke and casts the first result back, and most
' also have an Async pair that starts the same request through InvokeAsync without blocking. An
' Async call's completion flows through a callback delegate cached per operation into a private
' handler, which repackages the framework's InvokeCompletedEventArgs as an operation-specific
' argument object and raises that operation's Completed event. The delegate fields, event backing
' fields and argument classes live across the partial class, so an operation's function, Async
' overloads, handler and event have to keep matching names to line up. Option Strict Off lets
' late-bound and narrowing conversions compile in this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CDBlock
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each Completed event is raised by its operation's completion handler. A subscriber
        ''' attached any time before the response arrives receives it, but if none is attached when
        ''' it arrives, the result is discarded.
        ''' </summary>
        Public Event CheckSrvNewCompleted As CheckSrvNewCompletedEventHandler
        
        Public Event CheckvalidityForTDCompleted As CheckvalidityForTDCompletedEventHandler
        
        Public Event updatevalidityForTDCompleted As updatevalidityForTDCompletedEventHandler
        
        Public Event CheckvalidityCompleted As CheckvalidityCompletedEventHandler
        
        Public Event CheckSrvCompleted As CheckSrvCompletedEventHandler
        
        Public Event CheckSrvGenCompleted As CheckSrvGenCompletedEventHandler
        
        Public Event GetMsgDetailCompleted As GetMsgDetailCompletedEventHandler
        
        Public Event GetVerDetailCompleted As GetVerDetailCompletedEventHandler
        
        Public Event GetPayDetailCompleted As GetPayDetailCompletedEventHandler
        
        Public Event GetPayDetailWebCompleted As GetPayDetailWebCompletedEventHandler
        
        Public Event GetSigCompleted As GetSigCompletedEventHandler
        
        Public Event GetSigFromByteCompleted As GetSigFromByteCompletedEventHandler
        
        Public Event GetCusIDCompleted As GetCusIDCompletedEventHandler
        
        Public Event ActivateFinSysLicCompleted As ActivateFinSysLicCompletedEventHandler
        
        Public Event CheckFinSysDSCStatusCompleted As CheckFinSysDSCStatusCompletedEventHandler
        
        Public Event CheckFinSysLicCompleted As CheckFinSysLicCompletedEventHandler
        
        Public Event GetServerCompleted As GetServerCompletedEventHandler
        
        Public Event SendAllMailCompleted As SendAllMailCompletedEventHandler
        
        Public Event SendAllMail_WithTableCompleted As SendAllMail_WithTableCompletedEventHandler
        
        Public Event AddAllMailsCompleted As AddAllMailsCompletedEventHandler
        
        Public Event getClientCompleted As getClientCompletedEventHandler
        
        Public Event InsertbVATFeedBackCompleted As InsertbVATFeedBackCompletedEventHandler
        
        Public Event InsertDemoFeedbackCompleted As InsertDemoFeedbackCompletedEventHandler
        
        Public Event getBalanceSMSCompleted As getBalanceSMSCompletedEventHandler
        
        Public Event newgetBalanceSMSCompleted As newgetBalanceSMSCompletedEventHandler
        
        Public Event SendBulkSMSWithoutDeleteCompleted As SendBulkSMSWithoutDeleteCompletedEventHandler
        
        Public Event SendBulkSMSWithoutDeletenewCompleted As SendBulkSMSWithoutDeletenewCompletedEventHandler
        
        Public Event ActivateSenderIDCompleted As ActivateSenderIDCompletedEventHandler
        
        Public Event SendBulkSMSCompleted As SendBulkSMSCompletedEventHandler
        
        Public Event SendPendingSMSNewCompleted As SendPendingSMSNewCompletedEventHandler
        
        Public Event SendPendingSMSCompleted As SendPendingSMSCompletedEventHandler
        
        Public Event GetPendingSMSCompleted As GetPendingSMSCompletedEventHandler
        
        Public Event newGetPendingSMSCompleted As newGetPendingSMSCompletedEventHandler
        
        Public Event UpdateSMSCreditCompleted As UpdateSMSCreditCompletedEventHandler
        
        Public Event getReportDateWiseCompleted As getReportDateWiseCompletedEventHandler
        
        Public Event getReportDateWise1Completed As getReportDateWise1CompletedEventHandler
        
        Public Event getReportMobileNumberwiseCompleted As getReportMobileNumberwiseCompletedEventHandler
        
        Public Event getReportMobileNumberwise1Completed As getReportMobileNumberwise1CompletedEventHandler
        
        Public Event getReportTextwiseCompleted As getReportTextwiseCompletedEventHandler
        
        Public Event getReportTextwise1Completed As getReportTextwise1CompletedEventHandler
        
        Public Event getReportNameWise1Completed As getReportNameWise1CompletedEventHandler
        
        ''' <summary>
        ''' The .NET name and the wire names differ here. The attribute sends the request as an
        ''' oldgetReportNamewise element with that SOAPAction and reads the return from
        ''' oldgetReportNamewiseResult. Renaming the function alone therefore leaves the remote call
        ''' unchanged, while editing the attribute changes it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/oldgetReportNamewise", RequestElementName:="oldgetReportNamewise", RequestNamespace:="http://tempuri.org/", ResponseElementName:="oldgetReportNamewiseResponse", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getReportNameWise(ByVal CompanyID As Double, ByVal Name As String) As <System.Xml.Serialization.XmlElementAttribute("oldgetReportNamewiseResult")> String
            ' Invoke finds this method's SOAP attributes by the name string, so the string must
            ' match the function name exactly. The argument array is serialized in parameter
            ' order, CompanyID first, then Name. A server fault surfaces here as an exception
            ' rather than as a return value.
            Dim results() As Object = Me.Invoke("getReportNameWise", New Object() {CompanyID, Name})
            ' results(0) holds the deserialized return element, and CType turns it into a String,
            ' so a nil result comes back as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so concurrent getReportNameWise calls made through
        ''' this overload cannot be told apart in the Completed event.
        ''' </summary>
        Public Overloads Sub getReportNameWiseAsync(ByVal CompanyID As Double, ByVal Name As String)
            Me.getReportNameWiseAsync(CompanyID, Name, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back untouched as the event's UserState, letting a caller match each
        ''' response to its request when several are in flight.
        ''' </summary>
        Public Overloads Sub getReportNameWiseAsync(ByVal CompanyID As Double, ByVal Name As String, ByVal userState As Object)
            ' The callback delegate is created on first use and cached in the field, so every
            ' later call reuses the same instance.
            If (Me.getReportNameWiseOperationCompleted Is Nothing) Then
                Me.getReportNameWiseOperationCompleted = AddressOf Me.OngetReportNameWiseOperationCompleted
            End If
            ' InvokeAsync returns at once. When the response arrives, the callback is posted
            ' through the synchronization context captured at this call, so in a UI application
            ' the handler runs on the calling thread.
            Me.InvokeAsync("getReportNameWise", New Object() {CompanyID, Name}, Me.getReportNameWiseOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync passes an InvokeCompletedEventArgs here as a plain Object, and the cast
        ''' below relies on that.
        ''' </summary>
        Private Sub OngetReportNameWiseOperationCompleted(ByVal arg As Object)
            ' getReportNameWiseCompletedEvent is the backing field Visual Basic generates for the
            ' event. It is Nothing when no handler is attached, and skipping the work then avoids
            ' building arguments nobody reads.
            If (Not (Me.getReportNameWiseCompletedEvent) Is Nothing) Then
                ' Results carries the return values in the same order as the blocking call's
                ' array. Error holds any fault or transport exception instead of throwing it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four parts pass unchanged into the typed arguments, so a cancelled or failed
                ' call still raises the event, and handlers have to check Error and Cancelled
                ' before trusting the result.
                RaiseEvent getReportNameWiseCompleted(Me, New getReportNameWiseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute sets no element names here, unlike the report call, so the request and
        ''' response elements take their default names from the method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsValidUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsValidUser(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String) As Double
            ' The three arguments are sent in order. CompanyID is a Short, so callers must narrow
            ' any wider numeric ID before calling.
            Dim results() As Object = Me.Invoke("IsValidUser", New Object() {CompanyID, AdminUserName, AdminPassword})
            ' The validation outcome arrives as a Double whose meaning the server decides; CType
            ' only unboxes the deserialized number.
            Return CType(results(0),Double)
        End Function
        
        ''' <summary>
        ''' Forwards to the four-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub IsValidUserAsync(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String)
            Me.IsValidUserAsync(CompanyID, AdminUserName, AdminPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-delegate and InvokeAsync sequence as the report call. The
        ''' credentials are captured in the argument array at call time.
        ''' </summary>
        Public Overloads Sub IsValidUserAsync(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String, ByVal userState As Object)
            If (Me.IsValidUserOperationCompleted Is Nothing) Then
                Me.IsValidUserOperationCompleted = AddressOf Me.OnIsValidUserOperationCompleted
            End If
            Me.InvokeAsync("IsValidUser", New Object() {CompanyID, AdminUserName, AdminPassword}, Me.IsValidUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Mirrors the report handler: with no listener on IsValidUserCompleted, the response is
        ''' dropped silently, including any error it carries.
        ''' </summary>
        Private Sub OnIsValidUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsValidUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsValidUserCompleted(Me, New IsValidUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has the same parameters and return type as IsValidUser but a different SOAPAction, which
        ''' is what routes the request to a different server operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IsValidUserDVAT", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsValidUserDVAT(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String) As Double
            ' Sent with the same three-argument order as IsValidUser.
            Dim results() As Object = Me.Invoke("IsValidUserDVAT", New Object() {CompanyID, AdminUserName, AdminPassword})
            Return CType(results(0),Double)
        End Function
        
        Public Overloads Sub IsValidUserDVATAsync(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String)
            Me.IsValidUserDVATAsync(CompanyID, AdminUserName, AdminPassword, Nothing)
        End Sub
        
        Public Overloads Sub IsValidUserDVATAsync(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String, ByVal userState As Object)
            If (Me.IsValidUserDVATOperationCompleted Is Nothing) Then
                Me.IsValidUserDVATOperationCompleted = AddressOf Me.OnIsValidUserDVATOperationCompleted
            End If
            Me.InvokeAsync("IsValidUserDVAT", New Object() {CompanyID, AdminUserName, AdminPassword}, Me.IsValidUserDVATOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsValidUserDVATOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsValidUserDVATCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsValidUserDVATCompleted(Me, New IsValidUserDVATCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends the credential check with a fourth Short argument, Place, which travels as the
        ''' last element of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/NewIsValidUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NewIsValidUser(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String, ByVal Place As Short) As Double
            ' Invoke maps array positions to parameters, so Place has to stay fourth here and in
            ' the signature.
            Dim results() As Object = Me.Invoke("NewIsValidUser", New Object() {CompanyID, AdminUserName, AdminPassword, Place})
            Return CType(results(0),Double)
        End Function
        
        ''' <summary>
        ''' Forwards to the five-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub NewIsValidUserAsync(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String, ByVal Place As Short)
            Me.NewIsValidUserAsync(CompanyID, AdminUserName, AdminPassword, Place, Nothing)
        End Sub
        
        Public Overloads Sub NewIsValidUserAsync(ByVal CompanyID As Short, ByVal AdminUserName As String, ByVal AdminPassword As String, ByVal Place As Short, ByVal userState As Object)
            If (Me.NewIsValidUserOperationCompleted Is Nothing) Then
                Me.NewIsValidUserOperationCompleted = AddressOf Me.OnNewIsValidUserOperationCompleted
            End If
            ' The four values are copied into a new array for each call, so the request reflects
            ' the arguments as they were at this moment.
            Me.InvokeAsync("NewIsValidUser", New Object() {CompanyID, AdminUserName, AdminPassword, Place}, Me.NewIsValidUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises NewIsValidUserCompleted only when a handler is attached, wrapping all four
        ''' completion parts in the typed arguments.
        ''' </summary>
        Private Sub OnNewIsValidUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.NewIsValidUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NewIsValidUserCompleted(Me, New NewIsValidUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters and returns a DataSet. The serializer rebuilds both its schema and
        ''' its rows on the client from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getEventCalander", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getEventCalander() As System.Data.DataSet
            ' New Object(-1) {} is a zero-element array, since -1 is the upper bound, matching the
            ' parameterless method.
            Dim results() As Object = Me.Invoke("getEventCalander", New Object(-1) {})
            ' Each call deserializes a fresh DataSet, so a caller can modify one result without
            ' affecting the results of other calls.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub getEventCalanderAsync()
            Me.getEventCalanderAsync(Nothing)
        End Sub
        
        Public Overloads Sub getEventCalanderAsync(ByVal userState As Object)
            If (Me.getEventCalanderOperationCompleted Is Nothing) Then
                Me.getEventCalanderOperationCompleted = AddressOf Me.OngetEventCalanderOperationCompleted
            End If
            ' The async path sends the same empty array, and on completion the DataSet sits in the
            ' first element of Results.
            Me.InvokeAsync("getEventCalander", New Object(-1) {}, Me.getEventCalanderOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips building the typed arguments when no handler is attached to
        ''' getEventCalanderCompleted.
        ''' </summary>
        Private Sub OngetEventCalanderOperationCompleted(ByVal arg As Object)
            If (Not (Me.getEventCalanderCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getEventCalanderCompleted(Me, New getEventCalanderCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Is a parameterless operation like getEventCalander but with its own SOAPAction,
        ''' returning a separately built DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getEventMaster", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getEventMaster() As System.Data.DataSet
            ' Sends an empty argument array because the operation takes no parameters.
            Dim results() As Object = Me.Invoke("getEventMaster", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub getEventMasterAsync()
            Me.getEventMasterAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses one cached delegate across calls, created on the first call.
        ''' </summary>
        Public Overloads Sub getEventMasterAsync(ByVal userState As Object)
            If (Me.getEventMasterOperationCompleted Is Nothing) Then
                Me.getEventMasterOperationCompleted = AddressOf Me.OngetEventMasterOperationCompleted
            End If
            Me.InvokeAsync("getEventMaster", New Object(-1) {}, Me.getEventMasterOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Discards the response when no handler is attached to getEventMasterCompleted.
        ''' </summary>
        Private Sub OngetEventMasterOperationCompleted(ByVal arg As Object)
            If (Not (Me.getEventMasterCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getEventMasterCompleted(Me, New getEventMasterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SoapHeader attribute names the class member AuthHeaderValue, whose current value is
        ''' serialized into the SOAP header of each ActivateSMSServiceDealer request, so it has to
        ''' be set before calling for the header to carry anything. No other operation here sends a
        ''' header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateSMSServiceDealer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateSMSServiceDealer(ByVal ContactName As String, ByVal CompanyName As String, ByVal Address As String, ByVal City As String, ByVal State As String, ByVal PinCode As String, ByVal Ph1 As String, ByVal Ph2 As String, ByVal Mobile As String, ByVal Email As String, ByVal ProductFrom As String, ByVal CDKey1 As String, ByVal CDKey2 As String, ByVal CDKey3 As String) As Integer
            ' The fourteen strings are sent in parameter order, from ContactName through the three
            ' CDKey values. Swapping two same-typed arguments compiles but sends the wrong data,
            ' so this array and the signature must stay in the same order.
            Dim results() As Object = Me.Invoke("ActivateSMSServiceDealer", New Object() {ContactName, CompanyName, Address, City, State, PinCode, Ph1, Ph2, Mobile, Email, ProductFrom, CDKey1, CDKey2, CDKey3})
            ' The Integer result is unboxed from results(0); its meaning is set by the server.
            Return CType(results(0),Integer)
        End Function
        
    End Class
    
End Namespace
