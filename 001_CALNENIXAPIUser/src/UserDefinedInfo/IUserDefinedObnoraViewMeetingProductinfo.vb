' Read-only product row with code, course, OnsiteFlag and WebinarFlag booleans and owner fields;
' its collection's Fill takes ProductId alone.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewMeetingProductinfo
	Inherits IBusinessObject

    ReadOnly Property ProductId() As Long
    ReadOnly Property ProductCode() As String
    ReadOnly Property CourseCode() As String
    ReadOnly Property OnsiteFlag() As Boolean
    ReadOnly Property WebinarFlag() As Boolean
    ReadOnly Property OwnerCustomerId() As String
    ReadOnly Property OwnerLabelName() As String

End Interface

End Namespace
