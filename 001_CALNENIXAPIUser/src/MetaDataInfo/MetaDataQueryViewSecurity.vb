' Declares metadata query view security types, with the plural and the single class each extending
' its Generated MetaDataInfo counterpart. All constructors pass their arguments to MyBase.New
' unchanged. The plural class adds an InitializeSchema override that runs the base setup and then
' sets the schema's database object type to Table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace MetaDataInfo
''' <summary>
''' The Serializable attribute is declared on this subclass because it is not inherited from the
''' Generated base.
''' </summary>
<Serializable()> _
Public Class MetaDataQueryViewSecurities
    Inherits CALNENIX.API.Generated.MetaDataInfo.MetaDataQueryViewSecurities
#Region " Constructor "

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Read constructor that takes orgid and orgunitid
    ''' </summary>
    ''' <param name="OrgId"></param>
    ''' <param name="OrgUnitId"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    ''' <summary>
    ''' Read constructor that groups MetaDataQueryViewSecurities on name, and sets the ParentObject
    ''' </summary>
    ''' <param name="Name"></param>
    ''' <param name="ParentObject"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

#End Region

#Region " Serialization "

    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        ' Ordered after the base call so that Table is the last value written and the one the
        ' schema keeps.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub


End Class

<Serializable()> _
Public Class MetaDataQueryViewSecurity
    Inherits CALNENIX.API.Generated.MetaDataInfo.MetaDataQueryViewSecurity

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    ''' <summary>
    ''' Redeclared because constructors are not inherited; without it this subclass could not be
    ''' rebuilt from serialized info and context.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace
