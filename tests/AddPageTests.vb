' Starts the site once for all tests through the bash start script on a free loopback port, waits
' until the page answers, and stops it after the last test. Every test reaches the page over HTTP
' through Send, which either GETs it or first GETs it to copy its hidden fields and then posts the
' five text box values with the Add button. The tests check the returned markup with regular
' expressions: rendered controls, server-side validation, client validation script, refusal of
' posted markup, and view state that differs between requests.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports NUnit.Framework

' Serves the site with ./start on a free loopback port and uses the page as a browser does.
Public Class AddPageTests
    Private site As Process
    Private url As String

    <OneTimeSetUp>
    Public Sub StartSite()
        ' Binding to port 0 lets the OS pick a free port, and the listener is stopped so that the
        ' site can take that port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        url = "http://127.0.0.1:" & port & "/reports/add.aspx"
        Dim start As New ProcessStartInfo("bash", "start") With {.UseShellExecute = False,
            .WorkingDirectory = Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../..")}
        start.EnvironmentVariables("PORT") = port
        site = Process.Start(start)
        ' Polls up to 120 times at half-second intervals, about a minute, until the response
        ' contains form1; while the site is not listening, Send returns an empty string, so the
        ' loop keeps waiting.
        For attempt = 1 To 120
            Threading.Thread.Sleep(500)
            If Send().Contains("form1") Then Return
        Next
    End Sub

    <OneTimeTearDown>
    Public Sub StopSite()
        ' TERM, so that the start script stops the servers it started.
        Process.Start("kill", site.Id).WaitForExit()
        site.WaitForExit()
    End Sub

    ' GETs the page, or posts its hidden fields with the five field values and the Add button.
    Private Function Send(Optional ByVal values As String() = Nothing, Optional ByVal userAgent As String = "") As String
        Using client As New WebClient()
            client.Headers("User-Agent") = userAgent
            Try
                If values Is Nothing Then Return client.DownloadString(url)
                Dim form As New NameValueCollection()
                ' A fresh GET supplies the double-underscore hidden fields, such as __VIEWSTATE,
                ' so that the post is handled as a postback of that page.
                For Each hidden As Match In Regex.Matches(Send(), "name=""(__\w+)"" id=""\w+"" value=""([^""]*)")
                    form(hidden.Groups(1).Value) = hidden.Groups(2).Value
                Next
                For i = 0 To 4
                    form({"Title", "Date", "Email", "Phone", "Pages"}(i) & "TextBox") = values(i)
                Next
                form("AddButton") = "Add"
                Return Text.Encoding.UTF8.GetString(client.UploadValues(url, form))
            Catch ex As WebException
                ' Error responses are still read as text so that tests can inspect them, as
                ' PostedMarkupIsRefused does; only a request with no response at all becomes an
                ' empty string.
                If ex.Response Is Nothing Then Return ""
                Return New StreamReader(ex.Response.GetResponseStream()).ReadToEnd()
            End Try
        End Using
    End Function

    <Test>
    Public Sub GetServesTheFormWithItsControls()
        Dim page = Send()
        StringAssert.IsMatch("<title>\s*Add report\s*</title>", page)
        StringAssert.Contains("/ScriptResource.axd?", page)
        StringAssert.IsMatch("<div id=""MainPanel"">(\s*\w.*id=""\w+TextBox"" />){5}\s*<input type=""submit"" name=""AddButton"" value=""Add""", page)
        StringAssert.Contains("<div id=""ValidationSummary1"" style=""color:Red;height:67px;"">", page)
    End Sub

    <Test>
    Public Sub PostBackFlagsEachBadFieldAndKeepsGoodValues()
        ' Each value fails a check on a different field, so five validator asterisks are expected.
        Dim bad = Send({"", "31/13/2020", "x@y", "12ab", "-1"})
        Assert.AreEqual(5, Regex.Matches(bad, "Validator\d"" style=""color:Red;"">\*<").Count)
        StringAssert.DoesNotContain("A title is required.", bad)
        Dim good = Send({"Report", "31/12/2020", "a@b.cd", "+44 1234 5678", "12"})
        StringAssert.DoesNotContain(">*<", good)
        StringAssert.Contains("value=""+44 1234 5678""", good)
    End Sub

    <Test>
    Public Sub CurrentBrowserGetsClientValidationWithMessageBox()
        ' Sends a current Chrome user agent, which ASP.NET treats as able to run client script, so
        ' the validator setup script is rendered.
        Dim page = Send(userAgent:="Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/156.0.0.0 Safari/537.36")
        StringAssert.Contains("ValidationSummary1.showmessagebox = ""True""", page)
        StringAssert.Contains("RequiredFieldValidator1.controltovalidate = ""TitleTextBox""", page)
    End Sub

    <Test>
    Public Sub PostedMarkupIsRefused()
        StringAssert.Contains("potentially dangerous Request.Form value", Send({"<script>", "", "", "", ""}))
    End Sub

    <Test>
    Public Sub EachRequestGetsAFreshPageWithEncryptedViewState()
        Dim viewState = Function() Regex.Match(Send(), "__VIEWSTATE"" value=""([^""]*)").Groups(1).Value
        Dim first = viewState(), second = viewState()
        Assert.AreNotEqual(first, second)
        ' Decoding the view state from Base64 and checking its first byte tells encrypted data
        ' apart from the plain serialized form.
        Assert.AreNotEqual(&HFF, Convert.FromBase64String(second)(0), "plain view state starts with FF 01")
    End Sub
End Class
