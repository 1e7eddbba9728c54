Option Strict Off

Imports CALNENIX.API.Core
Imports CALNENIX.DatabaseUtility

Namespace UserDefinedInfo

    Partial Public Interface IUserDefinedMelsalinProjects
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        'Property declarations
        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedMelsalinProject
        ''' <summary>
        ''' Items are IUserDefinedMelsalinProject; Fill keys on ProjectId alone.
        ''' </summary>
        Function CreateNew() As IUserDefinedMelsalinProject
        Function AddNew() As IUserDefinedMelsalinProject
        ''' <summary>
        ''' Shadows hides the base collection's Add by name, so this typed version is reached only
        ''' through a reference typed as this interface, not the base one.
        ''' </summary>
        Shadows Function Add(ByVal Item As IUserDefinedMelsalinProject) As Integer
        ''' <summary>
        ''' Remove shadows the same way, taking only an IUserDefinedMelsalinProject when callers
        ''' hold this interface.
        ''' </summary>
        Shadows Sub Remove(ByVal Item As IUserDefinedMelsalinProject)


        'Fill 
        Overloads Sub Fill(ByVal ProjectId As Long)
    End Interface
End Namespace
