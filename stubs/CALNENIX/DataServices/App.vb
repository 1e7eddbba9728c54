' Stand-in: what the data services call on CALNENIX.Global and its App beyond the registry: running
' requests against the stand-in database, the server time, next numbers, interface parameters (table
' InterfaceParameters), financial batches (table FinancialBatches) and runtime parameters (appSettings
' "CALNENIX.<name>" of the host's config).
Imports System.Configuration
Imports System.Data
Imports CALNENIX.API.Core
Imports CALNENIX.Enumerations
Imports CALNENIX.SqlObjects

Namespace CALNENIX

    Partial Public Module [Global]

        Public ReadOnly Property ServerDateTime As Date
            Get
                Return App.ServerDateTime
            End Get
        End Property

        Public ReadOnly Property InterfaceParameters As New InterfaceParameterList

        Public ReadOnly Property FinancialBatches As New FinancialBatchList

        ''' <summary>The data context of the current data-service call: its runtime parameters.</summary>
        Public ReadOnly Property CurrentMilerelDataContext As New MilerelDataContext

        Public Function GetCollectionReadOnly(ByVal OrgId As String, ByVal OrgUnitId As String, ByVal [Namespace] As NamespaceEnum, ByVal CollectionName As String) As IBusinessObjectCollection
            Return App.GetCollection(OrgId, OrgUnitId, [Namespace], CollectionName)
        End Function

        ''' <summary>A new collection of the class registered for the collection interface.</summary>
        Public Function GetCollection(ByVal OrgId As String, ByVal OrgUnitId As String, ByVal collectionInterface As Type) As IBusinessObjectCollection
            Return App.GetCollection(OrgId, OrgUnitId, collectionInterface)
        End Function

        ''' <summary>Runs each request; one result per request.</summary>
        Public Function Execute(ByVal requests As QueryRequestCollection) As QueryResultCollection
            Dim results As New QueryResultCollection
            For Each r As IQueryRequest In requests
                results.Add(App.Execute(r))
            Next
            Return results
        End Function

        Public Function GetDataSet(ByVal requests As DataAccess.RequestSet) As DataSet
            Return App.GetData(requests).Unpack()
        End Function

    End Module

    Partial Public Class APIApplication

        Public ReadOnly Property ServerDateTime As Date
            Get
                Return Date.Now
            End Get
        End Property

        Public ReadOnly Property ApplicationRuntimeParameters As New API.Core.ApplicationRuntimeParameters

        Public Function GetCollection(ByVal OrgId As String, ByVal OrgUnitId As String, ByVal collectionInterface As Type) As IBusinessObjectCollection
            Dim t As Type = If(collectionInterface.IsInterface, GetAPITypeForInterface(collectionInterface), GetAPITypeForClass(collectionInterface.FullName))
            If t Is Nothing Then Return Nothing
            Return CType(Activator.CreateInstance(t, New Object() {OrgId, OrgUnitId}), IBusinessObjectCollection)
        End Function

        Public Function Execute(ByVal request As IBaseRequest) As IQueryResult
            Return StandIn.RequestAnswer.Execute(request)
        End Function

        ''' <summary>The request run with further arguments (a transaction and options, none of which the
        ''' stand-in database needs).</summary>
        Public Function Execute(ByVal request As IBaseRequest, ByVal ParamArray args As Object()) As IQueryResult
            Return StandIn.RequestAnswer.Execute(request)
        End Function

        Public Function Execute(ByVal request As IQueryRequest) As IQueryResult
            Return StandIn.RequestAnswer.Execute(request.Request)
        End Function

        Public Function Execute(ByVal request As QueryRequest) As IQueryResult
            Return StandIn.RequestAnswer.Execute(request.Request)
        End Function

        Public Function Execute(ByVal request As StoredProcedureRequest) As IQueryResult
            Return StandIn.RequestAnswer.Execute(request)
        End Function

        ''' <summary>Runs every request; the result holds each one's tables and messages.</summary>
        Public Function Execute(ByVal requests As QueryRequestCollection) As IQueryResult
            Dim all As New QueryResult With {.DataSet = New DataSet}
            For Each r As IQueryRequest In requests
                Dim one As IQueryResult = Execute(r)
                all.ValidationMessages.AddRange(one.ValidationMessages)
                For Each t As DataTable In one.DataSet.Tables
                    Dim c As DataTable = t.Copy()
                    c.TableName = "Table" & If(all.DataSet.Tables.Count = 0, "", CStr(all.DataSet.Tables.Count))
                    all.DataSet.Tables.Add(c)
                Next
            Next
            all.Success = all.ValidationMessages.Count = 0
            Return all
        End Function

        Public Function GetData(ByVal request As IBaseRequest) As Interfaces.IResultSet
            Return New DataAccess.ResultSet(StandIn.RequestAnswer.Execute(request).DataSet)
        End Function

        Public Function GetData(ByVal request As DataAccess.SimpleRequest) As Interfaces.IResultSet
            Return GetData(CType(request, IBaseRequest))
        End Function

        ''' <summary>One table per request, named like the request.</summary>
        Public Function GetData(ByVal requests As DataAccess.RequestSet) As Interfaces.IResultSet
            Dim ds As New DataSet
            For Each r As DataAccess.SimpleRequest In requests
                Dim one As DataSet = StandIn.RequestAnswer.Execute(r).DataSet
                For Each t As DataTable In one.Tables
                    Dim c As DataTable = t.Copy()
                    c.TableName = If(ds.Tables.Contains(r.RequestName), r.RequestName & "_" & ds.Tables.Count, r.RequestName)
                    ds.Tables.Add(c)
                Next
            Next
            Return New DataAccess.ResultSet(ds)
        End Function

        ''' <summary>The next number of a table's column: one more than the largest stored.</summary>
        Public Function NextNumber(ByVal tableName As String, ByVal columnName As String) As Long
            Dim t As DataTable = StandIn.Database.Data.Tables(tableName)
            Dim max As Long = 0
            If t IsNot Nothing AndAlso t.Columns.Contains(columnName) Then
                For Each r As DataRow In t.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso Not r.IsNull(columnName) Then max = Math.Max(max, Convert.ToInt64(r(columnName)))
                Next
            End If
            Return max + 1
        End Function

    End Class

    ''' <summary>Interface parameters: rows of the table InterfaceParameters (InterfaceType,
    ''' InterfaceExtension, ParameterName, ParameterValue).</summary>
    Public Class InterfaceParameterList
        Private Shared Function Find(ByVal type As String, ByVal extension As String, ByVal name As String) As String
            Dim t As DataTable = StandIn.Database.Data.Tables("InterfaceParameters")
            If t Is Nothing Then Return ""
            For Each r As DataRow In t.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                If Not String.Equals(Convert.ToString(r("InterfaceType")), type, StringComparison.OrdinalIgnoreCase) Then Continue For
                If extension IsNot Nothing AndAlso t.Columns.Contains("InterfaceExtension") AndAlso Not String.Equals(Convert.ToString(r("InterfaceExtension")), extension, StringComparison.OrdinalIgnoreCase) Then Continue For
                If String.Equals(Convert.ToString(r("ParameterName")), name, StringComparison.OrdinalIgnoreCase) Then Return Convert.ToString(r("ParameterValue"))
            Next
            Return ""
        End Function
        Public Function GetParamDetailValue(ByVal interfaceType As String, ByVal extension As String, ByVal name As String) As String
            Return Find(interfaceType, extension, name)
        End Function
        Public Function GetParamValue(ByVal interfaceType As String, ByVal name As String) As String
            Return Find(interfaceType, Nothing, name)
        End Function
    End Class

    ''' <summary>The open financial batch of an organization unit: rows of the table FinancialBatches
    ''' (OrganizationId, OrganizationUnitId, BatchId).</summary>
    Public Class FinancialBatchList
        Default Public ReadOnly Property Item(ByVal orgId As String, ByVal orgUnitId As String) As OpenBatchInformation
            Get
                Dim t As DataTable = StandIn.Database.Data.Tables("FinancialBatches")
                If t Is Nothing Then Return Nothing
                For Each r As DataRow In t.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso String.Equals(Convert.ToString(r("OrganizationId")), orgId, StringComparison.OrdinalIgnoreCase) AndAlso
                       String.Equals(Convert.ToString(r("OrganizationUnitId")), orgUnitId, StringComparison.OrdinalIgnoreCase) Then
                        Return New OpenBatchInformation With {.BatchId = Convert.ToString(r("BatchId")),
                                                        .BatchDate = If(t.Columns.Contains("BatchDate") AndAlso Not r.IsNull("BatchDate"), CDate(r("BatchDate")), Date.Today)}
                    End If
                Next
                Return Nothing
            End Get
        End Property
        Public Function Exists(ByVal orgId As String, ByVal orgUnitId As String) As Boolean
            Return Item(orgId, orgUnitId) IsNot Nothing
        End Function
    End Class

    Public Class OpenBatchInformation
        Public Property BatchId As String
        Public Property BatchDate As Date
    End Class

    Public Class MilerelDataContext
        Public ReadOnly Property ApplicationRuntimeParameters As API.Core.ApplicationRuntimeParameters
            Get
                Return App.ApplicationRuntimeParameters
            End Get
        End Property
    End Class

End Namespace
