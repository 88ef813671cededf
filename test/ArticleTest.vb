Imports System.Net.Http
Imports Microsoft.VisualStudio.TestTools.UnitTesting

<TestClass>
Public Class ArticleTest
    ''' <summary>
    ''' Targets a locally hosted site that must already be running; each request appends its content
    ''' ID.
    ''' </summary>
    Const Page As String = "http://127.0.0.1:8080/Public_GetArticle.aspx?ContentID="

    <TestMethod>
    Public Sub ShowsActivatedArticleOnly()
        Dim client As New HttpClient()
        Dim html = client.GetStringAsync(Page & "2").Result
        StringAssert.Contains(html, ">Second title</h1>")
        StringAssert.Contains(html, ">Second detail</div>")
        ' The page for content 3 must not contain the word Third anywhere.
        Assert.IsFalse(client.GetStringAsync(Page & "3").Result.Contains("Third"))
    End Sub
End Class
