''' <summary>
''' Reads and writes the course database at g_sDbLocation through OLE DB. Each call opens its own
''' connection.
''' </summary>
Public Class CDataServices

    Private m_sConnection As String

    Public Sub New()
        m_sConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & g_sDbLocation
    End Sub

    ''' <summary>
    ''' Runs a query and hands back its reader; closing the reader closes its connection.
    ''' </summary>
    Public Function GetReader(ByVal sSql As String) As OleDb.OleDbDataReader
        Dim oConn As New OleDb.OleDbConnection(m_sConnection)
        oConn.Open()
        Dim oCmd As New OleDb.OleDbCommand(sSql, oConn)
        Return oCmd.ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    ''' <summary>
    ''' Runs a command with its ? parameters bound to the values in their order; gives the count
    ''' of rows changed.
    ''' </summary>
    Public Function Execute(ByVal sSql As String, ByVal ParamArray oValues() As Object) As Integer
        Using oConn As New OleDb.OleDbConnection(m_sConnection)
            oConn.Open()
            Using oCmd As New OleDb.OleDbCommand(sSql, oConn)
                For Each oValue As Object In oValues
                    oCmd.Parameters.AddWithValue("?", oValue)
                Next
                Return oCmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    Public Sub UpdateRecord(ByVal sSql As String, ByVal sTask As String, ByVal sTech As String, _
                            ByVal sTemp As String, ByVal sKey As String)
        Execute(sSql, sTask, sTech, sTemp, sKey)
    End Sub

    Public Sub UpdatePassword(ByVal sSql As String)
        Execute(sSql)
    End Sub

End Class
