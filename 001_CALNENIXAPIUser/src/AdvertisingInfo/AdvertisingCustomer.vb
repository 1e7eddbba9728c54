' Declares the AdvertisingCustomers collection, built on a generated class, and the
' AdvertisingCustomer item, built on a base-layer class. Every constructor forwards its arguments
' unchanged. The collection differs from its base only in its schema, whose database object type
' is set to View after the base initialization. The item type adds nothing.
Namespace AdvertisingInfo
<Serializable()> _
Public Class AdvertisingCustomers
    Inherits CALNENIX.API.Generated.AdvertisingInfo.AdvertisingCustomers

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The identifiers are passed on unvalidated, so empty or null values reach the base as given.
    ''' </summary>
    Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
        MyBase.New(OrgId, OrgUnitId)
    End Sub

    Public Sub New(ByVal Name As String, ByVal ParentObject As CALNENIX.API.Core.IBusinessObject)
        MyBase.New(Name, ParentObject)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

#Region " Schema Initializer "

    ''' <summary>
    ''' Because the base initializes first, the View setting that follows is the value left on the
    ''' schema.
    ''' </summary>
    Protected Overrides Sub InitializeSchema()
        MyBase.InitializeSchema()
        With Me.Schema
            .DatabaseObjectType = API.Core.DatabaseObjectTypeEnum.View 'force the object type to a view
        End With
    End Sub

#End Region

End Class

<Serializable()> _
Public Class AdvertisingCustomer
    Inherits CALNENIX.API.Base.AdvertisingInfo.AdvertisingCustomer

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection)
        MyBase.New(Container)
    End Sub

    ''' <summary>
    ''' An item built from a container and a DataRow passes both to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal Container As CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As DataRow)
        MyBase.New(Container, Row)
    End Sub

    Public Sub New(ByVal Schema As CALNENIX.API.Core.ISchema)
        MyBase.New(Schema)
    End Sub

    Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

#End Region

End Class
End Namespace
