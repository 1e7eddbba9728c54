' Provides ApplicationGdprDataInquiryHistories and ApplicationGdprDataInquiryHistory as thin
' subclasses of the generated classes. Every constructor forwards unchanged. The collection's
' InitializeSchema runs the base schema setup and then writes DatabaseObjectType on the resulting
' schema.
Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated.ApplicationInfo
Imports CALNENIX.API.Generated

Namespace ApplicationInfo
    ''' <summary>
    ''' The Serializable mark is declared again because it is not inherited.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationGdprDataInquiryHistories
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationGdprDataInquiryHistories

#Region " Constructors "

        ''' <summary>
        ''' Visual Basic does not inherit constructors, so each base overload is restated to stay
        ''' callable on this type.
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
        ''' The runtime uses this signature when rebuilding an ISerializable object, and the base
        ''' reads the state from info.
        ''' </summary>
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)

            MyBase.New(info, context)

        End Sub

#End Region

#Region " Initialize Schema "

        ''' <summary>
        ''' The assignment follows base setup so it is not overwritten. CType(0,
        ''' DatabaseObjectTypeEnum) gives the member whose underlying value is 0.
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
    ''' The inquiry history item. It forwards its five constructors to the generated base.
    ''' </summary>
    <Serializable()> _
    Public Class ApplicationGdprDataInquiryHistory
        Inherits CALNENIX.API.Generated.ApplicationInfo.ApplicationGdprDataInquiryHistory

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
