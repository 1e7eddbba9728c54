' Defines ApplicationCurrencies and ApplicationCurrency as thin subclasses of the
' CALNENIX.API.Base classes of the same names. Every constructor passes through to the base. The
' collection's only added logic is InitializeSchema, which calls the base schema setup and then
' assigns DatabaseObjectType.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Base
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer

Namespace ApplicationInfo
    ''' <summary>
    ''' The collection restates the Serializable mark because the attribute does not flow to
    ''' subclasses.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCurrencies
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationCurrencies

#Region " Constructors "

        ''' <summary>
        ''' These constructors mirror the base overloads, since Visual Basic does not inherit
        ''' constructors.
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
        ''' The deserialization constructor. The runtime looks for this signature on ISerializable
        ''' types, and the base reads the state back from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The assignment must follow MyBase.InitializeSchema. Before it, the base schema setup
        ''' could replace DatabaseObjectType, here the enum member with value 0.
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
    ''' The currency item type. It forwards each of its constructors to the base class.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCurrency
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationCurrency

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
