Imports CALNENIX.Server.CDQP.Messages.GeoCoding

''' <summary>
''' Represents the setup Strtegy for the Address Validator Service
''' </summary>
Public Class UserDefinedAddressValidator_SetupStrategy
    Implements CALNENIX.ExecutionEnvironment.IEnvironmentSetupStrategy

    ''' <summary>
    ''' Default constructor
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Registers the RequestConsumer in the MessageDispatchingStategy using
    ''' Reflection
    ''' </summary>
    Public Sub SetUp() Implements CALNENIX.ExecutionEnvironment.IEnvironmentSetupStrategy.SetUp
        ' Registers one consumer instance under the full type name of
        ' UserDefinedAddressValidationRequest, so the dispatcher sends requests with that key to
        ' its ProcessSync.
        Dim userDefinedAddressValidatorConsumer As New UserDefinedAddressValidatorRequestConsumer()
        CALNENIX.Messaging.Dispatching.DictionaryBasedMessageDispatchingStrategy.Instance.Associate(userDefinedAddressValidatorConsumer, GetType(UserDefinedAddressValidationRequest).FullName)
    End Sub
End Class
