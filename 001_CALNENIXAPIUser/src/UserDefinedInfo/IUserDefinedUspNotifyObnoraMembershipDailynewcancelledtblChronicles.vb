' Declares a typed collection of
' IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle items, with an indexer,
' CreateNew, AddNew, and Add and Remove that shadow the base members. Unlike the keyed lists
' beside it, it declares no Fill of its own, so nothing here loads items by key.
Option Strict Off


Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

Partial Public Interface IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicles
	Inherits CALNENIX.API.Core.IBusinessObjectCollection
	'Property declarations 
	Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle 
    Function CreateNew() As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle 
    Function AddNew() As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle 
    Shadows Function Add (ByVal Item As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle ) As Integer 
    Shadows Sub Remove(ByVal Item As IUserDefinedUspNotifyObnoraMembershipDailynewcancelledtblChronicle )
End Interface
End Namespace
