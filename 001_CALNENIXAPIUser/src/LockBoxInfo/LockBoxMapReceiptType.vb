' Wraps lockbox map receipt types in a plural class built on the Generated LockBoxMapReceiptTypes
' and a single class built on the Base LockBoxMapReceiptType. Each constructor only forwards its
' arguments to MyBase.New. The one added behaviour is the plural class's InitializeSchema
' override, which keeps the base setup and then marks the schema's database object as a table.
Imports System.Data
Imports System.Runtime.Serialization
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Core

Namespace LockBoxInfo
''' <summary>
''' Serializable is declared here because the attribute does not pass down from the base class to
''' this subclass.
''' </summary>
<Serializable()> _
Public Class LockBoxMapReceiptTypes
	Inherits CALNENIX.API.Generated.LockBoxInfo.LockBoxMapReceiptTypes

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
	''' Read constructor that groups lockboxmapreceipttypes on name, and sets the ParentObject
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
        ' The order matters: the base call runs first, and this assignment then leaves Table as
        ' the final database object type.
        Me.Schema.DatabaseObjectType = DatabaseObjectTypeEnum.Table
    End Sub


End Class

<Serializable()> _
Public Class LockBoxMapReceiptType
	Inherits CALNENIX.API.Base.LockBoxInfo.LockBoxMapReceiptType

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
    ''' Redeclared because Visual Basic does not inherit constructors; without it this subclass
    ''' could not be rebuilt through the base's serialization constructor.
    ''' </summary>
    Public Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class

End Namespace
