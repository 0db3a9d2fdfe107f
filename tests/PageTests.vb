Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Runs against the started site (./test.sh starts it).
''' </summary>
Public Class PageTests
    Private Const PageUrl As String = "http://127.0.0.1:8080/WebForm1.aspx"
    Private ReadOnly client As New HttpClient()

    <Fact>
    Public Async Function PageShowsEditorAndCustomToolTable() As Task
        Dim html = Await client.GetStringAsync(PageUrl)

        ' Single fails on zero or repeated definitions; the editor's render script looks up
        ' RadEditorToolInitializer by each name from the tools file.
        Assert.Single(Regex.Matches(html, "RadEditorToolInitializer\['myTools'\] ="))
        Assert.Contains("document.getElementById('tblHolder')", html)
        Assert.Matches("<div id=""RadEditor1"" class=""Monochrome"" lang=""en-US"" style=""width:800px;height:600px;"">", html)
        ' Render writes true only when HasPermission, Editable and Enabled all hold.
        Assert.Contains("contenteditable=""true""", html)
        Assert.Matches("<table id=""tblHolder"">.*>Some label \.\.\.<.* value=""textbox value \.\.\."".*>check it<", html)
    End Function

    <Fact>
    Public Async Function PostBackSetsSampleValuesAgainAndKeepsCheckBox() As Task
        Dim html = Await client.GetStringAsync(PageUrl)
        ' Copies every hidden input, such as view state, so the post passes as a postback;
        ' ToDictionary throws if a name repeats.
        Dim fields = Regex.Matches(html, "<input type=""hidden"" name=""(\w+)"" id=""\w+"" value=""([^""]*)""").
            ToDictionary(Function(m) m.Groups(1).Value, Function(m) m.Groups(2).Value)
        fields("tBox_myTextBox") = "typed"
        ' A browser sends "on" for a checked checkbox.
        fields("cBox_myCheckBox") = "on"

        Dim response = Await client.PostAsync(PageUrl, New FormUrlEncodedContent(fields))
        html = Await response.Content.ReadAsStringAsync()

        ' The posted "typed" must not survive; the sample text is set again.
        Assert.Contains("value=""textbox value ...""", html)
        Assert.Contains("name=""cBox_myCheckBox"" checked=""checked""", html)
    End Function
End Class
