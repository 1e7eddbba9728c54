' Stand-in (generated from what the data services call): the interfaces of CALNENIX.API.AwardInfo that the data services use, and the classes that implement them on the stand-in database.

Imports S = CALNENIX.StandIn.ObjectSupport

Namespace CALNENIX.API.AwardInfo

    Public Interface IAwardNominee
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Nominations As Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations
        Property NomineeLastFirstName As String
        Property NomineeRecognitions As Global.CALNENIX.API.AwardInfo.INomineeRecognitions
        Property Reviewers As Global.CALNENIX.API.AwardInfo.IReviewers
    End Interface

    Public Interface IAwardNomineeDocument
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AwardNomineeDocumentId As Long
    End Interface

    Public Interface IAwardNomineeDocuments
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument
        Function First() As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument
        Sub Remove(ByVal p0 As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument)
    End Interface

    Public Interface IAwardNomineeNomination
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AwardNomineeId As String
        Property Documents As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments
        Property NominationFeeOrderLineNumber As Integer
        Property NominationFeeOrderNumber As String
    End Interface

    Public Interface IAwardNomineeNominations
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination
        Sub Remove(ByVal p0 As Object)
        Overloads Function Save() As Boolean
    End Interface

    Public Interface IAwardNominees
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardNominee
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.AwardInfo.IAwardNominee
        Sub Remove(ByVal p0 As Object)
    End Interface

    Public Interface IAwardProgramCondition
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ConditionTypeCodeString As String
        Property Description As String
        Property SortOrder As Integer
    End Interface

    Public Interface IAwardProgramConditions
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramCondition
        Function First() As Global.CALNENIX.API.AwardInfo.IAwardProgramCondition
    End Interface

    Public Interface IAwardProgramFile
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property FileDescription As String
        Property FileName As String
        Property ResourceInfo As Global.CALNENIX.API.AwardInfo.IResourceInfo
        Property SortOrder As Integer
    End Interface

    Public Interface IAwardProgramFiles
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramFile
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.AwardInfo.IAwardProgramFile
    End Interface

    Public Interface IAwardProgramLink
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property Description As String
        Property DisplayLabel As String
        Property SortOrder As Integer
        Property UrlPath As String
    End Interface

    Public Interface IAwardProgramLinks
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramLink
        Overloads Sub Fill(ByVal ParamArray keys As Object())
        Function First() As Global.CALNENIX.API.AwardInfo.IAwardProgramLink
    End Interface

    Public Interface IAwardProgramSponsor
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AwardId As Long
        Property SponsorLabelName As String
    End Interface

    Public Interface IAwardProgramSponsors
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor
        Function First() As Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor
    End Interface

    Public Interface INomineeRecognition
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface INomineeRecognitions
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.INomineeRecognition
        Function First() As Global.CALNENIX.API.AwardInfo.INomineeRecognition
    End Interface

    Public Interface IOrderDetailAwardNomination
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property AwardNomineeNominationId As Long
        Property IsNewObjectFlag As Boolean
        Property OrderLineNumber As Integer
        Property OrderNumber As String
    End Interface

    Public Interface IOrderDetailAwardNominations
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination
        Function AddNew() As Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination
        Function First() As Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination
    End Interface

    Public Interface IResourceInfo
        Inherits Global.CALNENIX.API.Core.IBusinessObject
        Property ResourceTypeCodeString As String
        Property UserFriendlyName As String
    End Interface

    Public Interface IReviewer
        Inherits Global.CALNENIX.API.Core.IBusinessObject
    End Interface

    Public Interface IReviewers
        Inherits Global.CALNENIX.API.Core.IBusinessObjectCollection
        Default Shadows ReadOnly Property Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IReviewer
        Function First() As Global.CALNENIX.API.AwardInfo.IReviewer
    End Interface

End Namespace

Namespace CALNENIX.API.Generated.AwardInfo

    <Serializable()>
    Partial Public Class AwardNominee
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IAwardNominee
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IAwardNominee_Nominations As Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations Implements Global.CALNENIX.API.AwardInfo.IAwardNominee.Nominations
            Get
                Return CType(S.Children(Me, "Nominations", GetType(Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations)), Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations)
                S.SetRelated(Me, "Nominations", value)
            End Set
        End Property
        Private Property IAwardNominee_NomineeLastFirstName As String Implements Global.CALNENIX.API.AwardInfo.IAwardNominee.NomineeLastFirstName
            Get
                Return S.Value(Of String)(Me, "NomineeLastFirstName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "NomineeLastFirstName", value)
            End Set
        End Property
        Private Property IAwardNominee_NomineeRecognitions As Global.CALNENIX.API.AwardInfo.INomineeRecognitions Implements Global.CALNENIX.API.AwardInfo.IAwardNominee.NomineeRecognitions
            Get
                Return CType(S.Children(Me, "NomineeRecognitions", GetType(Global.CALNENIX.API.AwardInfo.INomineeRecognitions)), Global.CALNENIX.API.AwardInfo.INomineeRecognitions)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AwardInfo.INomineeRecognitions)
                S.SetRelated(Me, "NomineeRecognitions", value)
            End Set
        End Property
        Private Property IAwardNominee_Reviewers As Global.CALNENIX.API.AwardInfo.IReviewers Implements Global.CALNENIX.API.AwardInfo.IAwardNominee.Reviewers
            Get
                Return CType(S.Children(Me, "Reviewers", GetType(Global.CALNENIX.API.AwardInfo.IReviewers)), Global.CALNENIX.API.AwardInfo.IReviewers)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AwardInfo.IReviewers)
                S.SetRelated(Me, "Reviewers", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class AwardNomineeDocument
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IAwardNomineeDocument_AwardNomineeDocumentId As Long Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument.AwardNomineeDocumentId
            Get
                Return S.Value(Of Long)(Me, "AwardNomineeDocumentId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "AwardNomineeDocumentId", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class AwardNomineeDocuments
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IAwardNomineeDocuments_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument)
            End Get
        End Property
        Private Function IAwardNomineeDocuments_First() As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument)
        End Function
        Private Sub IAwardNomineeDocuments_Remove(ByVal p0 As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocument) Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments.Remove
            S.Remove(Me, p0)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class AwardNomineeNomination
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IAwardNomineeNomination_AwardNomineeId As String Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination.AwardNomineeId
            Get
                Return S.Value(Of String)(Me, "AwardNomineeId")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "AwardNomineeId", value)
            End Set
        End Property
        Private Property IAwardNomineeNomination_Documents As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination.Documents
            Get
                Return CType(S.Children(Me, "Documents", GetType(Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments)), Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AwardInfo.IAwardNomineeDocuments)
                S.SetRelated(Me, "Documents", value)
            End Set
        End Property
        Private Property IAwardNomineeNomination_NominationFeeOrderLineNumber As Integer Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination.NominationFeeOrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "NominationFeeOrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "NominationFeeOrderLineNumber", value)
            End Set
        End Property
        Private Property IAwardNomineeNomination_NominationFeeOrderNumber As String Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination.NominationFeeOrderNumber
            Get
                Return S.Value(Of String)(Me, "NominationFeeOrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "NominationFeeOrderNumber", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class AwardNomineeNominations
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IAwardNomineeNominations_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination)
            End Get
        End Property
        Private Sub IAwardNomineeNominations_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IAwardNomineeNominations_First() As Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IAwardNomineeNomination)
        End Function
        Private Sub IAwardNomineeNominations_Remove(ByVal p0 As Object) Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations.Remove
            S.Remove(Me, p0)
        End Sub
        Private Function IAwardNomineeNominations_Save() As Boolean Implements Global.CALNENIX.API.AwardInfo.IAwardNomineeNominations.Save
            Return S.Save(Me)
        End Function
    End Class

    <Serializable()>
    Partial Public Class AwardNominees
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.IAwardNominees
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IAwardNominees_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardNominee Implements Global.CALNENIX.API.AwardInfo.IAwardNominees.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IAwardNominee)
            End Get
        End Property
        Private Sub IAwardNominees_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.AwardInfo.IAwardNominees.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IAwardNominees_First() As Global.CALNENIX.API.AwardInfo.IAwardNominee Implements Global.CALNENIX.API.AwardInfo.IAwardNominees.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IAwardNominee)
        End Function
        Private Sub IAwardNominees_Remove(ByVal p0 As Object) Implements Global.CALNENIX.API.AwardInfo.IAwardNominees.Remove
            S.Remove(Me, p0)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class AwardProgramCondition
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramCondition
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IAwardProgramCondition_ConditionTypeCodeString As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramCondition.ConditionTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ConditionTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ConditionTypeCodeString", value)
            End Set
        End Property
        Private Property IAwardProgramCondition_Description As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramCondition.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property IAwardProgramCondition_SortOrder As Integer Implements Global.CALNENIX.API.AwardInfo.IAwardProgramCondition.SortOrder
            Get
                Return S.Value(Of Integer)(Me, "SortOrder")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SortOrder", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class AwardProgramConditions
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramConditions
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IAwardProgramConditions_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramCondition Implements Global.CALNENIX.API.AwardInfo.IAwardProgramConditions.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IAwardProgramCondition)
            End Get
        End Property
        Private Function IAwardProgramConditions_First() As Global.CALNENIX.API.AwardInfo.IAwardProgramCondition Implements Global.CALNENIX.API.AwardInfo.IAwardProgramConditions.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IAwardProgramCondition)
        End Function
    End Class

    <Serializable()>
    Partial Public Class AwardProgramFile
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFile
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IAwardProgramFile_FileDescription As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFile.FileDescription
            Get
                Return S.Value(Of String)(Me, "FileDescription")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FileDescription", value)
            End Set
        End Property
        Private Property IAwardProgramFile_FileName As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFile.FileName
            Get
                Return S.Value(Of String)(Me, "FileName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "FileName", value)
            End Set
        End Property
        Private Property IAwardProgramFile_ResourceInfo As Global.CALNENIX.API.AwardInfo.IResourceInfo Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFile.ResourceInfo
            Get
                Return CType(S.Related(Me, "ResourceInfo", GetType(Global.CALNENIX.API.AwardInfo.IResourceInfo)), Global.CALNENIX.API.AwardInfo.IResourceInfo)
            End Get
            Set(ByVal value As Global.CALNENIX.API.AwardInfo.IResourceInfo)
                S.SetRelated(Me, "ResourceInfo", value)
            End Set
        End Property
        Private Property IAwardProgramFile_SortOrder As Integer Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFile.SortOrder
            Get
                Return S.Value(Of Integer)(Me, "SortOrder")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SortOrder", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class AwardProgramFiles
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFiles
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IAwardProgramFiles_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramFile Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFiles.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IAwardProgramFile)
            End Get
        End Property
        Private Sub IAwardProgramFiles_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFiles.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IAwardProgramFiles_First() As Global.CALNENIX.API.AwardInfo.IAwardProgramFile Implements Global.CALNENIX.API.AwardInfo.IAwardProgramFiles.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IAwardProgramFile)
        End Function
    End Class

    <Serializable()>
    Partial Public Class AwardProgramLink
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLink
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IAwardProgramLink_Description As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLink.Description
            Get
                Return S.Value(Of String)(Me, "Description")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "Description", value)
            End Set
        End Property
        Private Property IAwardProgramLink_DisplayLabel As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLink.DisplayLabel
            Get
                Return S.Value(Of String)(Me, "DisplayLabel")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "DisplayLabel", value)
            End Set
        End Property
        Private Property IAwardProgramLink_SortOrder As Integer Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLink.SortOrder
            Get
                Return S.Value(Of Integer)(Me, "SortOrder")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "SortOrder", value)
            End Set
        End Property
        Private Property IAwardProgramLink_UrlPath As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLink.UrlPath
            Get
                Return S.Value(Of String)(Me, "UrlPath")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "UrlPath", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class AwardProgramLinks
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLinks
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IAwardProgramLinks_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramLink Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLinks.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IAwardProgramLink)
            End Get
        End Property
        Private Sub IAwardProgramLinks_Fill(ByVal ParamArray keys As Object()) Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLinks.Fill
            S.FillByKeys(Me, keys)
        End Sub
        Private Function IAwardProgramLinks_First() As Global.CALNENIX.API.AwardInfo.IAwardProgramLink Implements Global.CALNENIX.API.AwardInfo.IAwardProgramLinks.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IAwardProgramLink)
        End Function
    End Class

    Partial Public Class AwardProgramSponsor
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor
        Private Property IAwardProgramSponsor_AwardId As Long Implements Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor.AwardId
            Get
                Return S.Value(Of Long)(Me, "AwardId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "AwardId", value)
            End Set
        End Property
        Private Property IAwardProgramSponsor_SponsorLabelName As String Implements Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor.SponsorLabelName
            Get
                Return S.Value(Of String)(Me, "SponsorLabelName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "SponsorLabelName", value)
            End Set
        End Property
    End Class

    Partial Public Class AwardProgramSponsors
        Implements Global.CALNENIX.API.AwardInfo.IAwardProgramSponsors
        Private ReadOnly Property IAwardProgramSponsors_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor Implements Global.CALNENIX.API.AwardInfo.IAwardProgramSponsors.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor)
            End Get
        End Property
        Private Function IAwardProgramSponsors_First() As Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor Implements Global.CALNENIX.API.AwardInfo.IAwardProgramSponsors.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IAwardProgramSponsor)
        End Function
    End Class

    <Serializable()>
    Partial Public Class NomineeRecognition
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.INomineeRecognition
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class NomineeRecognitions
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.INomineeRecognitions
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property INomineeRecognitions_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.INomineeRecognition Implements Global.CALNENIX.API.AwardInfo.INomineeRecognitions.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.INomineeRecognition)
            End Get
        End Property
        Private Function INomineeRecognitions_First() As Global.CALNENIX.API.AwardInfo.INomineeRecognition Implements Global.CALNENIX.API.AwardInfo.INomineeRecognitions.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.INomineeRecognition)
        End Function
    End Class

    <Serializable()>
    Partial Public Class ResourceInfo
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IResourceInfo
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private Property IResourceInfo_ResourceTypeCodeString As String Implements Global.CALNENIX.API.AwardInfo.IResourceInfo.ResourceTypeCodeString
            Get
                Return S.Value(Of String)(Me, "ResourceTypeCodeString")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "ResourceTypeCodeString", value)
            End Set
        End Property
        Private Property IResourceInfo_UserFriendlyName As String Implements Global.CALNENIX.API.AwardInfo.IResourceInfo.UserFriendlyName
            Get
                Return S.Value(Of String)(Me, "UserFriendlyName")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "UserFriendlyName", value)
            End Set
        End Property
    End Class

    <Serializable()>
    Partial Public Class Reviewer
        Inherits Global.CALNENIX.API.Core.BusinessObject
        Implements Global.CALNENIX.API.AwardInfo.IReviewer
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection)
            MyBase.New(Container)
        End Sub
        Public Sub New(ByVal Container As Global.CALNENIX.API.Core.IBusinessObjectCollection, ByVal Row As System.Data.DataRow)
            MyBase.New(Container, Row)
        End Sub
        Public Sub New(ByVal Schema As Global.CALNENIX.API.Core.ISchema)
            MyBase.New(Schema)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    <Serializable()>
    Partial Public Class Reviewers
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Implements Global.CALNENIX.API.AwardInfo.IReviewers
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
        Public Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
        Private ReadOnly Property IReviewers_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IReviewer Implements Global.CALNENIX.API.AwardInfo.IReviewers.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IReviewer)
            End Get
        End Property
        Private Function IReviewers_First() As Global.CALNENIX.API.AwardInfo.IReviewer Implements Global.CALNENIX.API.AwardInfo.IReviewers.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IReviewer)
        End Function
    End Class

    ''' <summary>The list the related ResourceInfo items are read from.</summary>
    <Serializable()>
    Partial Public Class ResourceInfos
        Inherits Global.CALNENIX.API.Core.BusinessObjectCollection
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal OrgId As String, ByVal OrgUnitId As String)
            MyBase.New(OrgId, OrgUnitId)
        End Sub
        Public Sub New(ByVal Name As String, ByVal ParentObject As Global.CALNENIX.API.Core.IBusinessObject)
            MyBase.New(Name, ParentObject)
        End Sub
    End Class

End Namespace

Namespace CALNENIX.API.Generated.OrderInfo

    Partial Public Class OrderDetailAwardNomination
        Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination
        Private Property IOrderDetailAwardNomination_AwardNomineeNominationId As Long Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination.AwardNomineeNominationId
            Get
                Return S.Value(Of Long)(Me, "AwardNomineeNominationId")
            End Get
            Set(ByVal value As Long)
                S.SetValue(Me, "AwardNomineeNominationId", value)
            End Set
        End Property
        Private Property IOrderDetailAwardNomination_IsNewObjectFlag As Boolean Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination.IsNewObjectFlag
            Get
                Return S.IsNew(Me)
            End Get
            Set(ByVal value As Boolean)
                S.SetValue(Me, "IsNewObjectFlag", value)
            End Set
        End Property
        Private Property IOrderDetailAwardNomination_OrderLineNumber As Integer Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination.OrderLineNumber
            Get
                Return S.Value(Of Integer)(Me, "OrderLineNumber")
            End Get
            Set(ByVal value As Integer)
                S.SetValue(Me, "OrderLineNumber", value)
            End Set
        End Property
        Private Property IOrderDetailAwardNomination_OrderNumber As String Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination.OrderNumber
            Get
                Return S.Value(Of String)(Me, "OrderNumber")
            End Get
            Set(ByVal value As String)
                S.SetValue(Me, "OrderNumber", value)
            End Set
        End Property
    End Class

    Partial Public Class OrderDetailAwardNominations
        Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNominations
        Private ReadOnly Property IOrderDetailAwardNominations_Item(ByVal index As Integer) As Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNominations.Item
            Get
                Return CType(MyBase.Item(index), Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination)
            End Get
        End Property
        Private Function IOrderDetailAwardNominations_AddNew() As Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNominations.AddNew
            Return CType(S.AddNew(Me), Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination)
        End Function
        Private Function IOrderDetailAwardNominations_First() As Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination Implements Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNominations.First
            Return CType(S.FirstItem(Me), Global.CALNENIX.API.AwardInfo.IOrderDetailAwardNomination)
        End Function
    End Class

End Namespace
