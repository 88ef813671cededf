Imports System.Web.Configuration
Imports MySql.Data.MySqlClient

Namespace POSMySQL.POSControl
    Public Class CDBUtil
        Public Function EstablishConnection() As MySqlConnection
            ' Uses the connection string named POS from web configuration; a missing entry throws
            ' here.
            Dim objCnn As New MySqlConnection(WebConfigurationManager.ConnectionStrings("POS").ConnectionString)
            objCnn.Open()
            ' Returned open; the caller must dispose it.
            Return objCnn
        End Function
    End Class
End Namespace
