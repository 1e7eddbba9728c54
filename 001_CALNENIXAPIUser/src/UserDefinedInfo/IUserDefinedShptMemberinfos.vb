' Typed collection of IUserDefinedShptMemberinfo items with an Integer indexer, CreateNew, AddNew,
' Add and Remove. Unlike every other collection in this set, it declares no Fill.
Imports CALNENIX.API.Core
Namespace UserDefinedInfo
    Public Interface IUserDefinedShptMemberinfos
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedShptMemberinfo


        Function CreateNew() As IUserDefinedShptMemberinfo
        Function AddNew() As IUserDefinedShptMemberinfo

        Function Add(ByVal Item As IUserDefinedShptMemberinfo) As Integer
        Sub Remove(ByVal Item As IUserDefinedShptMemberinfo)

    End Interface
End Namespace
