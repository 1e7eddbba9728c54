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
                    _data.EnforceConstraints = False ' an item's row may lack a non-null value until it is saved
                End If
                Return _data
            End Get
        End Property

        Public Shared Sub Save()
            If Not String.IsNullOrEmpty(_file) Then Data.WriteXml(_file, XmlWriteMode.WriteSchema)
        End Sub

        ''' <summary>Writes the database without the new rows no save has reached (new items of a collection
        ''' never saved, such as a declined payment's receipt); the given rows are stored rows from then on.</summary>
        Public Shared Sub Save(ByVal rows As ICollection(Of DataRow))
            If String.IsNullOrEmpty(_file) Then Return
            Dim copy As DataSet = Data.Copy()
            For Each t As DataTable In Data.Tables
                Dim c As DataTable = copy.Tables(t.TableName)
                For i As Integer = t.Rows.Count - 1 To 0 Step -1
                    Dim r As DataRow = t.Rows(i)
                    If r.RowState = DataRowState.Added AndAlso Not rows.Contains(r) Then c.Rows.RemoveAt(i)
                Next
            Next
            copy.EnforceConstraints = True ' the rows written keep the database's constraints
            copy.WriteXml(_file, XmlWriteMode.WriteSchema)
            For Each r As DataRow In rows
                If r.RowState = DataRowState.Added OrElse r.RowState = DataRowState.Modified Then r.AcceptChanges()
            Next
        End Sub

    End Class

End Namespace
