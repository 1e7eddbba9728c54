Namespace MeetingInfo
''' <summary>
''' This is a single meeting product with typed, bindable accessors for the user-defined fields
''' declared in MeetingProducts.InitializeSchema. Every accessor reads and writes through Getter and
''' Setter by field name, never through its own storage.
''' </summary>
<Serializable()> _
Public Class MeetingProduct
    Inherits CALNENIX.API.Base.MeetingInfo.MeetingProduct

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Row supplies the values for an object loaded from existing data. The other overloads create
    ''' an object without those values.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Deserialization calls this constructor, and it pairs with the Serializable attribute above.
    ''' Keep the signature unchanged.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedOwnerMasterCustomerId
    '''</summary>
    '''<remarks>Onsite Owner Master Customer Id</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedOwnerMasterCustomerId() As String
        Get
            ' The key string must match the schema Name exactly. A misspelled key still compiles
            ' and only fails when the property is used.
            Return CType(Getter("UserDefinedOwnerMasterCustomerId"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedOwnerMasterCustomerId", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedOwnerSubcustomerId
    '''</summary>
    '''<remarks>Onsite Owner Sub Customer Id</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedOwnerSubcustomerId() As Integer
        Get
            ' In VB, CType turns Nothing into 0 for Int32, so an absent value reads as 0 without
            ' raising an error. The range of 0 to 999 is declared in the schema, not checked here.
            Return CType(Getter("UserDefinedOwnerSubcustomerId"), System.Int32)
        End Get
        Set(ByVal Value As Integer)
            Setter("UserDefinedOwnerSubcustomerId", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedOnsiteFlag
    '''</summary>
    '''<remarks>Onsite Flag</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedOnsiteFlag() As Boolean
        Get
            ' CType turns Nothing into False for Boolean. The same holds for every flag property
            ' below, so an absent value and an explicit False read the same.
            Return CType(Getter("UserDefinedOnsiteFlag"), System.Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("UserDefinedOnsiteFlag", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedApexId
    '''</summary>
    '''<remarks>Apex Id</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedApexId() As String
        Get
            Return CType(Getter("UserDefinedApexId"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedApexId", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedOwnerLabelName
    '''</summary>
    '''<remarks>Onsite Owner</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedOwnerLabelName() As String
        Get
            Return CType(Getter("UserDefinedOwnerLabelName"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedOwnerLabelName", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedWebinarFlag
    '''</summary>
    '''<remarks>Webinar</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedWebinarFlag() As Boolean
        Get
            Return CType(Getter("UserDefinedWebinarFlag"), System.Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("UserDefinedWebinarFlag", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedOnlineLearningFlag
    '''</summary>
    '''<remarks>Online Learning</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedOnlineLearningFlag() As Boolean
        Get
            Return CType(Getter("UserDefinedOnlineLearningFlag"), System.Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("UserDefinedOnlineLearningFlag", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedTimeText
    '''</summary>
    '''<remarks>Time Text</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedTimeText() As String
        Get
            Return CType(Getter("UserDefinedTimeText"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedTimeText", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedPlaceholderFlag
    '''</summary>
    '''<remarks>Placeholder Flag</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedPlaceholderFlag() As Boolean
        Get
            Return CType(Getter("UserDefinedPlaceholderFlag"), System.Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("UserDefinedPlaceholderFlag", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedNumberConfirmation
    '''</summary>
    '''<remarks>No Confirmation</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedNumberConfirmation() As Boolean
        Get
            ' The key says NumberConfirmation while the remark says No Confirmation. It must stay
            ' identical to the schema Name, or reads and writes miss the field.
            Return CType(Getter("UserDefinedNumberConfirmation"), System.Boolean)
        End Get
        Set(ByVal Value As Boolean)
            Setter("UserDefinedNumberConfirmation", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedVirtualLink
    '''</summary>
    '''<remarks>Virtual Link</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedVirtualLink() As String
        Get
            Return CType(Getter("UserDefinedVirtualLink"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedVirtualLink", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedVirtualMeetingId
    '''</summary>
    '''<remarks>Virtual Meeting Id</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedVirtualMeetingId() As String
        Get
            Return CType(Getter("UserDefinedVirtualMeetingId"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedVirtualMeetingId", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedVirtualPassword
    '''</summary>
    '''<remarks>Virtual Password</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedVirtualPassword() As String
        Get
            Return CType(Getter("UserDefinedVirtualPassword"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedVirtualPassword", Value)
        End Set
    End Property

    '''<summary>
    '''This property is used to populate the UDF field named UserDefinedVirtualMaterialInstr
    '''</summary>
    '''<remarks>Virtual Material Instr</remarks>
    <System.ComponentModel.Bindable(True)> Public Overridable Property UserDefinedVirtualMaterialInstr() As String
        Get
            Return CType(Getter("UserDefinedVirtualMaterialInstr"), System.String)
        End Get
        Set(ByVal Value As String)
            Setter("UserDefinedVirtualMaterialInstr", Value)
        End Set
    End Property

    ''' <summary>
    ''' This property is read-only because the list comes from the ProductId relationship declared
    ''' in the schema. DirectCast performs no conversion, so an object of another type raises
    ''' InvalidCastException, while Nothing is returned as Nothing.
    ''' </summary>
    <System.ComponentModel.Bindable(True)> Public Overridable ReadOnly Property UserDefinedObnoraViewMeetingMeetingproductinformations() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingMeetingproductinformations
        Get
            Return DirectCast(Getter("UserDefinedObnoraViewMeetingMeetingproductinformations"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingMeetingproductinformations)
        End Get
    End Property

    ''' <summary>
    ''' This has the same read-only, DirectCast behaviour as the list above. The name string must
    ''' match the second list entry in the schema.
    ''' </summary>
    <System.ComponentModel.Bindable(True)> Public Overridable ReadOnly Property UserDefinedObnoraViewMeetingProductinfos() As CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingProductinfos
        Get
            Return DirectCast(Getter("UserDefinedObnoraViewMeetingProductinfos"), CALNENIX.API.User.UserDefinedInfo.IUserDefinedObnoraViewMeetingProductinfos)
        End Get
    End Property

End Class

End Namespace
