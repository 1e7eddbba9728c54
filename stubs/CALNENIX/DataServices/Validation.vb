' Stand-in: the parts of the platform's validation issues that the data services use beyond the core:
' the issues collection's interface, an issue's responses (the caller picks one; a response-required
' issue counts as answered once one is selected) and the issue of a missing property.
Imports CALNENIX.Enumerations

Namespace CALNENIX.API.Core.Validation

    Public Interface IIssuesCollection
        Inherits IList(Of IIssue)
        Function ErrorCount() As Integer
        ''' <summary>Whether an issue with this key is in the collection.</summary>
        Overloads Function Contains(ByVal key As String) As Boolean
        Default Overloads ReadOnly Property Item(ByVal key As String) As IIssue
    End Interface

    Partial Public Class IssuesCollection
        Implements IIssuesCollection
        Private Function IIssuesCollection_ErrorCount() As Integer Implements IIssuesCollection.ErrorCount
            Return ErrorCount
        End Function
        Private Function IIssuesCollection_Contains(ByVal key As String) As Boolean Implements IIssuesCollection.Contains
            Return Me.Any(Function(i) i.Key = key)
        End Function
        Private ReadOnly Property IIssuesCollection_Item(ByVal key As String) As IIssue Implements IIssuesCollection.Item
            Get
                Return Me.FirstOrDefault(Function(i) i.Key = key)
            End Get
        End Property
    End Class

    Partial Public Interface IIssue
        ReadOnly Property Responses As IssueResponseCollection
        ReadOnly Property ResponseRequired As Boolean
        ReadOnly Property Responded As Boolean
        ReadOnly Property Response As IssueResponse
        ReadOnly Property Caption As String
        ReadOnly Property FriendlyMessage As String
    End Interface

    Partial Public Class Issue
        Private ReadOnly _responses As New IssueResponseCollection
        Private ReadOnly Property IIssue_Responses As IssueResponseCollection Implements IIssue.Responses
            Get
                Return _responses
            End Get
        End Property
        Private ReadOnly Property IIssue_ResponseRequired As Boolean Implements IIssue.ResponseRequired
            Get
                Return _responses.Count > 0
            End Get
        End Property
        Private ReadOnly Property IIssue_Responded As Boolean Implements IIssue.Responded
            Get
                Return _responses.SelectedResponse IsNot Nothing
            End Get
        End Property
        Private ReadOnly Property IIssue_Response As IssueResponse Implements IIssue.Response
            Get
                Return _responses.SelectedResponse
            End Get
        End Property
        Private ReadOnly Property IIssue_Caption As String Implements IIssue.Caption
            Get
                Return Key
            End Get
        End Property
        Private ReadOnly Property IIssue_FriendlyMessage As String Implements IIssue.FriendlyMessage
            Get
                Return Message
            End Get
        End Property
    End Class

    ''' <summary>A response a caller may give to an issue; its value is the standard response's name.</summary>
    <Serializable()> Public Class IssueResponse
        Public Sub New(ByVal value As StandardResponseEnum)
            Me.Value = value.ToString()
        End Sub
        Public ReadOnly Property Value As String
        Public ReadOnly Property Description As String
            Get
                Return Value
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Value
        End Function
    End Class

    <Serializable()> Public Class IssueResponseCollection
        Inherits System.Collections.ObjectModel.Collection(Of IssueResponse)
        Public Property SelectedResponse As IssueResponse
        ''' <summary>The response taken when the caller picks none: the first offered.</summary>
        Public ReadOnly Property DefaultResponse As IssueResponse
            Get
                Return If(Count > 0, Me(0), Nothing)
            End Get
        End Property
    End Class

    ''' <summary>A required property of an item has no value.</summary>
    <Serializable()> Public Class BusinessObjectPropertyMissingIssue
        Inherits Issue
        Public Sub New(ByVal propertyName As String, ByVal message As String)
            MyBase.New(propertyName, message, IssueSeverityEnum.Error)
            Me.PropertyName = propertyName
        End Sub
        Public ReadOnly Property PropertyName As String
    End Class

End Namespace
