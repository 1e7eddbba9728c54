Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Base
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer

Namespace ApplicationInfo
    ''' <summary>
    ''' SerializableAttribute is not inherited, so the collection declares it again.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCountries
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationCountries

#Region " Constructors "

        ''' <summary>
        ''' The base constructors are restated because Visual Basic does not inherit constructors,
        ''' so removing one removes that way of creating the collection.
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
        ''' The runtime uses this signature to deserialize an ISerializable object, and the base
        ''' restores the saved state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base setup runs first, so the value written next is the one that stays. CType(0,
        ''' DatabaseObjectTypeEnum) gives the member whose underlying value is 0.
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
    ''' The country item. It forwards its five constructors to the base and adds nothing else.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCountry
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationCountry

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
