' Stand-in: the service information of the data models (CALNENIX.Global.ServiceInformation): the
' validation issues a model configures with their default responses, read from the table
' ServiceValidationIssues (Model, Name, DefaultResponse). The type belongs to the Milerel stand-in.
Imports System.Data
Imports Milerel.DataServices.Common.ServiceInfoDefinition

Namespace CALNENIX

    Partial Public Module [Global]

        ''' <summary>The service information of all models.</summary>
        Public ReadOnly Property ServiceInformation As ServiceInformation
            Get
                Return ServiceInformationOf(Nothing)
            End Get
        End Property

        Public ReadOnly Property ServiceInformation(ByVal model As String) As ServiceInformation
            Get
                Return ServiceInformationOf(model)
            End Get
        End Property

        Private Function ServiceInformationOf(ByVal model As String) As ServiceInformation
            Dim info As New ServiceInformation
            Dim t As DataTable = StandIn.Database.Data.Tables("ServiceValidationIssues")
            If t Is Nothing Then Return info
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                If model IsNot Nothing AndAlso t.Columns.Contains("Model") AndAlso Not String.Equals(Convert.ToString(r("Model")), model, StringComparison.OrdinalIgnoreCase) Then Continue For
                info.ValidationIssues.Add(New ValidationIssue With {.Name = Convert.ToString(r("Name")), .DefaultResponse = Convert.ToString(r("DefaultResponse"))})
            Next
            Return info
        End Function

    End Module

End Namespace
