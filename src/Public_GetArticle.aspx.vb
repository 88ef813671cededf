' Looks up one news item by the ContentID request parameter on the first request and writes its
' title and detail into the page as HTML. The connection opened on each load is closed at unload.
Imports System.Web
Imports System.Web.UI
Imports System
Imports System.Web.UI.WebControls
Imports System.Collections.Generic
Imports POSMySQL
Imports POSMySQL.POSControl
Imports ClsBackOffice
Imports MySql.Data
Imports MySql.Data.MySqlClient


Partial Class Public_GetArticle
    Inherits System.Web.UI.Page

    Dim objDB As New POSMySQL.POSControl.CDBUtil
    ''' <summary>
    ''' Opened in Page_Load and closed in Page_Unload, so it lives for one request.
    ''' </summary>
    Dim objCnn As New MySqlConnection

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        objCnn = objDB.EstablishConnection

        If Not Page.IsPostBack Then
            ' A missing ContentID becomes 0, and a non-numeric one makes CInt throw.
            Me.GetNews(CInt(Request.Params("ContentID")))
        End If
    End Sub
    Protected Sub Page_Unload(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Unload
        objCnn.Close()
    End Sub

    Public Sub GetNews(ByVal contentID As Integer)
        Dim NewsRows As List(Of ClsBackOffice.News_ContentData) = ClsBackOffice.ManageBackOffice.News_ListContent(objDB, objCnn, -1, -1, contentID, -1, 1)
        ' With no match, both elements keep their markup content.
        If NewsRows.Count = 0 Then Exit Sub

        ' Only the first returned row is shown.
        titleHeader.InnerHtml = NewsRows(0).Title
        contentDetail.InnerHtml = NewsRows(0).Detail

    End Sub
End Class
