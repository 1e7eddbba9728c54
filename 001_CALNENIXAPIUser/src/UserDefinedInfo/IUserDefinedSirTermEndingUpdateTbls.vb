' Declares a typed collection contract over IBusinessObjectCollection for
' IUserDefinedSirTermEndingUpdateTbl items.
Imports CALNENIX.API.Core

Namespace UserDefinedInfo
Partial Public Interface IUserDefinedSirTermEndingUpdateTbls
Inherits IBusinessObjectCollection
	Default Overloads ReadOnly Property Item(ByVal nIndex as Integer) As IUserDefinedSirTermEndingUpdateTbl
	''' <summary>
	''' CreateNew and AddNew both return a new typed item, and the interface leaves to the
	''' implementing class whether either one also puts it in the list.
	''' </summary>
	Overloads Function CreateNew() As IUserDefinedSirTermEndingUpdateTbl
	Overloads Function AddNew() As IUserDefinedSirTermEndingUpdateTbl
	Overloads Function Add(Item as IUserDefinedSirTermEndingUpdateTbl) As Integer
	Overloads Sub Remove(Item as IUserDefinedSirTermEndingUpdateTbl)
End Interface

End Namespace
