' Provides the ApplicationCodes collection and its ApplicationCode item as subclasses of the
' CALNENIX.API.Base classes of the same names. Each constructor passes its arguments straight to
' the base. The only added logic is the collection's InitializeSchema, which lets the base build
' the schema and then sets the schema's DatabaseObjectType.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo.ApplicationCode
Imports CALNENIX.API.Base
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer

Namespace ApplicationInfo
    ''' <summary>
    ''' The mark is repeated because SerializableAttribute does not pass to derived classes, so
    ''' without it this subclass could not be serialized.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCodes
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationCodes

#Region " Constructors "

        ''' <summary>
        ''' Visual Basic does not inherit constructors, so each base constructor is restated here to
        ''' keep it reachable through this type.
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
        ''' The runtime calls a constructor with this signature when it rebuilds an ISerializable
        ''' object, and the base restores the saved state from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base schema is built first, so the DatabaseObjectType written afterwards replaces
        ''' any value the base set. Swapping the two steps would let the base overwrite it.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = CType(0, DatabaseObjectTypeEnum)
            End With
        End Sub

#End Region

    End Class

    <Serializable()> _
    Public Class ApplicationCode
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationCode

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
