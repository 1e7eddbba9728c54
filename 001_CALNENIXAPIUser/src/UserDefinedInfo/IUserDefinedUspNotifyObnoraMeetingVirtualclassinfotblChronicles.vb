' Declares a typed collection whose indexer, CreateNew, AddNew, Add and Remove all work on
' IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle. Shadows on Add and Remove hides
' the base collection's members of those names when it is called through this interface, and no
' Fill is declared.
Option Strict Off


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicles
    Inherits CALNENIX.API.Core.IBusinessObjectCollection
    'Property declarations 
    Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle
    Function CreateNew() As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle
    Function AddNew() As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle
    Shadows Function Add(ByVal Item As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedUspNotifyObnoraMeetingVirtualclassinfotblChronicle)
End Interface
End Namespace
