Option Strict Off
Option Explicit On

Namespace CDBlock
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class softwareinfo
        
        ''' <summary>
        ''' String fields left as Nothing are omitted when the object is serialized. The numeric
        ''' fields below are value types, so they are always written, and an unset one goes out as
        ''' 0.
        ''' </summary>
        Private cDKeyField As String
        
        ''' <summary>
        ''' Held as a Double, not a DateTime, so no date conversion or check happens here. Whatever
        ''' number the caller stores is sent as is.
        ''' </summary>
        Private loginDateField As Double
        
        ''' <summary>
        ''' Decimal keeps the value exactly, so a value such as 1.10 is not rounded the way a Double
        ''' could be.
        ''' </summary>
        Private revNoField As Decimal
        
        ''' <summary>
        ''' Has the same name as SoftwareInfo_Ext.CdKeyFirst, but the two are separate fields.
        ''' Setting one never changes the other.
        ''' </summary>
        Private cdKeyFirstField As Double
        
        ''' <summary>
        ''' A plain String, unlike LoginDate, so its format is whatever the caller puts in.
        ''' </summary>
        Private loginTimeField As String
        
        ''' <summary>
        ''' A Double, so a whole-number count is written with Double formatting.
        ''' </summary>
        Private totalAssesseeField As Double
        
        Private compNameField As String
        
        '''<remarks/>
        Public Property CDKey() As String
            Get
                Return Me.cDKeyField
            End Get
            Set
                Me.cDKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LoginDate() As Double
            Get
                Return Me.loginDateField
            End Get
            Set
                Me.loginDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RevNo() As Decimal
            Get
                Return Me.revNoField
            End Get
            Set
                Me.revNoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CdKeyFirst() As Double
            Get
                Return Me.cdKeyFirstField
            End Get
            Set
                Me.cdKeyFirstField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LoginTime() As String
            Get
                Return Me.loginTimeField
            End Get
            Set
                Me.loginTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalAssessee() As Double
            Get
                Return Me.totalAssesseeField
            End Get
            Set
                Me.totalAssesseeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CompName() As String
            Get
                Return Me.compNameField
            End Get
            Set
                Me.compNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SoftwareInfo_Ext
        
        ''' <summary>
        ''' Independent of softwareinfo.CDKey. Code that sends both objects for one key has to fill
        ''' both.
        ''' </summary>
        Private cDKeyField As String
        
        Private bitField As String
        
        Private osField As String
        
        ''' <summary>
        ''' The only numeric field besides CdKeyFirst. It defaults to 0 and is serialized even when
        ''' never set.
        ''' </summary>
        Private rAMField As Double
        
        Private cdKeyFirstField As Double
        
        ''' <summary>
        ''' Free text with no format enforced here.
        ''' </summary>
        Private frameWorkField As String
        
        '''<remarks/>
        Public Property CDKey() As String
            Get
                Return Me.cDKeyField
            End Get
            Set
                Me.cDKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Bit() As String
            Get
                Return Me.bitField
            End Get
            Set
                Me.bitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OS() As String
            Get
                Return Me.osField
            End Get
            Set
                Me.osField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RAM() As Double
            Get
                Return Me.rAMField
            End Get
            Set
                Me.rAMField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CdKeyFirst() As Double
            Get
                Return Me.cdKeyFirstField
            End Get
            Set
                Me.cdKeyFirstField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FrameWork() As String
            Get
                Return Me.frameWorkField
            End Get
            Set
                Me.frameWorkField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ActData
        
        ''' <summary>
        ''' The leading underscore is part of the public property name, so the XML element is named
        ''' _cdKey, underscore included.
        ''' </summary>
        Private _cdKeyField As String
        
        Private _regKeyField As String
        
        ''' <summary>
        ''' A Double, so a fractional value would pass through unchanged.
        ''' </summary>
        Private _YearField As Double
        
        ''' <summary>
        ''' An Integer, unlike the Double counts in softwareinfo. A caller passing a larger value
        ''' with Option Strict Off gets an OverflowException at assignment.
        ''' </summary>
        Private _NoOfUserField As Integer
        
        '''<remarks/>
        Public Property _cdKey() As String
            Get
                Return Me._cdKeyField
            End Get
            Set
                Me._cdKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property _regKey() As String
            Get
                Return Me._regKeyField
            End Get
            Set
                Me._regKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property _Year() As Double
            Get
                Return Me._YearField
            End Get
            Set
                Me._YearField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property _NoOfUser() As Integer
            Get
                Return Me._NoOfUserField
            End Get
            Set
                Me._NoOfUserField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.2612.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class todo
        
        ''' <summary>
        ''' The element names are exactly rlri, rlai and nou, taken from the property names as they
        ''' stand.
        ''' </summary>
        Private rlriField As String
        
        Private rlaiField As String
        
        ''' <summary>
        ''' Defaults to 0 and is always serialized because it is a value type.
        ''' </summary>
        Private nouField As Integer
        
        '''<remarks/>
        Public Property rlri() As String
            Get
                Return Me.rlriField
            End Get
            Set
                Me.rlriField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property rlai() As String
            Get
                Return Me.rlaiField
            End Get
            Set
                Me.rlaiField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nou() As Integer
            Get
                Return Me.nouField
            End Get
            Set
                Me.nouField = value
            End Set
        End Property
    End Class
End Namespace
