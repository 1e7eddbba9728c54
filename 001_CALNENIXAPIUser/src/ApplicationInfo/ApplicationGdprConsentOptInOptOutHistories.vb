' Supplies ApplicationGdprConsentOptInOptOutHistories and its item type as subclasses of the
' generated classes. Every constructor passes straight to the base. The collection adds one
' override, InitializeSchema, which builds the base schema first and then sets its
' DatabaseObjectType.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated

Namespace ApplicationInfo
    ''' <summary>
    ''' SerializableAttribute is not inherited, so the collection declares it itself to stay
    ''' serializable.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationGdprConsentOptInOptOutHistories
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationGdprConsentOptInOptOutHistories

#Region " Constructors "

        ''' <summary>
        ''' The base overloads are repeated here because Visual Basic does not inherit constructors.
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
        ''' The deserialization constructor. The runtime looks for this signature on ISerializable
        ''' types, and the base restores the saved state.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The base call precedes the assignment, so DatabaseObjectType ends as CType(0,
        ''' DatabaseObjectTypeEnum), the member with value 0, whatever the base had set.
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
    ''' The history item. It only exposes its five base constructors on this type.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationGdprConsentOptInOptOutHistory
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationGdprConsentOptInOptOutHistory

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
