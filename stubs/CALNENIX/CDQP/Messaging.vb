' Stand-in: the platform's messaging (messages, synchronous processors and the dictionary-based
' dispatcher that a message server hands each request to).

Namespace CALNENIX.Messaging

    Public Interface IMessage
    End Interface

    Public Interface ISynchronousMessageProcessor
        Function ProcessSync(ByVal message As IMessage) As IMessage
    End Interface

End Namespace

Namespace CALNENIX.Messaging.Dispatching

    ''' <summary>Sends each message to the processor associated with its type's full name.</summary>
    Public Class DictionaryBasedMessageDispatchingStrategy

        Public Shared ReadOnly Property Instance As New DictionaryBasedMessageDispatchingStrategy()

        Private ReadOnly _processors As New Dictionary(Of String, ISynchronousMessageProcessor)()

        Public Sub Associate(ByVal processor As ISynchronousMessageProcessor, ByVal messageTypeName As String)
            SyncLock _processors
                _processors(messageTypeName) = processor
            End SyncLock
        End Sub

        Public Function Dispatch(ByVal message As IMessage) As IMessage
            Dim processor As ISynchronousMessageProcessor = Nothing
            SyncLock _processors
                If Not _processors.TryGetValue(message.GetType().FullName, processor) Then
                    Throw New InvalidOperationException("No processor is associated with " & message.GetType().FullName)
                End If
            End SyncLock
            Return processor.ProcessSync(message)
        End Function

    End Class

End Namespace

Namespace CALNENIX.ExecutionEnvironment

    ''' <summary>Run once by the server at start; a plug-in registers its processors here.</summary>
    Public Interface IEnvironmentSetupStrategy
        Sub SetUp()
    End Interface

End Namespace
