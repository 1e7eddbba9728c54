' Wraps the generated ApplicationEventCustomers collection and ApplicationEventCustomer item as
' concrete types in this namespace. Each constructor forwards unchanged to the base. The
' collection's InitializeSchema first runs the base schema setup and then overrides
' DatabaseObjectType with the enum member whose value is 0.
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated.ApplicationInfo.ApplicationEventDetail

Namespace ApplicationInfo
    ''' <summary>
    ''' Needs its own Serializable mark, because SerializableAttribute does not flow to subclasses.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventCustomers
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventCustomers

#Region " Constructors "

        ''' <summary>
        ''' Visual Basic does not inherit constructors, so each base overload is repeated and passed
        ''' through without change.
        ''' </summary>
        Public Sub New()

            MyBase.New()

        End Sub

        Public Sub New(ByVal OrgId As System.String, ByVal OrgUnitId As System.String)

            MyBase.New(OrgId, OrgUnitId)

        End Sub

        Public Sub New(ByVal Name As String, ByVal ParentObject As IBusinessObject)

            MyBase.New(Name, ParentObject)

        End Sub

        ''' <summary>
        ''' This is the deserialization constructor. Its signature is the one the runtime looks for
        ''' on ISerializable types, and the base restores the saved state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The order keeps this assignment final: base schema setup first, then DatabaseObjectType
        ''' set to CType(0, DatabaseObjectTypeEnum).
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = CType(0, DatabaseObjectTypeEnum)
            End With
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The item type. It adds nothing to the generated base apart from exposing its five
    ''' constructors on this type.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventCustomer
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventCustomer

#Region " Constructors "

        Public Sub New()

            MyBase.New()

        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection)

            MyBase.New(Container)

        End Sub

        Public Sub New(ByVal Container As IBusinessObjectCollection, ByVal Row As System.Data.DataRow)

            MyBase.New(Container, Row)

        End Sub

        Public Sub New(ByVal Schema As ISchema)

            MyBase.New(Schema)

        End Sub

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

    End Class

End Namespace
