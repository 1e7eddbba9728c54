' Supplies ApplicationEventColumns and ApplicationEventColumn as thin subclasses of the
' CALNENIX.API.Generated classes. Their constructors forward unchanged to the base. The collection
' adds one override: InitializeSchema runs the base schema setup and then assigns
' DatabaseObjectType on that schema.
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.API.Generated.ApplicationInfo

Namespace ApplicationInfo
    ''' <summary>
    ''' SerializableAttribute is not inherited, so the collection needs its own mark to stay
    ''' serializable.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventColumns
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventColumns

#Region " Constructors "

        ''' <summary>
        ''' These constructors exist only so callers can build this type with the same argument
        ''' lists as its base, because Visual Basic constructors are not inherited.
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

        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' CType(0, DatabaseObjectTypeEnum) gives the enum member whose underlying value is 0. It
        ''' is set after MyBase.InitializeSchema so that it is the value that remains.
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
    ''' The item type has no logic of its own. Its five constructors cover empty creation, a
    ''' container, a container with a DataRow, a schema, and deserialization.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventColumn
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationEventColumn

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
