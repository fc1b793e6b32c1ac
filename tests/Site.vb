Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' A browser's side of the site that ./start serves (SITE_URL, else http://127.0.0.1:8080/): it signs in through the
''' sign-in stand-in, opens the Uniform Request page and posts it back as a browser does, with the form's fields
''' (less the disabled ones and the buttons) and the control that was clicked. Redirects are not followed.
''' </summary>
Public Class Site
    Private Shared ReadOnly BaseUrl As New Uri(If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080/"))
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False})
    Private ReadOnly fields As New Dictionary(Of String, String)
    Private url As Uri

    ''' <summary>The last response's body, and where it was sent on to (Nothing when it was not).</summary>
    Public Property Html As String
    Public Property Location As String

    Public Sub New(Optional ByVal signIn As Boolean = True)
        If signIn Then Send(New Uri(BaseUrl, "Login.aspx"), New Dictionary(Of String, String) From {{"UserCode", "TESTER"}})
    End Sub

    Public Function Open(Optional ByVal query As String = "") As Site
        Return Send(New Uri(BaseUrl, "Laundry/UnifromRequest.aspx" & query), Nothing)
    End Function

    Public Function Lookup(ByVal query As String) As String
        Return Send(New Uri(BaseUrl, "Laundry/UniformLookup.ashx" & query), Nothing).Html
    End Function

    ''' <summary>Sets a field of the form for the next postback.</summary>
    Public Function SetField(ByVal name As String, ByVal value As String) As Site
        fields(name) = value
        Return Me
    End Function

    ''' <summary>The entry row's boxes: names in the boxes and their ActiveList fields, codes in their HideList fields.</summary>
    Public Function Entry(ByVal dept As String, ByVal deptCode As String, ByVal emp As String, ByVal empCode As String,
                          ByVal item As String, ByVal itemCode As String, ByVal qty As String) As Site
        Dim footer As String = FooterPrefix()
        For Each f In {("txtDEPT", dept), ("txtDEPTactiveList", dept), ("txtDEPThideList", deptCode), ("txtEMP", emp),
                       ("txtEMPactiveList", emp), ("txtEMPhideList", empCode), ("txtITEMS", item), ("txtITEMactiveList", item),
                       ("txtITEMhideList", itemCode), ("txtQTY", qty)}
            fields(footer & f.Item1) = f.Item2
        Next
        Return Me
    End Function

    ''' <summary>The name prefix of the repeater's entry (footer) row, such as "rptItemSelection$ctl03$".</summary>
    Public Function FooterPrefix() As String
        Return Regex.Match(Html, "name=""(rptItemSelection\$\w+\$)txtDEPT""").Groups(1).Value
    End Function

    Public Function Click(ByVal button As String) As Site
        Return PostBack(New Dictionary(Of String, String) From {{button, Field(button)}})
    End Function

    Public Function ClickImage(ByVal button As String) As Site
        Return PostBack(New Dictionary(Of String, String) From {{button & ".x", "5"}, {button & ".y", "5"}})
    End Function

    ''' <summary>A postback by script (__doPostBack), as an AutoPostBack radio button or a script button sends it.</summary>
    Public Function PostBackFrom(ByVal target As String) As Site
        Return PostBack(New Dictionary(Of String, String) From {{"__EVENTTARGET", target}})
    End Function

    Private Function PostBack(ByVal clicked As Dictionary(Of String, String)) As Site
        Dim form As New Dictionary(Of String, String)(fields)
        For Each pair In clicked
            form(pair.Key) = pair.Value
        Next
        Dim action As String = WebUtility.HtmlDecode(Regex.Match(Html, "<form [^>]*action=""([^""]*)""").Groups(1).Value)
        Return Send(New Uri(url, action), form)
    End Function

    Private Function Send(ByVal target As Uri, ByVal form As Dictionary(Of String, String)) As Site
        Dim response As HttpResponseMessage = If(form Is Nothing, client.GetAsync(target).Result,
                                                 client.PostAsync(target, New FormUrlEncodedContent(form)).Result)
        url = target
        Html = response.Content.ReadAsStringAsync().Result
        Location = response.Headers.Location?.ToString()
        fields.Clear()
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim a As Dictionary(Of String, String) = Attributes(tag.Value)
            Dim type As String = If(a.GetValueOrDefault("type"), "text").ToLowerInvariant()
            If Not a.ContainsKey("name") OrElse a.ContainsKey("disabled") OrElse {"submit", "button", "image"}.Contains(type) OrElse
               ((type = "radio" OrElse type = "checkbox") AndAlso Not a.ContainsKey("checked")) Then Continue For
            fields(a("name")) = If(a.GetValueOrDefault("value"), If(type = "radio", a("name"), ""))
        Next
        Return Me
    End Function

    Private Shared Function Attributes(ByVal tag As String) As Dictionary(Of String, String)
        Dim a As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In Regex.Matches(tag, "([\w$:-]+)=""([^""]*)""")
            a(m.Groups(1).Value) = WebUtility.HtmlDecode(m.Groups(2).Value)
        Next
        Return a
    End Function

    ''' <summary>The value of the input named (or with the id) name, Nothing where the page has none.</summary>
    Public Function Field(ByVal name As String) As String
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim a As Dictionary(Of String, String) = Attributes(tag.Value)
            If a.GetValueOrDefault("name") = name OrElse a.GetValueOrDefault("id") = name Then Return If(a.GetValueOrDefault("value"), "")
        Next
        Return Nothing
    End Function

    ''' <summary>An attribute of the element with that id, Nothing where the page has no such element.</summary>
    Public Function Attribute(ByVal id As String, ByVal name As String) As String
        Dim tag As Match = Regex.Match(Html, "<\w+\b[^>]*\bid=""" & Regex.Escape(id) & """[^>]*>")
        Return If(tag.Success, If(Attributes(tag.Value).GetValueOrDefault(name), ""), Nothing)
    End Function

    ''' <summary>The text inside the element with that id.</summary>
    Public Function Text(ByVal id As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(Html, "id=""" & Regex.Escape(id) & """[^>]*>([^<]*)<").Groups(1).Value).Trim()
    End Function

    ''' <summary>The messages that the server's scripts show: ShowError('kind','message'), as "kind: message".</summary>
    Public Function Messages() As List(Of String)
        Return Regex.Matches(Html, "ShowError\('(\w+)','([^']*)'\)").Select(Function(m) m.Groups(1).Value & ": " & m.Groups(2).Value).ToList()
    End Function

    ''' <summary>The item rows that the page shows, each as "department code | employee code | item code | quantity".</summary>
    Public Function Rows() As List(Of String)
        Return Regex.Matches(Html, "LBLDeptName_\d+"">([^<]*)</span>[\s\S]*?hidDeptCode[^>]*value=""([^""]*)""[\s\S]*?LBLempName_\d+"">([^<]*)</span>" &
                             "[\s\S]*?hidEmpCode[^>]*value=""([^""]*)""[\s\S]*?hidItemName[^>]*value=""([^""]*)""[\s\S]*?hidItemCode[^>]*value=""([^""]*)""" &
                             "[\s\S]*?hidQty[^>]*value=""([^""]*)""") _
            .Select(Function(m) $"{m.Groups(1).Value} {m.Groups(2).Value} | {m.Groups(3).Value} {m.Groups(4).Value} | {m.Groups(5).Value} {m.Groups(6).Value} | {m.Groups(7).Value}").ToList()
    End Function

    ''' <summary>The search grid's rows, each as its cells' texts joined by " | " (the button cells left out).</summary>
    Public Function GridRows() As List(Of String)
        Return GridRowTags().Select(Function(row) String.Join(" | ", Regex.Matches(row, "<td[^>]*>([^<]*)</td>").Select(Function(c) WebUtility.HtmlDecode(c.Groups(1).Value).Trim()))).ToList()
    End Function

    ''' <summary>The name of a button (btnIssue, imgEdit) in the grid's row of request docNo.</summary>
    Public Function GridButton(ByVal docNo As Integer, ByVal button As String) As String
        Dim row As String = GridRowTags().First(Function(r) Regex.IsMatch(r, "^<tr[^>]*>\s*<td[^>]*>" & docNo & "</td>"))
        Return Regex.Match(row, "name=""([^""]*\$" & button & ")""").Groups(1).Value
    End Function

    Private Function GridRowTags() As IEnumerable(Of String)
        Dim body As String = Regex.Match(Html, "id=""grdList""[\s\S]*?<tbody>([\s\S]*?)</tbody>").Groups(1).Value
        Return Regex.Matches(body, "<tr[\s\S]*?</tr>").Select(Function(m) m.Value)
    End Function
End Class
