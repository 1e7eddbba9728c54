' Declares lockbox parameter types as thin subclasses: the plural LockBoxParameters extends the
' Generated class and the single LockBoxParameter extends the Base class. All constructors hand
' their arguments straight to the base. The plural class's only addition is an InitializeSchema
' override that runs the base schema setup and then sets the database object type to Table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace LockBoxInfo
''' <summary>
''' Marked Serializable again because the attribute is not inherited from the Generated base.
''' </summary>
<Serializable()> _
Public Class LockBoxParameters
	Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxParameters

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
	''' Read constructor that groups lockboxparameters on name, and sets the ParentObject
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
        ' Set after MyBase.InitializeSchema, so whatever type the base assigned is replaced by
        ' Table.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub

End Class

<Serializable()> _
Public Class LockBoxParameter
	Inherits CALNENIX.API.Base.LockBoxInfo.LockBoxParameter

#Region " Constructors "
	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
		MyBase.New(Container)
	End Sub

	''' <summary>
	''' Container and row go to the base as given; this class adds no checks, so null or mismatched
	''' rows are handled only by the base.
	''' </summary>
	Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
		MyBase.New(Container, Row)
	End Sub

	Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
		MyBase.New(Schema)
	End Sub

    ''' <summary>
    ''' Needed because constructors are not inherited; it lets this subclass be rebuilt through the
    ''' base's serialization constructor with the same info and context.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace
