' Client proxy for a SOAP web service: each remote operation gets a blocking call, two async
' overloads and a private completion handler, all following the same pattern. Blocking calls pack
' their arguments into an object array, send it through the inherited Invoke and cast the first
' returned element. Async calls go through InvokeAsync with a callback delegate that is created
' once and then kept in a per-operation field. When the response arrives, that callback raises a
' typed Completed event. Most operations carry the AuthHeaderValue member as a SOAP header;
' CalculateTax and HelloWorld are sent without it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CDBlock
    
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getPayrollActiveModule", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getPayrollActiveModule(ByVal CDKey As String) As System.Data.DataSet
            ' Invoke finds the calling method by the name given here, so this string must match
            ' the method's own name. It serializes the array in the order of the method's
            ' parameters, so the array order must match the signature. A server fault surfaces
            ' here as an exception rather than as a return value.
            Dim results() As Object = Me.Invoke("getPayrollActiveModule", New Object() {CDKey})
            ' Invoke returns the return value first, so results(0) is the server's answer. A
            ' non-DataSet value there throws InvalidCastException; a missing value gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getPayrollActiveModuleAsync(ByVal CDKey As String)
            ' Passing Nothing as userState means the caller cannot tell this call's completion
            ' apart from other calls of the same operation.
            Me.getPayrollActiveModuleAsync(CDKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getPayrollActiveModuleAsync(ByVal CDKey As String, ByVal userState As Object)
            ' The callback delegate is made on the first async call and reused afterwards, so
            ' repeated calls do not allocate a new one each time.
            If (Me.getPayrollActiveModuleOperationCompleted Is Nothing) Then
                Me.getPayrollActiveModuleOperationCompleted = AddressOf Me.OngetPayrollActiveModuleOperationCompleted
            End If
            ' The call returns at once. The base class later passes the completion result to the
            ' delegate as an InvokeCompletedEventArgs boxed as Object, together with the userState
            ' given here.
            Me.InvokeAsync("getPayrollActiveModule", New Object() {CDKey}, Me.getPayrollActiveModuleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the boxed completion result from InvokeAsync and turns it into a typed event
        ''' for subscribers.
        ''' </summary>
        Private Sub OngetPayrollActiveModuleOperationCompleted(ByVal arg As Object)
            ' getPayrollActiveModuleCompletedEvent is the hidden backing field VB creates for the
            ' event. If no handler is attached, the result is dropped without being unpacked.
            If (Not (Me.getPayrollActiveModuleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over unchanged. A failed or
                ' cancelled call still raises the event, and subscribers must check Error and
                ' Cancelled before using the result.
                RaiseEvent getPayrollActiveModuleCompleted(Me, New getPayrollActiveModuleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getHeaderByID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getHeaderByID(ByVal compid As String) As String
            ' Sends one string and expects a string back; the auth header is attached because of
            ' the SoapHeader attribute above.
            Dim results() As Object = Me.Invoke("getHeaderByID", New Object() {compid})
            ' An absent return value gives Nothing here, not an empty string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getHeaderByIDAsync(ByVal compid As String)
            Me.getHeaderByIDAsync(compid, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getHeaderByIDAsync(ByVal compid As String, ByVal userState As Object)
            ' Same lazy one-time creation of the callback as the other async overloads; the field
            ' belongs to this operation only.
            If (Me.getHeaderByIDOperationCompleted Is Nothing) Then
                Me.getHeaderByIDOperationCompleted = AddressOf Me.OngetHeaderByIDOperationCompleted
            End If
            ' The single compid value goes in a one-element array, matching the blocking call's
            ' packing.
            Me.InvokeAsync("getHeaderByID", New Object() {compid}, Me.getHeaderByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OngetHeaderByIDOperationCompleted(ByVal arg As Object)
            ' Nothing happens unless getHeaderByIDCompleted has at least one handler.
            If (Not (Me.getHeaderByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation reach subscribers through the event args; this handler
                ' does not throw them.
                RaiseEvent getHeaderByIDCompleted(Me, New getHeaderByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getCustomerID", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCustomerID(ByVal CDKey As String) As String
            ' The CDKey string is the only body value; the server's string reply is returned as
            ' is.
            Dim results() As Object = Me.Invoke("getCustomerID", New Object() {CDKey})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCustomerIDAsync(ByVal CDKey As String)
            Me.getCustomerIDAsync(CDKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCustomerIDAsync(ByVal CDKey As String, ByVal userState As Object)
            If (Me.getCustomerIDOperationCompleted Is Nothing) Then
                Me.getCustomerIDOperationCompleted = AddressOf Me.OngetCustomerIDOperationCompleted
            End If
            ' userState comes back unchanged in the completion event and is the caller's only way
            ' to link the reply to this request.
            Me.InvokeAsync("getCustomerID", New Object() {CDKey}, Me.getCustomerIDOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCustomerIDOperationCompleted(ByVal arg As Object)
            ' No subscriber means the completion is ignored.
            If (Not (Me.getCustomerIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCustomerIDCompleted(Me, New getCustomerIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/VerifyADP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerifyADP(ByVal CDKey As String) As System.Data.DataSet
            ' Like getPayrollActiveModule, the reply is a DataSet, so the caller gets whatever
            ' tables the server puts in it.
            Dim results() As Object = Me.Invoke("VerifyADP", New Object() {CDKey})
            ' A Nothing reply stays Nothing, so callers must check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerifyADPAsync(ByVal CDKey As String)
            Me.VerifyADPAsync(CDKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerifyADPAsync(ByVal CDKey As String, ByVal userState As Object)
            If (Me.VerifyADPOperationCompleted Is Nothing) Then
                Me.VerifyADPOperationCompleted = AddressOf Me.OnVerifyADPOperationCompleted
            End If
            ' Uses its own completion delegate field, so callbacks for different operations never
            ' mix.
            Me.InvokeAsync("VerifyADP", New Object() {CDKey}, Me.VerifyADPOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerifyADPOperationCompleted(ByVal arg As Object)
            ' The check uses the event's backing field, so the cast below only runs when someone
            ' is listening.
            If (Not (Me.VerifyADPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerifyADPCompleted(Me, New VerifyADPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetGSTReturnDueDate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGSTReturnDueDate(ByVal ReturnTypeCode As String, ByVal FYear As Integer, ByVal MonthId As Integer) As String
            ' Three values in order: a string code and two integers. For example, a code with
            ' FYear 2 and MonthId 5 is sent as the array {code, 2, 5}, and swapping the integers
            ' would send them to the wrong parameters.
            Dim results() As Object = Me.Invoke("GetGSTReturnDueDate", New Object() {ReturnTypeCode, FYear, MonthId})
            ' The due date comes back as a string; any parsing is left to the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetGSTReturnDueDateAsync(ByVal ReturnTypeCode As String, ByVal FYear As Integer, ByVal MonthId As Integer)
            Me.GetGSTReturnDueDateAsync(ReturnTypeCode, FYear, MonthId, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetGSTReturnDueDateAsync(ByVal ReturnTypeCode As String, ByVal FYear As Integer, ByVal MonthId As Integer, ByVal userState As Object)
            If (Me.GetGSTReturnDueDateOperationCompleted Is Nothing) Then
                Me.GetGSTReturnDueDateOperationCompleted = AddressOf Me.OnGetGSTReturnDueDateOperationCompleted
            End If
            ' Same three values in the same order as the blocking call, plus the callback and
            ' userState.
            Me.InvokeAsync("GetGSTReturnDueDate", New Object() {ReturnTypeCode, FYear, MonthId}, Me.GetGSTReturnDueDateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGSTReturnDueDateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGSTReturnDueDateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A typed result is built from the raw Results array, as in the other handlers.
                RaiseEvent GetGSTReturnDueDateCompleted(Me, New GetGSTReturnDueDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetActiveYear", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetActiveYear(ByVal Cdkey As String, ByVal RegKey As String) As ActData
            ' Two strings, Cdkey then RegKey, in that order.
            Dim results() As Object = Me.Invoke("GetActiveYear", New Object() {Cdkey, RegKey})
            Return CType(results(0),ActData)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetActiveYearAsync(ByVal Cdkey As String, ByVal RegKey As String)
            Me.GetActiveYearAsync(Cdkey, RegKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetActiveYearAsync(ByVal Cdkey As String, ByVal RegKey As String, ByVal userState As Object)
            If (Me.GetActiveYearOperationCompleted Is Nothing) Then
                Me.GetActiveYearOperationCompleted = AddressOf Me.OnGetActiveYearOperationCompleted
            End If
            ' Both keys travel in the same order as in the blocking call.
            Me.InvokeAsync("GetActiveYear", New Object() {Cdkey, RegKey}, Me.GetActiveYearOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetActiveYearOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetActiveYearCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached.
                RaiseEvent GetActiveYearCompleted(Me, New GetActiveYearCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ChangeCDKeyGST", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeCDKeyGST(ByVal UserID As String, ByVal Pwd As String, ByVal email As String, ByVal CDKey As String, ByVal NewCDKey As String, ByVal RegID As String) As Integer
            ' Six strings are sent in the SOAP body in exactly this order: UserID, Pwd, email,
            ' CDKey, NewCDKey and RegID. Reordering the array would put the values into the wrong
            ' server parameters.
            Dim results() As Object = Me.Invoke("ChangeCDKeyGST", New Object() {UserID, Pwd, email, CDKey, NewCDKey, RegID})
            ' Converting Nothing to Integer gives 0 in VB, so an empty reply cannot be told apart
            ' from a real 0 result.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ChangeCDKeyGSTAsync(ByVal UserID As String, ByVal Pwd As String, ByVal email As String, ByVal CDKey As String, ByVal NewCDKey As String, ByVal RegID As String)
            Me.ChangeCDKeyGSTAsync(UserID, Pwd, email, CDKey, NewCDKey, RegID, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ChangeCDKeyGSTAsync(ByVal UserID As String, ByVal Pwd As String, ByVal email As String, ByVal CDKey As String, ByVal NewCDKey As String, ByVal RegID As String, ByVal userState As Object)
            If (Me.ChangeCDKeyGSTOperationCompleted Is Nothing) Then
                Me.ChangeCDKeyGSTOperationCompleted = AddressOf Me.OnChangeCDKeyGSTOperationCompleted
            End If
            ' Passes the same six values in the same order as the blocking overload.
            Me.InvokeAsync("ChangeCDKeyGST", New Object() {UserID, Pwd, email, CDKey, NewCDKey, RegID}, Me.ChangeCDKeyGSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnChangeCDKeyGSTOperationCompleted(ByVal arg As Object)
            If (Not (Me.ChangeCDKeyGSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result is reached through the typed event args, not through a return
                ' value.
                RaiseEvent ChangeCDKeyGSTCompleted(Me, New ChangeCDKeyGSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CalculateTax", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalculateTax(ByVal txtSalary As Double, ByVal txtIFHProperty As Double, ByVal txtBIncome As Double, ByVal txtOthers As Double, ByVal txtOtherIncome As Double, ByVal txtDUs80 As Double, ByVal txtChild As Double, ByVal txtParent As Double, ByVal txtOtherDeduction As Double, ByVal txt20Tax As Double, ByVal txt10Tax As Double, ByVal txtSOWSTTaxpaid As Double, ByVal txtWFCountries As Double, ByVal txtAIncome As String, ByVal rdoLstStatus As String, ByVal rdoLstComType As String, ByVal rdoIndstatus As String, ByVal FYear As Double, ByVal Ded80TTA As Double, ByVal TurnOver As Integer) As String
            ' No SoapHeader attribute is on this method, so AuthHeaderValue is not sent. The array
            ' holds 20 entries in signature order: indices 0 to 12 are doubles, 13 to 16 are
            ' strings (txtAIncome first), 17 and 18 are doubles and 19 is the Integer TurnOver.
            ' FYear is a Double here, while GetGSTReturnDueDate takes an Integer.
            Dim results() As Object = Me.Invoke("CalculateTax", New Object() {txtSalary, txtIFHProperty, txtBIncome, txtOthers, txtOtherIncome, txtDUs80, txtChild, txtParent, txtOtherDeduction, txt20Tax, txt10Tax, txtSOWSTTaxpaid, txtWFCountries, txtAIncome, rdoLstStatus, rdoLstComType, rdoIndstatus, FYear, Ded80TTA, TurnOver})
            ' The computed result comes back as one string, to be interpreted by the caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalculateTaxAsync(ByVal txtSalary As Double, ByVal txtIFHProperty As Double, ByVal txtBIncome As Double, ByVal txtOthers As Double, ByVal txtOtherIncome As Double, ByVal txtDUs80 As Double, ByVal txtChild As Double, ByVal txtParent As Double, ByVal txtOtherDeduction As Double, ByVal txt20Tax As Double, ByVal txt10Tax As Double, ByVal txtSOWSTTaxpaid As Double, ByVal txtWFCountries As Double, ByVal txtAIncome As String, ByVal rdoLstStatus As String, ByVal rdoLstComType As String, ByVal rdoIndstatus As String, ByVal FYear As Double, ByVal Ded80TTA As Double, ByVal TurnOver As Integer)
            Me.CalculateTaxAsync(txtSalary, txtIFHProperty, txtBIncome, txtOthers, txtOtherIncome, txtDUs80, txtChild, txtParent, txtOtherDeduction, txt20Tax, txt10Tax, txtSOWSTTaxpaid, txtWFCountries, txtAIncome, rdoLstStatus, rdoLstComType, rdoIndstatus, FYear, Ded80TTA, TurnOver, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalculateTaxAsync(ByVal txtSalary As Double, ByVal txtIFHProperty As Double, ByVal txtBIncome As Double, ByVal txtOthers As Double, ByVal txtOtherIncome As Double, ByVal txtDUs80 As Double, ByVal txtChild As Double, ByVal txtParent As Double, ByVal txtOtherDeduction As Double, ByVal txt20Tax As Double, ByVal txt10Tax As Double, ByVal txtSOWSTTaxpaid As Double, ByVal txtWFCountries As Double, ByVal txtAIncome As String, ByVal rdoLstStatus As String, ByVal rdoLstComType As String, ByVal rdoIndstatus As String, ByVal FYear As Double, ByVal Ded80TTA As Double, ByVal TurnOver As Integer, ByVal userState As Object)
            If (Me.CalculateTaxOperationCompleted Is Nothing) Then
                Me.CalculateTaxOperationCompleted = AddressOf Me.OnCalculateTaxOperationCompleted
            End If
            ' Must list the same 20 values in the same order as the blocking call; the two arrays
            ' are kept separately.
            Me.InvokeAsync("CalculateTax", New Object() {txtSalary, txtIFHProperty, txtBIncome, txtOthers, txtOtherIncome, txtDUs80, txtChild, txtParent, txtOtherDeduction, txt20Tax, txt10Tax, txtSOWSTTaxpaid, txtWFCountries, txtAIncome, rdoLstStatus, rdoLstComType, rdoIndstatus, FYear, Ded80TTA, TurnOver}, Me.CalculateTaxOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalculateTaxOperationCompleted(ByVal arg As Object)
            If (Not (Me.CalculateTaxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers get the string result together with any error or cancellation flag.
                RaiseEvent CalculateTaxCompleted(Me, New CalculateTaxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' New Object(-1) {} is a zero-length array, because the upper bound -1 means no
            ' elements. Nothing goes in the body, and there is no auth header either.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' Also sends the empty argument array; only userState tells separate calls apart.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed wrapping as in the other handlers.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPublicIP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPublicIP(ByVal CDKey As String) As String
            ' Sends the CDKey with the auth header and returns the server's string unchanged.
            Dim results() As Object = Me.Invoke("GetPublicIP", New Object() {CDKey})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPublicIPAsync(ByVal CDKey As String)
            Me.GetPublicIPAsync(CDKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPublicIPAsync(ByVal CDKey As String, ByVal userState As Object)
            If (Me.GetPublicIPOperationCompleted Is Nothing) Then
                Me.GetPublicIPOperationCompleted = AddressOf Me.OnGetPublicIPOperationCompleted
            End If
            ' Completion is reported through GetPublicIPCompleted.
            Me.InvokeAsync("GetPublicIP", New Object() {CDKey}, Me.GetPublicIPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPublicIPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPublicIPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Skipped when no handler is attached, as checked just above.
                RaiseEvent GetPublicIPCompleted(Me, New GetPublicIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CdkeyBlock", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CdkeyBlock(ByVal CDKey As String) As String
            ' The reply is a plain string; what its values mean is decided by the server.
            Dim results() As Object = Me.Invoke("CdkeyBlock", New Object() {CDKey})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CdkeyBlockAsync(ByVal CDKey As String)
            Me.CdkeyBlockAsync(CDKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CdkeyBlockAsync(ByVal CDKey As String, ByVal userState As Object)
            If (Me.CdkeyBlockOperationCompleted Is Nothing) Then
                Me.CdkeyBlockOperationCompleted = AddressOf Me.OnCdkeyBlockOperationCompleted
            End If
            ' Same async pattern, with a callback field used only by this operation.
            Me.InvokeAsync("CdkeyBlock", New Object() {CDKey}, Me.CdkeyBlockOperationCompleted, userState)
        End Sub
        
        Private Sub OnCdkeyBlockOperationCompleted(ByVal arg As Object)
            If (Not (Me.CdkeyBlockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CdkeyBlockCompleted(Me, New CdkeyBlockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPublicPort", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPublicPort(ByVal CDKey As String) As String
            ' The port comes back as a string, not a number, so callers convert it themselves.
            Dim results() As Object = Me.Invoke("GetPublicPort", New Object() {CDKey})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetPublicPortAsync(ByVal CDKey As String)
            Me.GetPublicPortAsync(CDKey, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetPublicPortAsync(ByVal CDKey As String, ByVal userState As Object)
            If (Me.GetPublicPortOperationCompleted Is Nothing) Then
                Me.GetPublicPortOperationCompleted = AddressOf Me.OnGetPublicPortOperationCompleted
            End If
            ' The single CDKey value is wrapped in a one-element array.
            Me.InvokeAsync("GetPublicPort", New Object() {CDKey}, Me.GetPublicPortOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPublicPortOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPublicPortCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPublicPortCompleted(Me, New GetPublicPortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePublicIP", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePublicIP(ByVal CDKey As String, ByVal PublicIP As String) As Integer
            ' Two strings, CDKey then PublicIP, sent in signature order.
            Dim results() As Object = Me.Invoke("UpdatePublicIP", New Object() {CDKey, PublicIP})
            ' As with ChangeCDKeyGST, a missing reply becomes 0 after the VB conversion.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdatePublicIPAsync(ByVal CDKey As String, ByVal PublicIP As String)
            Me.UpdatePublicIPAsync(CDKey, PublicIP, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdatePublicIPAsync(ByVal CDKey As String, ByVal PublicIP As String, ByVal userState As Object)
            If (Me.UpdatePublicIPOperationCompleted Is Nothing) Then
                Me.UpdatePublicIPOperationCompleted = AddressOf Me.OnUpdatePublicIPOperationCompleted
            End If
            ' Same two values in the same order, plus the callback and the caller's userState.
            Me.InvokeAsync("UpdatePublicIP", New Object() {CDKey, PublicIP}, Me.UpdatePublicIPOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePublicIPOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdatePublicIPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Integer result and any error reach subscribers through the event args.
                RaiseEvent UpdatePublicIPCompleted(Me, New UpdatePublicIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CHKST", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CHKST() As Boolean
            ' Takes no arguments but still carries the auth header, unlike HelloWorld, which also
            ' sends an empty array.
            Dim results() As Object = Me.Invoke("CHKST", New Object(-1) {})
            ' A missing reply converts to False in VB, so an absent answer reads the same as a
            ' negative one.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CHKSTAsync()
            Me.CHKSTAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CHKSTAsync(ByVal userState As Object)
            If (Me.CHKSTOperationCompleted Is Nothing) Then
                Me.CHKSTOperationCompleted = AddressOf Me.OnCHKSTOperationCompleted
            End If
            ' The zero-length array matches the blocking call.
            Me.InvokeAsync("CHKST", New Object(-1) {}, Me.CHKSTOperationCompleted, userState)
        End Sub
        
        Private Sub OnCHKSTOperationCompleted(ByVal arg As Object)
            ' The backing field of CHKSTCompleted is checked before the cast, so nothing is
            ' unpacked when no one listens.
            If (Not (Me.CHKSTCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean result, error and cancel flag all pass through unchanged.
                RaiseEvent CHKSTCompleted(Me, New CHKSTCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
