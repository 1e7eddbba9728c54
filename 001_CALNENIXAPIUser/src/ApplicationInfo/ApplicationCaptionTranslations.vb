' Supplies ApplicationCaptionTranslations and ApplicationCaptionTranslation as concrete subclasses
' of the generated classes. Every constructor passes through to the base. The collection overrides
' InitializeSchema to run the base schema setup first and then set DatabaseObjectType on the
' schema it produced.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated

Namespace ApplicationInfo
    ''' <summary>
    ''' The Serializable mark is repeated because the attribute is not inherited; without it the
    ''' collection could not be serialized.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCaptionTranslations
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationCaptionTranslations

#Region " Constructors "

        ''' <summary>
        ''' The constructors are restated because Visual Basic does not inherit them from the base.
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
        ''' The runtime invokes this signature when deserializing an ISerializable object, and the
        ''' base rebuilds the state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base schema comes first. DatabaseObjectType is then set to the enum value cast from
        ''' 0, which replaces anything the base assigned.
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
    ''' The translation item. It forwards each constructor, including the container-plus-DataRow
    ''' form, to the generated base.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationCaptionTranslation
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationCaptionTranslation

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
