Imports MySql.Data.MySqlClient
Imports POSMySQL.POSControl

Namespace ClsBackOffice
    Public Class News_ContentData
        Public Property Title As String
        Public Property Detail As String
    End Class

    Public Class ManageBackOffice
        ' -1 means all.
        Public Shared Function News_ListContent(ByVal objDB As CDBUtil, ByVal objCnn As MySqlConnection, ByVal langID As Integer, ByVal newsGroupID As Integer, ByVal contentID As Integer, ByVal shopID As Integer, ByVal activated As Integer) As List(Of News_ContentData)
            ' Each filter becomes true when its parameter is -1, so contentID 2 with activated -1
            ' returns content 2 whatever its Activated value, while both fixed gives an exact
            ' match.
            Dim cmd As New MySqlCommand("SELECT Title, Detail FROM News_Content WHERE (@ContentID = -1 OR ContentID = @ContentID) AND (@Activated = -1 OR Activated = @Activated)", objCnn)
            cmd.Parameters.AddWithValue("@ContentID", contentID)
            cmd.Parameters.AddWithValue("@Activated", activated)
            Dim rows As New List(Of News_ContentData)
            ' The reader is disposed before returning, leaving objCnn open for the caller.
            Using reader As MySqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    ' Rows come back in whatever order the database yields, since the query has no
                    ' ORDER BY.
                    rows.Add(New News_ContentData With {.Title = reader("Title").ToString, .Detail = reader("Detail").ToString})
                End While
            End Using
            Return rows
        End Function
    End Class
End Namespace
