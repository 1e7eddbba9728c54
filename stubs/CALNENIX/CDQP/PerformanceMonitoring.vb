' Stand-in: the platform's performance counters. As with system counters, a counter is known by
' its category and name: every instance with the same name counts into one value.
Imports System.Threading

Namespace CALNENIX.Server.Performance.Monitoring

    Public Class PerformanceMonitor

        Private Shared ReadOnly Values As New Dictionary(Of String, Long())()
        Private ReadOnly _value As Long()

        Public Sub New(ByVal category As String, ByVal name As String)
            SyncLock Values
                If Not Values.TryGetValue(category & "/" & name, _value) Then
                    _value = New Long(0) {}
                    Values.Add(category & "/" & name, _value)
                End If
            End SyncLock
        End Sub

        Public Function Increment() As Long
            Return Interlocked.Increment(_value(0))
        End Function

        Public Function IncrementBy(ByVal value As Long) As Long
            Return Interlocked.Add(_value(0), value)
        End Function

        Public ReadOnly Property RawValue As Long
            Get
                Return Interlocked.Read(_value(0))
            End Get
        End Property

    End Class

    Public Class AddressValidationPerformanceMonitors
        Private Const Category As String = "CDQP Address Validation"
        Public ReadOnly Property AddressValidationsPerSecond As New PerformanceMonitor(Category, "Address validations/sec")
        Public ReadOnly Property AverageAddressValidationsTime As New PerformanceMonitor(Category, "Average address validation time")
        Public ReadOnly Property AverageAddressValidationsTimeBase As New PerformanceMonitor(Category, "Average address validation time base")
    End Class

End Namespace
