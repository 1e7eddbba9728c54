' Read-only row per product and instructor, carrying department, course, onsite and webinar flags
' and counts; ProductId and InstrMasterCustomerId are the two keys its collection's Fill takes.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewMeetingMeetingproductinformation
	Inherits IBusinessObject

    ReadOnly Property ProductId() As Long
    ReadOnly Property InstrMasterCustomerId() As String
    ReadOnly Property Instructor() As String
    ReadOnly Property DeptCode() As String
    ReadOnly Property Department() As String
    ReadOnly Property CourseCode() As String
    ReadOnly Property UserDefinedOnsiteFlag() As Boolean
    ReadOnly Property UserDefinedWebinarFlag() As Boolean
    ReadOnly Property Participants() As Integer
    ''' <summary>
    ''' Total is a Decimal, while Participants and StaffCount are Integers.
    ''' </summary>
    ReadOnly Property Total() As Decimal
    ReadOnly Property StaffCount() As Integer
    

End Interface

End Namespace
