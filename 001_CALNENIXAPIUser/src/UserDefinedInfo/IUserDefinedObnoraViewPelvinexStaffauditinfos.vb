' Collection of IUserDefinedObnoraViewPelvinexStaffauditinfo rows, typed in its indexer,
' factories, Add and Remove.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexStaffauditinfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexStaffauditinfo
    Function CreateNew() As IUserDefinedObnoraViewPelvinexStaffauditinfo
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexStaffauditinfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexStaffauditinfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexStaffauditinfo)
    ''' <summary>
    ''' Fill takes AuditStaffId as String, then AuditId and PlanId as Long, so the two Long
    ''' arguments can be swapped without a compile error.
    ''' </summary>
    Overloads Sub Fill(ByVal AuditStaffId As String, ByVal AuditId As Long, ByVal PlanId As Long)

End Interface

End Namespace
