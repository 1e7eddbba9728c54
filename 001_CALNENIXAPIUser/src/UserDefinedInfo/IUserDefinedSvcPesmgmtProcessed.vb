' Declares a processed-entry record and its collection. Each record is tied to a customer pair and
' an Integer ProcessId, and holds an OrderNumber and a FailureMessage. Fill takes the customer
' pair and ProcessId in the order the record declares them.
Option Explicit On
Option Strict On

Imports CALNENIX.API.Core

Namespace UserDefinedInfo

    Public Interface IUserDefinedSvcPesmgmtProcessed
        Inherits IBusinessObject

#Region "Data Properties"
        Property MasterCustomerId() As String
        Property SubcustomerId() As Integer
        ''' <summary>
        ''' ProcessId is an Integer, whereas ProjectId, NoteId and ProductId elsewhere are Long. So
        ''' values above Integer.MaxValue (2147483647) do not fit here.
        ''' </summary>
        Property ProcessId() As Integer
        Property OrderNumber() As String
        Property FailureMessage() As String
        Property AddedBy() As String
        Property AddedOn() As DateTime
        Property ChangedBy() As String
        Property ChangedOn() As DateTime
        Property ConcurrencyId() As Long
#End Region

    End Interface

    Public Interface IUserDefinedSvcPesmgmtProcesseds
        Inherits IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSvcPesmgmtProcessed
        Function CreateNew() As IUserDefinedSvcPesmgmtProcessed
        Function AddNew() As IUserDefinedSvcPesmgmtProcessed
        Overloads Function Add(ByVal Item As IUserDefinedSvcPesmgmtProcessed) As Integer
        Sub Remove(ByVal Item As IUserDefinedSvcPesmgmtProcessed)
        Overloads Sub Fill(ByVal MasterCustomerId As String, ByVal SubcustomerId As Integer, ByVal ProcessId As Integer)

    End Interface

End Namespace
