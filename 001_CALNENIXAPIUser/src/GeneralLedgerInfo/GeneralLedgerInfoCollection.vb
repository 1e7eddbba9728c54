' Declares serializable subclasses for a general-ledger company, intercompany accounts, product
' account defaults, revenue account pairs, shipping accounts and system accounts, all derived from
' types in Base.GeneralLedgerInfo. Every class forwards each constructor unchanged to its base, so
' the logic lives there. The plural-named types also override InitializeSchema to run the base
' setup and then set their schema's database object type to Table. GLCompany and the
' singular-named types keep the base schema untouched.
Imports Microsoft.VisualBasic
Imports CALNENIX.API

Namespace GeneralLedgerInfo

#Region "Collection Classes"
''' <summary>
''' Stands alone, with no plural-named partner in this file. It offers the five item-style
''' constructors and no schema override.
''' </summary>
<System.Serializable()> _
Public Class GLCompany
    Inherits Base.GeneralLedgerInfo.GLCompany

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Needed because Visual Basic does not inherit constructors. If the base implements
    ''' ISerializable, deserializing a GLCompany looks for this signature on this exact type.
    ''' </summary>
    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Plural type for intercompany accounts. SerializableAttribute is not inherited, so it is applied
''' here even though the base type may carry it too.
''' </summary>
<System.Serializable()> _
Public Class GLIntercompanyAccounts
    Inherits Base.GeneralLedgerInfo.GLIntercompanyAccounts

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Both identifiers go to the base as given; nothing here checks them for Nothing or empty
    ''' values.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Calls the base first and then sets the table type, so the assignment made here always takes
    ''' effect over whatever the base set within this call.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular partner of GLIntercompanyAccounts, with the same five constructors as GLCompany.
''' </summary>
<System.Serializable()> _
Public Class GLIntercompanyAccount
    Inherits Base.GeneralLedgerInfo.GLIntercompanyAccount

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Base-derived plural type following the same four-constructor pattern plus the table override.
''' </summary>
<System.Serializable()> _
Public Class GLProductAccountDefaults
    Inherits Base.GeneralLedgerInfo.GLProductAccountDefaults

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular partner of GLProductAccountDefaults, forwarding each constructor unchanged.
''' </summary>
<System.Serializable()> _
Public Class GLProductAccountDefault
    Inherits Base.GeneralLedgerInfo.GLProductAccountDefault

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' Passes an existing DataRow with its container; nothing here checks that the row fits that
    ''' container.
    ''' </summary>
    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Plural type for revenue account pairs, with the same shape as the other plural types in this
''' file.
''' </summary>
<System.Serializable()> _
Public Class GLRevenueAccountPairs
    Inherits Base.GeneralLedgerInfo.GLRevenueAccountPairs

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular partner of GLRevenueAccountPairs with no schema override.
''' </summary>
<System.Serializable()> _
Public Class GLRevenueAccountPair
    Inherits Base.GeneralLedgerInfo.GLRevenueAccountPair

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Plural type for shipping accounts; its only logic of its own is the table setting in
''' InitializeSchema.
''' </summary>
<System.Serializable()> _
Public Class GLShippingAccounts
    Inherits Base.GeneralLedgerInfo.GLShippingAccounts

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular partner of GLShippingAccounts, forwarding each constructor unchanged.
''' </summary>
<System.Serializable()> _
Public Class GLShippingAccount
    Inherits Base.GeneralLedgerInfo.GLShippingAccount

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

''' <summary>
''' Last plural type in the file, following the same four forwarding constructors and schema
''' override as the others.
''' </summary>
<System.Serializable()> _
Public Class GLSystemAccounts
    Inherits Base.GeneralLedgerInfo.GLSystemAccounts

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Keep MyBase.InitializeSchema first. Moving the assignment above it would let any
    ''' DatabaseObjectType value the base sets replace the table setting.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        Me.Schema.DatabaseObjectType = Core.DatabaseObjectTypeEnum.Table
    End Sub
End Class

''' <summary>
''' Singular partner of GLSystemAccounts. Like every singular type here, it adds no behaviour of its
''' own beyond forwarding its five constructors.
''' </summary>
<System.Serializable()> _
Public Class GLSystemAccount
    Inherits Base.GeneralLedgerInfo.GLSystemAccount

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class

#End Region

End Namespace
