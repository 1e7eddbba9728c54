' Declares typed collection contracts for the notification chronicle item types, each extending
' IBusinessObjectCollection. Every contract has the same shape: CreateNew, AddNew and Add hand
' back or take the specific item interface, Remove takes one item, and a default indexed Item
' reads one by position. The Shadows members hide any same-named inherited members, so callers
' holding these interfaces work with the specific item type, while a caller holding a plain
' IBusinessObjectCollection reference reaches the inherited members instead. Option Strict On and
' Option Explicit On turn implicit narrowing conversions, late binding and undeclared variables
' into compile errors in this file.
Option Strict On
Option Explicit On 

Imports CALNENIX.API.Core
Imports CALNENIX.API.Generated
Imports CALNENIX.Shared
Imports CALNENIX.API.Base

Namespace UserDefinedInfo

#Region " Generated Interfaces "


Partial Public Interface IUserDefinedNotifyObnoraCustomerCustomerinfoupdateItChronicles
    Inherits IBusinessObjectCollection

    ''' <summary>
    ''' CreateNew and AddNew both take no arguments and return the specific item interface, so
    ''' nothing in the contract passes keys or starting values in when an item is created.
    ''' </summary>
    Shadows Function CreateNew() As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateItChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateItChronicle
    ''' <summary>
    ''' Add takes an item that is already built and returns an Integer. Remove takes the item itself
    ''' rather than a position, so a caller needs the item reference, for example one read through
    ''' Item, before it can remove it.
    ''' </summary>
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateItChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateItChronicle)


    ''' <summary>
    ''' The Default modifier lets a caller write list(i) instead of list.Item(i). Because it returns
    ''' the specific item interface, no CType from a base item type is needed; under Option Strict
    ''' On such an implicit narrowing cast would not compile.
    ''' </summary>
    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateItChronicle


End Interface
Partial Public Interface IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicles
    Inherits IBusinessObjectCollection

    ''' <summary>
    ''' The Sa collection matches the It collection member for member, but the item types differ.
    ''' Passing an It chronicle to this Add is an implicit interface-to-interface narrowing
    ''' conversion, which Option Strict On rejects at compile time.
    ''' </summary>
    Shadows Function CreateNew() As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraCustomerCustomerinfoupdateSaChronicle


End Interface

Partial Public Interface IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicles
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraMeetingAfterseminarinformationChronicle


End Interface
Partial Public Interface IUserDefinedNotifyObnoraMeetingClassdocumentsChronicles
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraMeetingClassdocumentsChronicle


End Interface

Partial Public Interface IUserDefinedNotifyObnoraMemberInfoUpdateChronicles
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedNotifyObnoraMemberInfoUpdateChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraMemberInfoUpdateChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraMemberInfoUpdateChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraMemberInfoUpdateChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraMemberInfoUpdateChronicle


End Interface
Partial Public Interface IUserDefinedNotifyObnoraMembersEmployeesBuildingAttendingClassChronicles
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedNotifyObnoraMembersEmployeesBuildingAttendingClassChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraMembersEmployeesBuildingAttendingClassChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraMembersEmployeesBuildingAttendingClassChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraMembersEmployeesBuildingAttendingClassChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraMembersEmployeesBuildingAttendingClassChronicle


End Interface

Partial Public Interface IUserDefinedNotifyObnoraMembershipAutoSuspensionChronicles
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedNotifyObnoraMembershipAutoSuspensionChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraMembershipAutoSuspensionChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraMembershipAutoSuspensionChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraMembershipAutoSuspensionChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraMembershipAutoSuspensionChronicle


End Interface

Partial Public Interface IUserDefinedNotifyObnoraNewMemberLoginChronicles
    Inherits IBusinessObjectCollection

    Shadows Function CreateNew() As IUserDefinedNotifyObnoraNewMemberLoginChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraNewMemberLoginChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraNewMemberLoginChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraNewMemberLoginChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraNewMemberLoginChronicle


End Interface

Partial Public Interface IUserDefinedNotifyObnoraNewSeminarRegistrationChronicles
    Inherits IBusinessObjectCollection

    ''' <summary>
    ''' The members these contracts declare include no Fill method, unlike the view collections in
    ''' the neighbouring interfaces. The declared ways to put items in are CreateNew, AddNew and
    ''' Add.
    ''' </summary>
    Shadows Function CreateNew() As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle
    Shadows Function AddNew() As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle
    Shadows Function Add(ByVal Item As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle) As Integer
    Shadows Sub Remove(ByVal Item As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle)


    Shadows Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedNotifyObnoraNewSeminarRegistrationChronicle

End Interface

#End Region

End Namespace
