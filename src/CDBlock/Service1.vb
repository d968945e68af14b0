' Holds the client side of a SOAP web service built on SoapHttpClientProtocol: it keeps one
' completion callback and one Completed event per remote operation for asynchronous calls, a
' header object, and the endpoint URL with its credential policy. The constructor reads the
' endpoint from application settings and, depending on whether IsLocalFileSystemWebService reports
' that URL as local, either turns default credentials on or marks them as caller-owned. The
' constructor, the Url setter and the UseDefaultCredentials setter all share the
' useDefaultCredentialsSetExplicitly flag. Because of that flag, the Url setter may clear default
' credentials only while the caller has never assigned UseDefaultCredentials. Setting
' UseDefaultCredentials before changing Url therefore keeps the caller's choice.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CDBlock
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One callback field per web operation, named after the operation's Completed event,
        ''' declared below and in Service1.EventsAndUsers.vb. Each holds Nothing until the first call of its operation's Async
        ''' overload, which stores the completion delegate in it for later calls. Renaming an
        ''' operation means renaming its field and its event together.
        ''' </summary>
        Private getReportNameWiseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsValidUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IsValidUserDVATOperationCompleted As System.Threading.SendOrPostCallback
        
        Private NewIsValidUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getEventCalanderOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getEventMasterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateSMSServiceDealerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private test11OperationCompleted As System.Threading.SendOrPostCallback
        
        Private setDNDSMSServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private removeDNDSMSServiceOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getAllDNDActivatedCompanyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckLastRegistrationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCDKeyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private testSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getDomainDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getManOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getManNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getSMSSenderNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private setSMSSenderNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteSMSSenderNameOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getPayrollActivationDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getPayrollActiveModuleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getHeaderByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCustomerIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerifyADPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetGSTReturnDueDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetActiveYearOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ChangeCDKeyGSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalculateTaxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPublicIPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CdkeyBlockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPublicPortOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePublicIPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CHKSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetOGOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckCDKeyGSTOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailwithAttachmentOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BindPatchProductMasterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendMailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSetupDownloadRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveDetailExtOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CreateSetupDownloadRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSrvDateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckLicPeriodOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckModuleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckSrvNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckvalidityForTDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updatevalidityForTDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckvalidityOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckSrvOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckSrvGenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMsgDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVerDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPayDetailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPayDetailWebOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSigOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSigFromByteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCusIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateFinSysLicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckFinSysDSCStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckFinSysLicOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendAllMailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendAllMail_WithTableOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddAllMailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getClientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertbVATFeedBackOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertDemoFeedbackOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getBalanceSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private newgetBalanceSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBulkSMSWithoutDeleteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBulkSMSWithoutDeletenewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateSenderIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendBulkSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendPendingSMSNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendPendingSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPendingSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private newGetPendingSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateSMSCreditOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getReportDateWiseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getReportDateWise1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private getReportMobileNumberwiseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getReportMobileNumberwise1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private getReportTextwiseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getReportTextwise1OperationCompleted As System.Threading.SendOrPostCallback
        
        Private getReportNameWise1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Backing store for AuthHeaderValue, holding whatever was last assigned there. It starts
        ''' at its type's default value, and nothing in this class checks or changes it.
        ''' </summary>
        Private AuthHeaderValueField As AuthHeader
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials counts as the caller's own choice. It is False
        ''' only while the constructor has found a local URL and no one has since assigned
        ''' UseDefaultCredentials. Any assignment through the overloaded property sets it True, as
        ''' does a non-local URL at construction. The Url setter reads it to decide whether it may
        ''' clear default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor runs first, so the base Url and UseDefaultCredentials exist
            ' before the lines below assign them.
            MyBase.New
            ' Me.Url resolves to this class's overloaded setter, not the base one, so the
            ' credential check in that setter runs here too. It runs against whatever Url the
            ' freshly built base object holds, with the flag still False because nothing has set
            ' it yet.
            Me.Url = Global.COSTSRV.My.MySettings.Default.COSTSRV_CDBlock_Service1
            ' The endpoint's kind picks the credential policy: a local URL gets default
            ' credentials as a provisional value, and any other URL leaves the base value as it
            ' is.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the overloaded UseDefaultCredentials setter, which also sets
                ' the flag True.
                Me.UseDefaultCredentials = true
                ' This must follow the line above, which just set the flag True. Resetting it to
                ' False marks the True as provisional rather than chosen. If the two lines were
                ' swapped, the flag would stay True and a later move to a remote URL would keep
                ' default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' With a non-local starting URL, the flag is True from the start, so later Url
                ' changes never touch UseDefaultCredentials and the base constructor's value
                ' stands.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Plain get and set with no validation, so Nothing is accepted and returned unchanged.
        ''' </summary>
        Public Property AuthHeaderValue() As AuthHeader
            Get
                Return Me.AuthHeaderValueField
            End Get
            Set
                Me.AuthHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Overloads hides the base Url rather than overriding it. Code that holds this object as
        ''' SoapHttpClientProtocol or another base type calls the base setter directly and skips the
        ''' credential check below.
        ''' </summary>
        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL is local, the caller never assigned
                ' UseDefaultCredentials, and the new URL is not local. Example: the constructor
                ' saw a local URL, so UseDefaultCredentials is True and the flag is False.
                ' Assigning a remote URL now meets every condition and clears default credentials.
                ' Had the caller first set UseDefaultCredentials = True, the flag would be True
                ' and the credentials would stay on. Local-to-local and remote-to-remote changes
                ' leave them alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes through MyBase so the flag stays False. The setter only ever
                    ' clears default credentials; moving back to a local URL later does not turn
                    ' them on again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored only after the check, because the check reads the old value
                ' from MyBase.Url. Storing it first would test the new URL as both local and not
                ' local, and that condition can never be true.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this hides the base property through Overloads. Assigning it through a
        ''' base-typed reference changes the credentials without setting the flag.
        ''' </summary>
        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written as given; the wrapper adds only the bookkeeping on the
                ' next line.
                MyBase.UseDefaultCredentials = value
                ' Any assignment marks the choice as explicit, even one that sets False or repeats
                ' the current value. From then on the Url setter never changes credentials for
                ' this object, and only the constructor ever sets the flag back to False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event getReportNameWiseCompleted As getReportNameWiseCompletedEventHandler
        
        '''<remarks/>
        Public Event IsValidUserCompleted As IsValidUserCompletedEventHandler
        
        '''<remarks/>
        Public Event IsValidUserDVATCompleted As IsValidUserDVATCompletedEventHandler
        
        '''<remarks/>
        Public Event NewIsValidUserCompleted As NewIsValidUserCompletedEventHandler
        
        '''<remarks/>
        Public Event getEventCalanderCompleted As getEventCalanderCompletedEventHandler
        
        '''<remarks/>
        Public Event getEventMasterCompleted As getEventMasterCompletedEventHandler
        
        '''<remarks/>
        Public Event ActivateSMSServiceDealerCompleted As ActivateSMSServiceDealerCompletedEventHandler
        
        '''<remarks/>
        Public Event test11Completed As test11CompletedEventHandler
        
        '''<remarks/>
        Public Event setDNDSMSServiceCompleted As setDNDSMSServiceCompletedEventHandler
        
        '''<remarks/>
        Public Event removeDNDSMSServiceCompleted As removeDNDSMSServiceCompletedEventHandler
        
        '''<remarks/>
        Public Event getAllDNDActivatedCompanyCompleted As getAllDNDActivatedCompanyCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckLastRegistrationCompleted As CheckLastRegistrationCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckCDKeyCompleted As CheckCDKeyCompletedEventHandler
        
        '''<remarks/>
        Public Event testSMSCompleted As testSMSCompletedEventHandler
        
        '''<remarks/>
        Public Event getDomainDetailCompleted As getDomainDetailCompletedEventHandler
        
        '''<remarks/>
        Public Event getManCompleted As getManCompletedEventHandler
        
        '''<remarks/>
        Public Event getManNewCompleted As getManNewCompletedEventHandler
        
        '''<remarks/>
        Public Event getSMSSenderNameCompleted As getSMSSenderNameCompletedEventHandler
        
        '''<remarks/>
        Public Event setSMSSenderNameCompleted As setSMSSenderNameCompletedEventHandler
        
        '''<remarks/>
        Public Event DeleteSMSSenderNameCompleted As DeleteSMSSenderNameCompletedEventHandler
        
        '''<remarks/>
        Public Event getPayrollActivationDateCompleted As getPayrollActivationDateCompletedEventHandler
        
        '''<remarks/>
        Public Event getPayrollActiveModuleCompleted As getPayrollActiveModuleCompletedEventHandler
        
        '''<remarks/>
        Public Event getHeaderByIDCompleted As getHeaderByIDCompletedEventHandler
        
        '''<remarks/>
        Public Event getCustomerIDCompleted As getCustomerIDCompletedEventHandler
        
        '''<remarks/>
        Public Event VerifyADPCompleted As VerifyADPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetGSTReturnDueDateCompleted As GetGSTReturnDueDateCompletedEventHandler
        
        '''<remarks/>
        Public Event GetActiveYearCompleted As GetActiveYearCompletedEventHandler
        
        '''<remarks/>
        Public Event ChangeCDKeyGSTCompleted As ChangeCDKeyGSTCompletedEventHandler
        
        '''<remarks/>
        Public Event CalculateTaxCompleted As CalculateTaxCompletedEventHandler
        
        '''<remarks/>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPublicIPCompleted As GetPublicIPCompletedEventHandler
        
        '''<remarks/>
        Public Event CdkeyBlockCompleted As CdkeyBlockCompletedEventHandler
        
        '''<remarks/>
        Public Event GetPublicPortCompleted As GetPublicPortCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdatePublicIPCompleted As UpdatePublicIPCompletedEventHandler
        
        '''<remarks/>
        Public Event CHKSTCompleted As CHKSTCompletedEventHandler
        
        '''<remarks/>
        Public Event GetOGCompleted As GetOGCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckCDKeyGSTCompleted As CheckCDKeyGSTCompletedEventHandler
        
        '''<remarks/>
        Public Event SendMailwithAttachmentCompleted As SendMailwithAttachmentCompletedEventHandler
        
        '''<remarks/>
        Public Event BindPatchProductMasterCompleted As BindPatchProductMasterCompletedEventHandler
        
        '''<remarks/>
        Public Event SendMailCompleted As SendMailCompletedEventHandler
        
        '''<remarks/>
        Public Event UpdateSetupDownloadRequestCompleted As UpdateSetupDownloadRequestCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveDetailExtCompleted As SaveDetailExtCompletedEventHandler
        
        '''<remarks/>
        Public Event SaveDetailCompleted As SaveDetailCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckDCompleted As CheckDCompletedEventHandler
        
        '''<remarks/>
        Public Event CreateSetupDownloadRequestCompleted As CreateSetupDownloadRequestCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckRequestCompleted As CheckRequestCompletedEventHandler
        
        '''<remarks/>
        Public Event GetSrvDateCompleted As GetSrvDateCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckLicPeriodCompleted As CheckLicPeriodCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckModuleCompleted As CheckModuleCompletedEventHandler
        
    End Class
    
End Namespace
