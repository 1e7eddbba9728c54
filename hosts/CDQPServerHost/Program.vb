' Start of the CDQP server: runs every environment setup strategy of CALNENIX.Server.CDQP, reads one
' request message from an XML file (its root element is the message class's name), dispatches it
' and prints the response as XML.
Imports System.Xml.Serialization
Imports CALNENIX.ExecutionEnvironment
Imports CALNENIX.Messaging
Imports CALNENIX.Messaging.Dispatching

Public Module Program

    Function Main(ByVal args As String()) As Integer
        If args.Length <> 1 Then
            Console.Error.WriteLine("usage: CDQPServerHost.exe <request.xml>")
            Return 2
        End If
        SetUp()
        Dim response As IMessage = Dispatch(args(0))
        If response Is Nothing Then
            Console.WriteLine("(no response)")
        Else
            Call New XmlSerializer(response.GetType()).Serialize(Console.Out, response)
            Console.WriteLine()
        End If
        Return 0
    End Function

    ''' <summary>Runs every IEnvironmentSetupStrategy of the CDQP assembly.</summary>
    Public Sub SetUp()
        For Each type In GetType(CALNENIX.Server.CDQP.CDQPBase).Assembly.GetTypes()
            If GetType(IEnvironmentSetupStrategy).IsAssignableFrom(type) AndAlso Not type.IsAbstract Then
                DirectCast(Activator.CreateInstance(type), IEnvironmentSetupStrategy).SetUp()
            End If
        Next
    End Sub

    ''' <summary>Reads the request message in the file and dispatches it.</summary>
    Public Function Dispatch(ByVal file As String) As IMessage
        Dim root = XDocument.Load(file).Root
        Dim type = GetType(IMessage).Assembly.GetTypes().Single(Function(t) t.Name = root.Name.LocalName AndAlso GetType(IMessage).IsAssignableFrom(t))
        Dim request = DirectCast(New XmlSerializer(type).Deserialize(root.CreateReader()), IMessage)
        Return DictionaryBasedMessageDispatchingStrategy.Instance.Dispatch(request)
    End Function

End Module
