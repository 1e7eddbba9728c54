' Makes the generated ApplicationGdprDataTables collection available in this namespace. Its
' constructors forward unchanged, and its InitializeSchema sets DatabaseObjectType once the base
' has built the schema.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated

Namespace ApplicationInfo
    ''' <summary>
    ''' SerializableAttribute does not flow to subclasses, so it is restated here.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationGdprDataTables
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationGdprDataTables

#Region " Constructors "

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

        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = CType(0, DatabaseObjectTypeEnum)
            End With
        End Sub

#End Region

    End Class

End Namespace
