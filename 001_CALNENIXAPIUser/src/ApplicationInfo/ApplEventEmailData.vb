' Provides ApplicationEmailDataList and ApplicationEmailData as thin subclasses of the generated
' classes. Each constructor forwards to the base without change. The list's InitializeSchema
' override calls the base schema setup and then sets the schema's DatabaseObjectType.
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo

Namespace ApplicationInfo
    ''' <summary>
    ''' The list carries its own Serializable mark, because the attribute does not pass from base to
    ''' derived class.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEmailDataList
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEmailDataList

#Region " Constructors "

        ''' <summary>
        ''' The base overloads are repeated because Visual Basic does not inherit constructors.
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
        ''' The runtime uses this signature to rebuild ISerializable objects, and the base restores
        ''' the saved state from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base call must precede the assignment. Otherwise the base schema setup could reset
        ''' DatabaseObjectType, which here is CType(0, DatabaseObjectTypeEnum), the member with
        ''' value 0.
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
    ''' The single email data record. It forwards each of its five constructors to the generated
    ''' base and adds nothing else.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEmailData
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEmailData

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
