' Defines the ApplicationEventProducts collection over a CALNENIX.API.Generated base and the
' ApplicationEventProduct item over a CALNENIX.API.Base class. Both forward every constructor
' unchanged. Only the collection adds logic: InitializeSchema runs the base setup and then assigns
' DatabaseObjectType on the schema.
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo

Namespace ApplicationInfo
    ''' <summary>
    ''' The Serializable mark is repeated because it is not inherited by subclasses.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventProducts
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventProducts

#Region " Constructors "

        ''' <summary>
        ''' The base constructors are restated so each remains callable on this type, since Visual
        ''' Basic does not inherit them.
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
        ''' The runtime calls a constructor with this signature to deserialize an ISerializable
        ''' object, and the base does the restore.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' Placed after MyBase.InitializeSchema so the DatabaseObjectType set here, the enum member
        ''' with value 0, is the one left on the schema.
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
    ''' The item derives from the CALNENIX.API.Base product class, unlike its collection. Its
    ''' constructors only forward to that base.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventProduct
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationEventProduct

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
