' Provides ApplicationEventControls and ApplicationEventControl as subclasses of the
' CALNENIX.API.Base classes of the same names. Each constructor forwards straight to the base. The
' collection's InitializeSchema runs the base schema setup and then sets DatabaseObjectType on
' that schema.
Imports CALNENIX.API.Base
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Base.ApplicationInfo.ApplicationEventCustomer

Namespace ApplicationInfo
    ''' <summary>
    ''' SerializableAttribute does not carry over from the base, so the collection marks itself.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventControls
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationEventControls

#Region " Constructors "

        ''' <summary>
        ''' Visual Basic gives a subclass no constructors it does not declare, so each base overload
        ''' is repeated here.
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
        ''' The deserialization entry point. The runtime calls this signature for ISerializable
        ''' types, and the base restores state from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The assignment runs after base setup so it is not overwritten. CType(0,
        ''' DatabaseObjectTypeEnum) picks the enum member whose underlying value is 0.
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
    ''' The control item type. It forwards its five constructors to the base class and holds no
    ''' logic of its own.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationEventControl
        Inherits CALNENIX.API.Base.ApplicationInfo.ApplicationEventControl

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
