Imports System
Imports System.Data
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.API.Core.SchemaConstants
Imports CALNENIX.API.Base
Imports CALNENIX.API.Generated


Namespace CreditCardInfo
#Region "CreditCardBinRanges Class"
    ''' <summary>
    ''' Collection of CreditCardBinRange items, mapped to a database table. Serializable requires
    ''' the generated base type to be serializable as well.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardBinRanges
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardBinRanges

#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' The ids are forwarded exactly as given. This class does no validation of its own.
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Deserialization is handled wholly by the base. Any field added here would need
            ' restoring in this constructor.
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' The base setup must run before the assignment below, or it could replace the table
            ' setting.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "CreditCardBinRange Class"
    ''' <summary>
    ''' One BIN range record. CreditCardBinRanges holds these.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardBinRange
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardBinRange

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' The row is passed on unchanged. A row from a different table is not caught here.
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            ' Builds the item from a schema only, with no container and no row.
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region


    End Class
#End Region

#Region "CreditCardLevel2InfoList Class"
    ''' <summary>
    ''' Despite the List suffix, this is the collection type for CreditCardLevel2Info items, mapped
    ''' to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardLevel2InfoList
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardLevel2InfoList
#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' Keep the base call first so the table type set next is applied last.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "CreditCardLevel2Info Class"
    ''' <summary>
    ''' One CreditCardLevel2Info record. CreditCardLevel2InfoList holds these.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardLevel2Info
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardLevel2Info

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            ' The owning collection goes straight to the base. There is no check for Nothing here.
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
#End Region

#Region "CreditCardMerchantOlds Class"
    ''' <summary>
    ''' Collection of CreditCardMerchantOld items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardMerchantOlds
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardMerchantOlds
#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' The base schema is filled in first, and then only its object type changes.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "CreditCardMerchantOld Class"
    ''' <summary>
    ''' One CreditCardMerchantOld record. CreditCardMerchantOlds holds these.
    ''' </summary>
    <Serializable()> _
 Public Class CreditCardMerchantOld
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardMerchantOld

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
#End Region

#Region "CreditCardPCChargeTransactions Class"
    ''' <summary>
    ''' Collection of CreditCardPCChargeTransaction items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardPCChargeTransactions
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardPCChargeTransactions
#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' The base call comes first so the table setting below is the one that remains.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class
#End Region

#Region "CreditCardPCChargeTransaction Class"
    ''' <summary>
    ''' One CreditCardPCChargeTransaction record. CreditCardPCChargeTransactions holds these.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardPCChargeTransaction
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardPCChargeTransaction

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub

#End Region

    End Class
#End Region

#Region "CreditCardReqAnswers Class"
    ''' <summary>
    ''' Collection of CreditCardReqAnswer items, mapped to a database table. It derives from
    ''' Generated, but its item type does not.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardReqAnswers
        Inherits CALNENIX.API.Generated.CreditCardInfo.CreditCardReqAnswers
#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)
            ' Note: This signature is used by the Framework to programatically create
            ' subobjects.  Therefore, this signature should not be changed.
            MyBase.New(Name, ParentObject)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' The order matters: the base setup first, then the table type, so the base cannot
            ' overwrite it.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "CreditCardReqAnswer Class"
    ''' <summary>
    ''' One CreditCardReqAnswer record. Unlike the other items in this file, it derives from the
    ''' Base namespace rather than Generated.
    ''' </summary>
    <Serializable()> _
    Public Class CreditCardReqAnswer
        Inherits CALNENIX.API.Base.CreditCardInfo.CreditCardReqAnswer

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        Public Sub New(ByVal Schema As ISchema)
            MyBase.New(Schema)
        End Sub

        ' This constructor is required by the System.Runtime.Serialization.ISerializable interface.  
        ' This constructor is called when the object is deserialized and should contain the code necessary to
        '	re-create the object from the information contained in the SerializationInfo parameter.
        Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            ' Only base state is restored. Fields added to this class would need their own
            ' handling here.
            MyBase.New(info, context)
        End Sub

#End Region

    End Class

#End Region

End Namespace
