' Typed collection of tracks with an Integer indexer, CreateNew, AddNew, Add and Remove. Its Fill
' takes a single Int64 TrackId, matching the item's TrackId.
Imports CALNENIX.API.Core
Imports System
Namespace UserDefinedInfo
    Public Interface IUserDefinedSklTracks
        Inherits CALNENIX.API.Core.IBusinessObjectCollection

        Default ReadOnly Property Item(ByVal nIndex As Integer) As IUserDefinedSklTrack


        Function CreateNew() As IUserDefinedSklTrack
        Function AddNew() As IUserDefinedSklTrack

        Function Add(ByVal Item As IUserDefinedSklTrack) As Integer
        Sub Remove(ByVal Item As IUserDefinedSklTrack)

        Sub Fill(
                ByVal TrackId As System.Int64)

    End Interface
End Namespace
