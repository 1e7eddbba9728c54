Imports System
Imports System.Data
Imports System.Runtime.Serialization

Imports CALNENIX.API.Core
Imports CALNENIX.API.Base
Imports CALNENIX.API.Generated


Namespace MiscellaneousInfo
#Region "BPAAddDrops Class"
    ''' <summary>
    ''' Collection of BPAAddDrop items, mapped to a database table. Serializable only works if the
    ''' generated base type is serializable too.
    ''' </summary>
    <Serializable()> _
    Public Class BPAAddDrops
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAAddDrops

#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        ''' <summary>
        ''' The ids reach the base exactly as passed. Nothing or empty values are not rejected here.
        ''' </summary>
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
            ' This restores only what the base serialized. New fields in this class would need
            ' their own handling here.
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        ''' <summary>
        ''' The base runs first, so the table setting below is the last one applied. This class adds
        ''' no validation, so any rules come from the base.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "BPA Add Drop Class"
    ''' <summary>
    ''' One BPAAddDrop record. Unlike the award items, it derives from the Generated namespace.
    ''' </summary>
    <Serializable()> _
  Public Class BPAAddDrop
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAAddDrop

#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        ''' <summary>
        ''' The owning collection goes straight to the base. There is no check for Nothing here.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        ''' <summary>
        ''' Wraps an existing DataRow. The row is passed on without checking its columns against the
        ''' schema.
        ''' </summary>
        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            MyBase.New(Container, Row)
        End Sub

        ''' <summary>
        ''' Builds the item from a schema alone, with no container and no row.
        ''' </summary>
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

#Region "BPAParagraph12S Class"
    ''' <summary>
    ''' Collection of BPAParagraph12 items, mapped to a database table like BPAAddDrops.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph12S
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph12S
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
            ' Deserialization is left entirely to the base. Fields added here would not be
            ' restored unless handled in this constructor.
            MyBase.New(info, context)
        End Sub
#End Region

#Region " Schema Initialization "
        Protected Overrides Sub InitializeSchema()
            ' This must stay ahead of the assignment below, or the base setup could replace the
            ' table setting.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "BPPAParagraph12 Class"
    ''' <summary>
    ''' One BPAParagraph12 record. BPAParagraph12S holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph12
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph12

#Region " Class Constructors "

        Public Sub New()
            ' Do nothing
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As DataRow)
            ' The row is used as given. A row from another table is not caught here.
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

#Region "BPAParagraph10s Class"
    ''' <summary>
    ''' Collection of BPAParagraph10 items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph10s
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph10s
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
            ' Base setup runs first so that the table type set next is not overwritten.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "BPPAParagraph10 Class"
    ''' <summary>
    ''' One BPAParagraph10 record. BPAParagraph10s holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph10
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph10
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

#Region "BPAParagraph3As Class"
    ''' <summary>
    ''' Collection of BPAParagraph3A items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph3As
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph3As
#Region " Class Constructors "
        Public Sub New()
            ' Do nothing 
        End Sub

        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            ' The ids are forwarded as given. This class adds no validation of its own.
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
            ' The order matters: the base first, then the table type, so the table setting is the
            ' one that stays.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region


    End Class
#End Region

#Region "BPAParagraph3A Class"
    ''' <summary>
    ''' One BPAParagraph3A record. BPAParagraph3As holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph3A
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph3A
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

#Region "BPAParagraph3Bs Class"
    ''' <summary>
    ''' Collection of BPAParagraph3B items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph3Bs
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph3Bs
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
            ' The base schema must exist before its object type is changed. Keep this call first.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class
#End Region

#Region "BPAParagraph3B Class"
    ''' <summary>
    ''' One BPAParagraph3B record. BPAParagraph3Bs holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph3B
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph3B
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

#Region "BPAParagraph3Cs Class"
    ''' <summary>
    ''' Collection of BPAParagraph3C items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph3Cs
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph3Cs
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
            ' Calling the base first leaves the assignment below as the final table setting.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class
#End Region

#Region "BPAParagraph3C Class"
    ''' <summary>
    ''' One BPAParagraph3C record. BPAParagraph3Cs holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph3C
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph3C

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

#Region "BPAParagraph4S Class"
    ''' <summary>
    ''' Collection of BPAParagraph4 items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph4S
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph4S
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
            ' The base setup runs before the table type is set, so the base cannot overwrite it.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region


    End Class
#End Region

#Region "BPAParagraph4 Class"
    ''' <summary>
    ''' One BPAParagraph4 record. BPAParagraph4S holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph4
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph4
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

#Region "BPAParagraph5S Class"
    ''' <summary>
    ''' Collection of BPAParagraph5 items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph5S
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph5S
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
            ' Keep this ahead of the assignment below so the table setting is applied last.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class
#End Region

#Region "BPAParagraph5 Class"
    ''' <summary>
    ''' One BPAParagraph5 record. BPAParagraph5S holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph5
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph5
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

#Region "BPAParagraph8S Class"
    ''' <summary>
    ''' Collection of BPAParagraph8 items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph8S
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph8S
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
            ' The base schema is filled first, and then only its object type is changed.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region

    End Class

#End Region

#Region "BPAParagraph8 Class"
    ''' <summary>
    ''' One BPAParagraph8 record. BPAParagraph8S holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph8
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph8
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

#Region "BPAParagraph9S Class"
    ''' <summary>
    ''' Collection of BPAParagraph9 items, mapped to a database table.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph9S
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph9S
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
            ' The base call first, then the table type, so the table setting is the one that
            ' remains.
            MyBase.InitializeSchema()
            ' Set the table type to be part of the DB
            Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table

        End Sub
#End Region

#Region " Data Validation "

#End Region


    End Class
#End Region

#Region "BPAParagraph9 Class"
    ''' <summary>
    ''' One BPAParagraph9 record. BPAParagraph9S holds these.
    ''' </summary>
    <Serializable()> _
    Public Class BPAParagraph9
        Inherits CALNENIX.API.Generated.MiscellaneousInfo.BPAParagraph9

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

End Namespace
