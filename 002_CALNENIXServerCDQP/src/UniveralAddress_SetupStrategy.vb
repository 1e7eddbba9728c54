' Registers one ValidateAddressRequestConsumer with the shared dispatching strategy under the
' ValidateAddressRequest type's full name, so messages of that type can be routed to it.
Imports CALNENIX.Messaging.Dispatching
Imports CALNENIX.Server.CDQP.Messages.UniversalAddress

Public Class UniveralAddress_SetupStrategy
    Implements ExecutionEnvironment.IEnvironmentSetupStrategy

    Sub SetUp() Implements CALNENIX.ExecutionEnvironment.IEnvironmentSetupStrategy.SetUp

        Dim validateAddressSyncProcess As New ValidateAddressRequestConsumer()

        DictionaryBasedMessageDispatchingStrategy.Instance.Associate(validateAddressSyncProcess, GetType(ValidateAddressRequest).FullName)

    End Sub


End Class
