' Registers one DuplicateMatchingRequestConsumer with the shared dispatching strategy under the
' DuplicateMatchingRequest type's full name, so messages of that type can be routed to it.
Imports CALNENIX.Messaging.Dispatching
Imports CALNENIX.Server.CDQP.Messages.DuplicateMatching

Public Class DuplicateMatching_SetupStrategy
    Implements ExecutionEnvironment.IEnvironmentSetupStrategy

    Sub SetUp() Implements CALNENIX.ExecutionEnvironment.IEnvironmentSetupStrategy.SetUp
        Dim duplicateMatchSyncProcess As New DuplicateMatchingRequestConsumer()

        DictionaryBasedMessageDispatchingStrategy.Instance.Associate(duplicateMatchSyncProcess, GetType(DuplicateMatchingRequest).FullName)
    End Sub

End Class
