' Stand-in for the OLE DB provider (System.Data.OleDb with the Jet engine behind an Access .mdb),
' which Mono does not implement. It keeps the provider's names and does the work through SQLite
' (Mono.Data.Sqlite): the "Data Source" of the OLE DB connection string names the database file.

Namespace OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Connection As SqliteConnection

        ''' <summary>Takes an OLE DB connection string such as "Provider=...;Data Source=C:\x\course.mdb".</summary>
        Public Sub New(ByVal sConnectionString As String)
            Dim oBuilder As New Common.DbConnectionStringBuilder()
            oBuilder.ConnectionString = sConnectionString
            ' Native SQLite does not see Mono's path mapping, so backslashes become slashes.
            Dim sFile As String = CStr(oBuilder("Data Source")).Replace("\", "/")
            Connection = New SqliteConnection("Data Source=" & sFile & ";Version=3;FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly m_oParameters As SqliteParameterCollection

        Friend Sub New(ByVal oParameters As SqliteParameterCollection)
            m_oParameters = oParameters
        End Sub

        ''' <summary>OLE DB parameters are positional: each binds to the next ? in the order added.</summary>
        Public Sub AddWithValue(ByVal sName As String, ByVal oValue As Object)
            Dim oParameter As New SqliteParameter()
            oParameter.Value = oValue
            m_oParameters.Add(oParameter)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private ReadOnly m_oCommand As SqliteCommand

        Public Sub New(ByVal sSql As String, ByVal oConnection As OleDbConnection)
            m_oCommand = New SqliteCommand(sSql, oConnection.Connection)
        End Sub

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(m_oCommand.Parameters)
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return m_oCommand.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(m_oCommand.ExecuteReader(behavior))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            m_oCommand.Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly m_oReader As SqliteDataReader

        Friend Sub New(ByVal oReader As SqliteDataReader)
            m_oReader = oReader
        End Sub

        Public Function Read() As Boolean
            Return m_oReader.Read()
        End Function

        ''' <summary>The named column of the current row; NULL gives DBNull.Value.</summary>
        Default Public ReadOnly Property Item(ByVal sName As String) As Object
            Get
                Return m_oReader(sName)
            End Get
        End Property

        Public Sub Close()
            m_oReader.Close()
        End Sub
    End Class

End Namespace
