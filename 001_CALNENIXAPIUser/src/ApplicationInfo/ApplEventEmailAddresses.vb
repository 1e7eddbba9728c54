' Exposes ApplicationEventEmailAddresses and ApplicationEventEmailAddress as subclasses of the
' generated CALNENIX.API.Generated classes. Every constructor forwards unchanged. The collection's
' InitializeSchema override lets the base build the schema and then writes DatabaseObjectType as
' the enum value cast from 0.
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo

Namespace ApplicationInfo
    ''' <summary>
    ''' SerializableAttribute is not inherited, so the subclass declares it again to remain
    ''' serializable.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventEmailAddresses
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventEmailAddresses

#Region " Constructors "

        ''' <summary>
        ''' Visual Basic constructors are not inherited, so each base overload is restated here with
        ''' the same parameters.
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
        ''' This is the deserialization constructor, which the runtime invokes for ISerializable
        ''' types. The base reads the stored state back from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base schema is built first. Assigning DatabaseObjectType afterwards means this
        ''' value, not the base's, is what the schema keeps.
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
    ''' The item type, with constructors for an empty item, a container, a container with a DataRow,
    ''' a schema, and serialized data.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventEmailAddress
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventEmailAddress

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
