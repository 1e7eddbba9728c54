' Defines ApplicationEventControlBases and ApplicationEventControlBase over the
' CALNENIX.API.Generated types of the same names. Each constructor forwards to the base. The
' collection overrides InitializeSchema so that, once the base has built the schema,
' DatabaseObjectType is set to the enum value cast from 0.
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventControlBase

Namespace ApplicationInfo
    ''' <summary>
    ''' Carries its own Serializable mark, because the attribute is not inherited from the base
    ''' class.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventControlBases
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventControlBases

#Region " Constructors "

        ''' <summary>
        ''' Restated base constructors. Visual Basic gives a derived class only the constructors it
        ''' declares, so removing one makes that way of building the collection unavailable.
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
        ''' The runtime uses this signature when deserializing an ISerializable object, and the base
        ''' reads the stored fields back from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base call must come first. If the assignment ran before it, the base could overwrite
        ''' DatabaseObjectType while building the schema.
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
    ''' The item type, built by the collection or directly. It only forwards its constructors,
    ''' including the one taking a container and a DataRow, to the generated base.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventControlBase
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventControlBase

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
