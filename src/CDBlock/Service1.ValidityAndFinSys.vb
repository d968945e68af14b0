' Sends each call of a remote SOAP service over HTTP and returns the reply, offering every web
' method in three forms: a blocking call through Invoke, two Async overloads through InvokeAsync,
' and a private callback that turns the finished call into a typed Completed event. Arguments go
' into an Object array in the declared parameter order. They travel as document/literal wrapped
' SOAP, and results(0) is cast back to the declared return type. Every web method except
' SendAllMail carries the header held in AuthHeaderValue, so that member has to be set before
' those calls. Each operation's callback delegate is created on its first async use and then
' shared by all later async calls of that operation on this instance.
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
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/updatevalidityForTD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function updatevalidityForTD(ByVal pNO As String, ByVal AssName As String) As Object
            ' Invoke looks up the web method's metadata by name on this class and serialises the
            ' array in parameter order. It blocks until the reply arrives, and a SOAP fault or
            ' HTTP failure reaches the caller as an exception rather than as a return value.
            Dim results() As Object = Me.Invoke("updatevalidityForTD", New Object() {pNO, AssName})
            ' The response element is untyped, so results(0) holds whatever the XmlSerializer
            ' built from it. It is returned as it is, and callers must test the runtime type
            ' before using the value.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub updatevalidityForTDAsync(ByVal pNO As String, ByVal AssName As String)
            ' With Nothing as userState, the Completed event reports UserState as Nothing, so
            ' handlers cannot tell apart overlapping calls of this operation that were started
            ' this way.
            Me.updatevalidityForTDAsync(pNO, AssName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub updatevalidityForTDAsync(ByVal pNO As String, ByVal AssName As String, ByVal userState As Object)
            ' The delegate is built on the first async call and cached in the field, so every
            ' later call reuses the same instance instead of allocating a new one.
            If (Me.updatevalidityForTDOperationCompleted Is Nothing) Then
                Me.updatevalidityForTDOperationCompleted = AddressOf Me.OnupdatevalidityForTDOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback runs later, when the reply, an error or a
            ' cancellation arrives, on the synchronization context captured when the call started
            ' (for example a forms UI thread).
            Me.InvokeAsync("updatevalidityForTD", New Object() {pNO, AssName}, Me.updatevalidityForTDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs that InvokeAsync hands to the callback and
        ''' republishes its contents as this operation's own event.
        ''' </summary>
        Private Sub OnupdatevalidityForTDOperationCompleted(ByVal arg As Object)
            ' The hidden ...Event backing field is Nothing while no handler is attached. In that
            ' case the result, including any error, is dropped without notice.
            If (Not (Me.updatevalidityForTDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed on unchanged, so a handler has to
                ' check Error and Cancelled before it reads the result.
                RaiseEvent updatevalidityForTDCompleted(Me, New updatevalidityForTDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Checkvalidity", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Checkvalidity(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal Key() As Byte) As Object
            ' Key is written as base64 text because of the base64Binary data type on the
            ' parameter. For example, 3 bytes become 4 characters and 4 bytes become 8 with
            ' padding.
            Dim results() As Object = Me.Invoke("Checkvalidity", New Object() {Key})
            ' No cast is applied, so this method cannot raise an InvalidCastException. Any type
            ' check is left to the caller.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckvalidityAsync(ByVal Key() As Byte)
            ' Delegates to the full overload with no user state, so every such call shares a
            ' UserState of Nothing in the completion event.
            Me.CheckvalidityAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckvalidityAsync(ByVal Key() As Byte, ByVal userState As Object)
            ' The delegate is created lazily, which keeps instances that never call
            ' CheckvalidityAsync from building it.
            If (Me.CheckvalidityOperationCompleted Is Nothing) Then
                Me.CheckvalidityOperationCompleted = AddressOf Me.OnCheckvalidityOperationCompleted
            End If
            ' Key becomes the only element of the argument list, matching the single parameter of
            ' Checkvalidity. The serializer reads element 0 as that parameter.
            Me.InvokeAsync("Checkvalidity", New Object() {Key}, Me.CheckvalidityOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckvalidityOperationCompleted(ByVal arg As Object)
            ' Completions are discarded when nobody has subscribed to CheckvalidityCompleted, so a
            ' caller that needs the reply has to attach the handler before starting the call.
            If (Not (Me.CheckvalidityCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, not a cast value, goes into the event args, so any conversion
                ' of the reply happens inside the event args type.
                RaiseEvent CheckvalidityCompleted(Me, New CheckvalidityCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSrv", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSrv(ByVal Key As String) As String
            ' The single Key string is sent as the only child of the wrapper element.
            Dim results() As Object = Me.Invoke("CheckSrv", New Object() {Key})
            ' A missing or nil string element comes back as Nothing, and CType passes Nothing
            ' through unchanged, so callers must be ready for Nothing as well as text.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckSrvAsync(ByVal Key As String)
            ' Same pattern as the other short overloads: forwards with a userState of Nothing.
            Me.CheckSrvAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckSrvAsync(ByVal Key As String, ByVal userState As Object)
            ' The field is only ever assigned here and only when it is still Nothing, so the
            ' callback target stays fixed for the life of the instance.
            If (Me.CheckSrvOperationCompleted Is Nothing) Then
                Me.CheckSrvOperationCompleted = AddressOf Me.OnCheckSrvOperationCompleted
            End If
            ' The operation name string has to match the Function name exactly. Invoke and
            ' InvokeAsync use it to find the attribute metadata on this class.
            Me.InvokeAsync("CheckSrv", New Object() {Key}, Me.CheckSrvOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished CheckSrvAsync call, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnCheckSrvOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckSrvCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' CheckSrvCompletedEventArgs receives the raw Results array. Reading its result
                ' while Error is set is up to that type.
                RaiseEvent CheckSrvCompleted(Me, New CheckSrvCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckSrvGen", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSrvGen(ByVal Key As String) As String
            ' Same wire shape as CheckSrv, with only the action and method name differing, so
            ' swapping the two in calling code would still compile.
            Dim results() As Object = Me.Invoke("CheckSrvGen", New Object() {Key})
            ' As with CheckSrv, a nil reply yields Nothing rather than an exception.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckSrvGenAsync(ByVal Key As String)
            ' Forwards with no user state.
            Me.CheckSrvGenAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckSrvGenAsync(ByVal Key As String, ByVal userState As Object)
            ' Lazily creates the shared completion delegate for CheckSrvGen.
            If (Me.CheckSrvGenOperationCompleted Is Nothing) Then
                Me.CheckSrvGenOperationCompleted = AddressOf Me.OnCheckSrvGenOperationCompleted
            End If
            ' Starts the request without blocking, and the result surfaces only through
            ' CheckSrvGenCompleted.
            Me.InvokeAsync("CheckSrvGen", New Object() {Key}, Me.CheckSrvGenOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckSrvGenOperationCompleted(ByVal arg As Object)
            ' No subscribers means the reply and any error are discarded.
            If (Not (Me.CheckSrvGenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw completion data on to the typed event.
                RaiseEvent CheckSrvGenCompleted(Me, New CheckSrvGenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMsgDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMsgDetail(ByVal str() As String) As Boolean
            ' The String array is written as one wrapper element with one child per entry, in
            ' array order. For example, three entries produce three child elements under the str
            ' element.
            Dim results() As Object = Me.Invoke("GetMsgDetail", New Object() {str})
            ' With Option Strict Off, CType of Nothing to Boolean yields False, so a reply that
            ' deserialises to Nothing reads the same as a false answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMsgDetailAsync(ByVal str() As String)
            ' Forwards the array and a userState of Nothing to the full overload.
            Me.GetMsgDetailAsync(str, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMsgDetailAsync(ByVal str() As String, ByVal userState As Object)
            ' The completion delegate is created once and then reused by every GetMsgDetailAsync
            ' call.
            If (Me.GetMsgDetailOperationCompleted Is Nothing) Then
                Me.GetMsgDetailOperationCompleted = AddressOf Me.OnGetMsgDetailOperationCompleted
            End If
            ' The array is wrapped inside an Object array. Passing str directly would make its
            ' entries look like separate arguments, since a String array widens to Object().
            Me.InvokeAsync("GetMsgDetail", New Object() {str}, Me.GetMsgDetailOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMsgDetailOperationCompleted(ByVal arg As Object)
            ' The result is dropped when no handler is attached to GetMsgDetailCompleted.
            If (Not (Me.GetMsgDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event with the unchanged error, cancel flag and user
                ' state.
                RaiseEvent GetMsgDetailCompleted(Me, New GetMsgDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVerDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerDetail(ByVal str As String) As Boolean
            ' Sends one string and expects a Boolean element in the reply.
            Dim results() As Object = Me.Invoke("GetVerDetail", New Object() {str})
            ' The same Nothing-to-False rule as GetMsgDetail applies here.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerDetailAsync(ByVal str As String)
            ' Forwards with no user state.
            Me.GetVerDetailAsync(str, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerDetailAsync(ByVal str As String, ByVal userState As Object)
            ' Creates the shared callback on first use.
            If (Me.GetVerDetailOperationCompleted Is Nothing) Then
                Me.GetVerDetailOperationCompleted = AddressOf Me.OnGetVerDetailOperationCompleted
            End If
            ' Non-blocking variant, with the outcome reported through GetVerDetailCompleted.
            Me.InvokeAsync("GetVerDetail", New Object() {str}, Me.GetVerDetailOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerDetailOperationCompleted(ByVal arg As Object)
            ' Does nothing when no handler is attached, so errors from this call can go unnoticed.
            If (Not (Me.GetVerDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in GetVerDetailCompletedEventArgs.
                RaiseEvent GetVerDetailCompleted(Me, New GetVerDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPayDetail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPayDetail(ByVal str As String) As Boolean
            ' Same request and reply shape as GetVerDetail: one string in, one Boolean out.
            Dim results() As Object = Me.Invoke("GetPayDetail", New Object() {str})
            ' The Boolean cast turns a Nothing result into False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPayDetailAsync(ByVal str As String)
            ' Forwards with a userState of Nothing.
            Me.GetPayDetailAsync(str, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPayDetailAsync(ByVal str As String, ByVal userState As Object)
            ' The delegate field is set once and reused.
            If (Me.GetPayDetailOperationCompleted Is Nothing) Then
                Me.GetPayDetailOperationCompleted = AddressOf Me.OnGetPayDetailOperationCompleted
            End If
            ' The result arrives only through GetPayDetailCompleted.
            Me.InvokeAsync("GetPayDetail", New Object() {str}, Me.GetPayDetailOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPayDetailOperationCompleted(ByVal arg As Object)
            ' No handler, no notification.
            If (Not (Me.GetPayDetailCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetPayDetailCompleted with the raw results.
                RaiseEvent GetPayDetailCompleted(Me, New GetPayDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPayDetailWeb", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPayDetailWeb(ByVal str As String) As Boolean
            ' Differs from GetPayDetail only in the action and method name, so both reach the
            ' service with identical bodies apart from the wrapper element name.
            Dim results() As Object = Me.Invoke("GetPayDetailWeb", New Object() {str})
            ' A Nothing result reads as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPayDetailWebAsync(ByVal str As String)
            ' Forwards with no user state.
            Me.GetPayDetailWebAsync(str, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPayDetailWebAsync(ByVal str As String, ByVal userState As Object)
            ' Creates the callback delegate on first use.
            If (Me.GetPayDetailWebOperationCompleted Is Nothing) Then
                Me.GetPayDetailWebOperationCompleted = AddressOf Me.OnGetPayDetailWebOperationCompleted
            End If
            ' Starts the call, with the reply delivered through GetPayDetailWebCompleted.
            Me.InvokeAsync("GetPayDetailWeb", New Object() {str}, Me.GetPayDetailWebOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPayDetailWebOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed.
            If (Not (Me.GetPayDetailWebCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes results, error, cancel flag and state on unchanged.
                RaiseEvent GetPayDetailWebCompleted(Me, New GetPayDetailWebCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSig", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSig(ByVal str As String, ByVal PrintDate As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' PrintDate is sent as plain text, not as a date type, so its format is whatever the
            ' caller produced. The two strings go in the order str, PrintDate.
            Dim results() As Object = Me.Invoke("GetSig", New Object() {str, PrintDate})
            ' CType only re-types the byte array the serializer decoded from base64, and a Nothing
            ' reply stays Nothing.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSigAsync(ByVal str As String, ByVal PrintDate As String)
            ' Forwards both arguments with a userState of Nothing.
            Me.GetSigAsync(str, PrintDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSigAsync(ByVal str As String, ByVal PrintDate As String, ByVal userState As Object)
            ' Creates the GetSig callback once per instance.
            If (Me.GetSigOperationCompleted Is Nothing) Then
                Me.GetSigOperationCompleted = AddressOf Me.OnGetSigOperationCompleted
            End If
            ' The argument order in the array has to stay str then PrintDate to match the
            ' parameter list.
            Me.InvokeAsync("GetSig", New Object() {str, PrintDate}, Me.GetSigOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSigOperationCompleted(ByVal arg As Object)
            ' Completions are discarded without subscribers.
            If (Not (Me.GetSigCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetSigCompleted with the raw Results array, and any conversion to bytes
                ' is left to the event args type.
                RaiseEvent GetSigCompleted(Me, New GetSigCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSigFromByte", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSigFromByte(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal byt() As Byte, ByVal PrintDate As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Both the byt argument and the reply travel as base64 text, so payloads grow by about
            ' a third on the wire in each direction.
            Dim results() As Object = Me.Invoke("GetSigFromByte", New Object() {byt, PrintDate})
            ' Returns the decoded byte array, or Nothing if the reply element was nil.
            Return CType(results(0),Byte())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetSigFromByteAsync(ByVal byt() As Byte, ByVal PrintDate As String)
            ' Forwards with no user state.
            Me.GetSigFromByteAsync(byt, PrintDate, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetSigFromByteAsync(ByVal byt() As Byte, ByVal PrintDate As String, ByVal userState As Object)
            ' Creates the shared callback on first use.
            If (Me.GetSigFromByteOperationCompleted Is Nothing) Then
                Me.GetSigFromByteOperationCompleted = AddressOf Me.OnGetSigFromByteOperationCompleted
            End If
            ' The byte array is the first element and the date string the second, matching the
            ' signature.
            Me.InvokeAsync("GetSigFromByte", New Object() {byt, PrintDate}, Me.GetSigFromByteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSigFromByteOperationCompleted(ByVal arg As Object)
            ' Result is dropped if no handler is attached.
            If (Not (Me.GetSigFromByteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetSigFromByteCompleted with the completion data.
                RaiseEvent GetSigFromByteCompleted(Me, New GetSigFromByteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCusID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCusID(ByVal Key As String) As String
            ' Sends one key string and expects a string back.
            Dim results() As Object = Me.Invoke("GetCusID", New Object() {Key})
            ' A nil reply becomes Nothing, not an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCusIDAsync(ByVal Key As String)
            ' Forwards with a userState of Nothing.
            Me.GetCusIDAsync(Key, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCusIDAsync(ByVal Key As String, ByVal userState As Object)
            ' Creates the callback once.
            If (Me.GetCusIDOperationCompleted Is Nothing) Then
                Me.GetCusIDOperationCompleted = AddressOf Me.OnGetCusIDOperationCompleted
            End If
            ' The reply arrives only through GetCusIDCompleted.
            Me.InvokeAsync("GetCusID", New Object() {Key}, Me.GetCusIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCusIDOperationCompleted(ByVal arg As Object)
            ' Nothing happens without subscribers.
            If (Not (Me.GetCusIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps and raises the completion data.
                RaiseEvent GetCusIDCompleted(Me, New GetCusIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateFinSysLic", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateFinSysLic(ByVal ComName As String, ByVal DSCType As Integer, ByVal AUName As String, ByVal AUPAN As String) As Boolean
            ' The four values are sent in signature order, and DSCType is written as an integer
            ' element. For example, DSCType 2 becomes a DSCType element with the text 2.
            Dim results() As Object = Me.Invoke("ActivateFinSysLic", New Object() {ComName, DSCType, AUName, AUPAN})
            ' A Nothing result is read as False under CType.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ActivateFinSysLicAsync(ByVal ComName As String, ByVal DSCType As Integer, ByVal AUName As String, ByVal AUPAN As String)
            ' Forwards all four arguments with no user state.
            Me.ActivateFinSysLicAsync(ComName, DSCType, AUName, AUPAN, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActivateFinSysLicAsync(ByVal ComName As String, ByVal DSCType As Integer, ByVal AUName As String, ByVal AUPAN As String, ByVal userState As Object)
            ' Creates the callback delegate on first use.
            If (Me.ActivateFinSysLicOperationCompleted Is Nothing) Then
                Me.ActivateFinSysLicOperationCompleted = AddressOf Me.OnActivateFinSysLicOperationCompleted
            End If
            ' The array order has to track the parameter order ComName, DSCType, AUName, AUPAN.
            Me.InvokeAsync("ActivateFinSysLic", New Object() {ComName, DSCType, AUName, AUPAN}, Me.ActivateFinSysLicOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateFinSysLicOperationCompleted(ByVal arg As Object)
            ' The result is discarded when ActivateFinSysLicCompleted has no handlers.
            If (Not (Me.ActivateFinSysLicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with unchanged error and cancel information.
                RaiseEvent ActivateFinSysLicCompleted(Me, New ActivateFinSysLicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckFinSysDSCStatus", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckFinSysDSCStatus(ByVal AuthName As String, ByVal DSCType As Integer) As Boolean
            ' Sends the name and the integer type in that order.
            Dim results() As Object = Me.Invoke("CheckFinSysDSCStatus", New Object() {AuthName, DSCType})
            ' False is returned both for a false reply and for a reply that deserialises to
            ' Nothing.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckFinSysDSCStatusAsync(ByVal AuthName As String, ByVal DSCType As Integer)
            ' Forwards with a userState of Nothing.
            Me.CheckFinSysDSCStatusAsync(AuthName, DSCType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckFinSysDSCStatusAsync(ByVal AuthName As String, ByVal DSCType As Integer, ByVal userState As Object)
            ' Creates the callback once per instance.
            If (Me.CheckFinSysDSCStatusOperationCompleted Is Nothing) Then
                Me.CheckFinSysDSCStatusOperationCompleted = AddressOf Me.OnCheckFinSysDSCStatusOperationCompleted
            End If
            ' The outcome arrives only through CheckFinSysDSCStatusCompleted.
            Me.InvokeAsync("CheckFinSysDSCStatus", New Object() {AuthName, DSCType}, Me.CheckFinSysDSCStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckFinSysDSCStatusOperationCompleted(ByVal arg As Object)
            ' No handler means no notification.
            If (Not (Me.CheckFinSysDSCStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in the typed event args.
                RaiseEvent CheckFinSysDSCStatusCompleted(Me, New CheckFinSysDSCStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckFinSysLic", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckFinSysLic(ByVal ComName As String, ByVal auPan As String) As Boolean
            ' Sends ComName and auPan in that order and expects a Boolean.
            Dim results() As Object = Me.Invoke("CheckFinSysLic", New Object() {ComName, auPan})
            ' A Nothing result becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckFinSysLicAsync(ByVal ComName As String, ByVal auPan As String)
            ' Forwards with no user state.
            Me.CheckFinSysLicAsync(ComName, auPan, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckFinSysLicAsync(ByVal ComName As String, ByVal auPan As String, ByVal userState As Object)
            ' Creates the shared callback on first use.
            If (Me.CheckFinSysLicOperationCompleted Is Nothing) Then
                Me.CheckFinSysLicOperationCompleted = AddressOf Me.OnCheckFinSysLicOperationCompleted
            End If
            ' The reply arrives only through CheckFinSysLicCompleted.
            Me.InvokeAsync("CheckFinSysLic", New Object() {ComName, auPan}, Me.CheckFinSysLicOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckFinSysLicOperationCompleted(ByVal arg As Object)
            ' Completions are dropped without subscribers.
            If (Not (Me.CheckFinSysLicCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the raw results.
                RaiseEvent CheckFinSysLicCompleted(Me, New CheckFinSysLicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetServer", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetServer() As Integer
            ' New Object(-1) {} is an array with upper bound -1, that is zero elements, so the
            ' request body is just the empty wrapper element.
            Dim results() As Object = Me.Invoke("GetServer", New Object(-1) {})
            ' CType of Nothing to Integer yields 0, so a missing reply value is indistinguishable
            ' from a real 0.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetServerAsync()
            ' Forwards with a userState of Nothing.
            Me.GetServerAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetServerAsync(ByVal userState As Object)
            ' Creates the callback delegate once.
            If (Me.GetServerOperationCompleted Is Nothing) Then
                Me.GetServerOperationCompleted = AddressOf Me.OnGetServerOperationCompleted
            End If
            ' An empty argument array is also used for the async form, since GetServer takes no
            ' parameters.
            Me.InvokeAsync("GetServer", New Object(-1) {}, Me.GetServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetServerOperationCompleted(ByVal arg As Object)
            ' The result is discarded without handlers.
            If (Not (Me.GetServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises GetServerCompleted with the raw results.
                RaiseEvent GetServerCompleted(Me, New GetServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SendAllMail", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub SendAllMail(ByVal DS As System.Data.DataSet, ByVal Subject As String, ByVal Body As String)
            ' No SoapHeader attribute is present, so AuthHeaderValue is not sent with this call
            ' even when set. The Invoke result is ignored, because the method returns nothing and
            ' only faults reach the caller.
            Me.Invoke("SendAllMail", New Object() {DS, Subject, Body})
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendAllMailAsync(ByVal DS As System.Data.DataSet, ByVal Subject As String, ByVal Body As String)
            ' Forwards the data set, subject and body with no user state.
            Me.SendAllMailAsync(DS, Subject, Body, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SendAllMailAsync(ByVal DS As System.Data.DataSet, ByVal Subject As String, ByVal Body As String, ByVal userState As Object)
            If (Me.SendAllMailOperationCompleted Is Nothing) Then
                ' Completion is routed to OnSendAllMailCompleted, named differently from the other
                ' operations' callbacks.
                Me.SendAllMailOperationCompleted = AddressOf Me.OnSendAllMailCompleted
            End If
            ' The DataSet is serialised as an element inside the request alongside the two
            ' strings, in the order DS, Subject, Body.
            Me.InvokeAsync("SendAllMail", New Object() {DS, Subject, Body}, Me.SendAllMailOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
