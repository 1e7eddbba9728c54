' Registers one GeoCodingRequestConsumer with the shared dispatching strategy under the
' GeoCodeAddressRequest type's full name, so messages of that type can be routed to it.
Imports CALNENIX.Server.CDQP.Messages.GeoCoding
Imports CALNENIX.Messaging.Dispatching

Public Class GeoCoding_SetupStrategy
    Implements ExecutionEnvironment.IEnvironmentSetupStrategy

    Sub SetUp() Implements CALNENIX.ExecutionEnvironment.IEnvironmentSetupStrategy.SetUp
        Dim geoCodingSyncProcess As New GeoCodingRequestConsumer()

        DictionaryBasedMessageDispatchingStrategy.Instance.Associate(geoCodingSyncProcess, GetType(GeoCodeAddressRequest).FullName)
    End Sub

End Class
