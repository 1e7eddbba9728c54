' Declares a project work row keyed by ProjectId and Work, plus a typed list whose Fill takes
' those same two values: a Long project id and the work code as text. Its typed Add and Remove
' shadow the base collection's members.
Option Strict Off
Imports System

Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

    Partial Public Interface IUserDefinedMelsalinProjectWork
        Inherits CALNENIX.API.Core.IBusinessObject


        'Property declarations
        Property ProjectId() As Long
        ''' <summary>
        ''' Work is an ICode with a parallel String in WorkString, while Fill below takes Work only
        ''' as a String.
        ''' </summary>
        Property Work() As CALNENIX.API.Core.ICode
        Property WorkString() As String
        Property AddedBy() As String
        Property AddedOn() As Date
        Property ChangedBy() As String
        Property ChangedOn() As Date
        Property ConcurrencyId() As Long

    End Interface
    Partial Public Interface IUserDefinedMelsalinProjectWorks
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        'Property declarations
        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProjectWork
        Function CreateNew() As IUserDefinedMelsalinProjectWork
        Function AddNew() As IUserDefinedMelsalinProjectWork
        Shadows Function Add(ByVal Item As IUserDefinedMelsalinProjectWork) As Integer
        Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinProjectWork)


        'Fill 
        Overloads Sub Fill(ByVal ProjectId As Long, ByVal Work As String)
    End Interface
End Namespace
