' Stand-in: the platform's database. One in-memory DataSet, read from the DataSet XML file (with its
' schema) that the setting "CALNENIX.DatabaseFile" names, and written back to that file on Save.
Imports System.Data

Namespace CALNENIX.StandIn

    Public NotInheritable Class Database

        Private Shared _data As DataSet
        Private Shared _file As String = System.Configuration.ConfigurationManager.AppSettings("CALNENIX.DatabaseFile")

        ''' <summary>The database file; setting it drops the rows read from the previous one.</summary>
        Public Shared Property File As String
            Get
                Return _file
            End Get
            Set(value As String)
                _file = value
                _data = Nothing
            End Set
        End Property

        Public Shared ReadOnly Property Data As DataSet
            Get
                If _data Is Nothing Then
                    _data = New DataSet("Database")
                    If Not String.IsNullOrEmpty(_file) AndAlso IO.File.Exists(_file) Then _data.ReadXml(_file, XmlReadMode.ReadSchema)
                    _data.AcceptChanges() ' rows read from the file are stored rows, not new ones
                End If
                Return _data
            End Get
        End Property

        Public Shared Sub Save()
            If Not String.IsNullOrEmpty(_file) Then Data.WriteXml(_file, XmlWriteMode.WriteSchema)
        End Sub

    End Class

End Namespace
