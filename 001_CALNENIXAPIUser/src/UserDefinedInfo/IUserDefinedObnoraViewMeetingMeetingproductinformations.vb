' Typed collection that returns IUserDefinedObnoraViewMeetingMeetingproductinformation rows from
' its indexer, CreateNew and AddNew and accepts them in Add and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewMeetingMeetingproductinformations
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewMeetingMeetingproductinformation
    Function CreateNew() As IUserDefinedObnoraViewMeetingMeetingproductinformation
    Overloads Function AddNew() As IUserDefinedObnoraViewMeetingMeetingproductinformation
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewMeetingMeetingproductinformation) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewMeetingMeetingproductinformation)
    ''' <summary>
    ''' Fill takes ProductId as Long and InstrMasterCustomerId as String, the two item properties
    ''' that head the row.
    ''' </summary>
    Overloads Sub Fill(ByVal ProductId As Long, ByVal InstrMasterCustomerId As String)

End Interface

End Namespace
