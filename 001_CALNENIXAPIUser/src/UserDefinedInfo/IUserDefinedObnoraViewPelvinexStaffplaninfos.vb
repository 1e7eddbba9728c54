' Collection of IUserDefinedObnoraViewPelvinexStaffplaninfo rows with the shared indexer, factory,
' Add and Remove shape.
Imports CALNENIX.API.Core


Namespace UserDefinedInfo

Public Interface IUserDefinedObnoraViewPelvinexStaffplaninfos
	Inherits IBusinessObjectCollection

    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedObnoraViewPelvinexStaffplaninfo
    Function CreateNew() As IUserDefinedObnoraViewPelvinexStaffplaninfo
    Overloads Function AddNew() As IUserDefinedObnoraViewPelvinexStaffplaninfo
    Overloads Function Add(ByVal Item As IUserDefinedObnoraViewPelvinexStaffplaninfo) As Integer
    Overloads Sub Remove(ByVal Item As IUserDefinedObnoraViewPelvinexStaffplaninfo)
    ''' <summary>
    ''' Fill takes StaffId as String, then PlanId and LocationId as Decimal, in the item's property
    ''' order.
    ''' </summary>
    Overloads Sub Fill(ByVal StaffId As String, ByVal PlanId As Decimal, ByVal LocationId As Decimal)

End Interface

End Namespace
