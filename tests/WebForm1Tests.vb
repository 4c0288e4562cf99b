Imports System.Net
Imports System.Text.RegularExpressions
Imports Xunit

Public Class WebForm1Tests
    Const Url As String = "http://127.0.0.1:8080/WebForm1.aspx"

    Private Shared Function Post(ByVal page As String, ByVal box As String) As String
        ' The __VIEWSTATE value is copied from the given page so the server gets back the Text
        ' stored on the previous response.
        Dim form As New Specialized.NameValueCollection From {{"__VIEWSTATE", Regex.Match(page, "__VIEWSTATE"" value=""([^""]*)").Groups(1).Value}, {"txtTest", box}}
        Return Text.Encoding.UTF8.GetString(New WebClient().UploadValues(Url, form))
    End Function

    <Fact>
    Public Sub ShowsEachControlWithItsContent()
        Dim page = New WebClient().DownloadString(Url)
        ' \s* allows whitespace around the child text inside the center tag.
        Assert.Matches("<center>\s*Centred text\s*</center>", page)
        Assert.Contains("<font color=""red"">Red text</font>", page)
        Assert.Contains("<button type=""button"" onclick=""alert(&quot;Click me&quot;)"">Click me", page)
        Assert.Contains("<input name=""txtTest""", page)
    End Sub

    <Fact>
    Public Sub NewTextRaisesChangeOnceAndStaysInTheBox()
        Dim fresh = New WebClient().DownloadString(Url)
        ' Posting an empty string to a fresh page raises no Change, because VB's <> treats a
        ' Nothing string as equal to "".
        Assert.DoesNotContain("Text changed!", Post(fresh, ""))
        Dim page = Post(fresh, "Say ""hi""")
        Assert.StartsWith("Text changed!", page)
        ' The posted quotes come back as &quot;, because Render attribute-encodes Text.
        Assert.Contains("value=""Say &quot;hi&quot;""", page)
        ' Posting the same text again with the returned page's view state leaves Text unchanged,
        ' so no event is raised.
        Assert.DoesNotContain("Text changed!", Post(page, "Say ""hi"""))
    End Sub
End Class
