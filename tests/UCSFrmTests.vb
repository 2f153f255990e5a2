''' <summary>
''' Integration tests for the page, sharing one AppHost that xUnit creates for the class and passes
''' to the constructor. Each test fetches the page and replays its state fields as a btnTest
''' postback carrying four energy and length pairs. It then reads label text out of the returned
''' HTML with regexes, checking each group's own labels and its lblUc summary span.
''' </summary>
Public Class UCSFrmTests
    Implements IClassFixture(Of AppHost)

    Private ReadOnly host As AppHost

    Public Sub New(host As AppHost)
        Me.host = host
    End Sub

    ' Posts back btnTest with the page's own state fields and an energy and a length for each of the four groups.
    Private Function PostTest(ParamArray entries As String()) As HttpResponseMessage
        Dim page = host.Client.GetStringAsync(host.Url).Result
        Dim fields As New Dictionary(Of String, String) From {{"btnTest", "Test"}}
        For Each name In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' If a field is absent from the page, the match fails and an empty value is posted.
            fields(name) = Regex.Match(page, $"id=""{name}"" value=""([^""]*)""").Groups(1).Value
        Next
        For i = 0 To 3
            ' Entries come in pairs in group order, energy at the even index and length after it,
            ' so eight values are needed.
            fields($"UcText{i + 1}$txtEnergy") = entries(2 * i)
            fields($"UcText{i + 1}$txtLength") = entries(2 * i + 1)
        Next
        Return host.Client.PostAsync(host.Url, New FormUrlEncodedContent(fields)).Result
    End Function

    <Fact>
    Public Sub TestShowsEachGroupsResultsFromItsOwnEntries()
        Dim response = PostTest("2", "3", "1.5", "-2", "0", "10", "7", "1")
        Dim page = response.Content.ReadAsStringAsync().Result
        Dim expected = {({"16", "35", "22", "4"}), ({"16", "22", "13", "24"}), ({"16", "10", "16", "-24"}), ({"16", "113", "23", "12"})}
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        For i = 1 To 4
            Dim group = i
            Dim shown = From label In {"lblDimension", "lblRes1", "lblRes2", "lblRes3"}
                        Select Regex.Match(page, $"id=""UcText{group}_{label}"">([^<]*)<").Groups(1).Value
            Assert.Equal(expected(i - 1), shown)
            ' The summary span joins a group's three results with a comma and a space, so group 1
            ' shows "35, 22, 4".
            Assert.Contains($"<span id=""lblUc{group}"">{expected(i - 1)(1)}, {expected(i - 1)(2)}, {expected(i - 1)(3)}</span>", page)
        Next
    End Sub

    <Fact>
    Public Sub BlankOrNonNumericEntryShowsAMessageAndTheOtherGroupsStillShowTheirResults()
        ' Group 2 has a blank energy and group 3 a non-numeric one, while groups 1 and 4 are
        ' valid.
        Dim response = PostTest("2", "3", "", "5", "x", "6", "7", "8")
        Dim page = response.Content.ReadAsStringAsync().Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("<span id=""UcText2_lblRes1""></span>", page)
        Assert.Contains("<span id=""lblUc2"">Energy and Length must be numbers</span>", page)
        Assert.Contains("<span id=""lblUc3"">Energy and Length must be numbers</span>", page)
        ' Group 4 still gets its results after groups 2 and 3 fail.
        Assert.Contains("<span id=""lblUc4"">120, 72, -16</span>", page)
    End Sub
End Class
