' Gives the generated ApplicationDocuments collection and ApplicationDocument item concrete
' subclasses in this namespace. Each constructor forwards unchanged. The collection's
' InitializeSchema override runs the base schema setup first and then writes DatabaseObjectType as
' the enum value cast from 0.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Base
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer

Namespace ApplicationInfo
    ''' <summary>
    ''' The Serializable mark is repeated because it is not inherited, so without it this subclass
    ''' is not serializable.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationDocuments
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationDocuments

#Region " Constructors "

        ''' <summary>
        ''' Visual Basic constructors are not inherited, so each generated base overload is restated
        ''' here.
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
        ''' The runtime calls this signature when deserializing an ISerializable object, and the
        ''' base performs the restore.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' Ordering keeps this value: base schema setup first, then DatabaseObjectType assigned so
        ''' nothing in the base overwrites it.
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
    ''' The document item. It only forwards its five constructors, including the
    ''' container-plus-DataRow form, to the generated base.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationDocument
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationDocument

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
