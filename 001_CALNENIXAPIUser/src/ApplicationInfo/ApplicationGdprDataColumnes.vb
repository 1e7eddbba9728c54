' Makes the generated ApplicationGdprDataColumnes collection available in this namespace. It
' forwards each constructor to the base and sets DatabaseObjectType after the base has built the
' schema.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated

Namespace ApplicationInfo
    ''' <summary>
    ''' The mark is repeated because SerializableAttribute is not inherited by subclasses.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationGdprDataColumnes
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationGdprDataColumnes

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

        ''' <summary>
        ''' The base setup runs first, so the enum value cast from 0 assigned here is the one kept.
        ''' </summary>
        Protected Overrides Sub InitializeSchema()
            MyBase.InitializeSchema()
            With Me.Schema
                .DatabaseObjectType = CType(0, DatabaseObjectTypeEnum)
            End With
        End Sub

#End Region

    End Class

End Namespace
