' Stand-in: the platform's diagnostics logging. Entries go to System.Diagnostics.Trace.

Namespace CALNENIX.Diagnostics

    Public Enum DiagnosticsEventCategory
        Logging
        Diagnostics
        Configuration
    End Enum

    Public NotInheritable Class DiagnosticsServices
        Public Shared ReadOnly Property DiagnosticsLogging As New DiagnosticsLogger()
    End Class

    Public Class DiagnosticsLogger

        Public Sub Info(ByVal category As DiagnosticsEventCategory, ByVal message As String)
            Global.System.Diagnostics.Trace.TraceInformation("{0}: {1}", category, message)
        End Sub

        Public Sub Warn(ByVal category As DiagnosticsEventCategory, ByVal message As String)
            Global.System.Diagnostics.Trace.TraceWarning("{0}: {1}", category, message)
        End Sub

        Public Sub [Error](ByVal category As DiagnosticsEventCategory, ByVal ex As Exception, ByVal message As String)
            Global.System.Diagnostics.Trace.TraceError("{0}: {1}{2}{3}", category, message, Environment.NewLine, ex)
        End Sub

    End Class

End Namespace
