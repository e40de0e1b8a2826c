Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

' Requests the pages from the site that start.sh serves.
Public Class SiteTests
    ''' <summary>
    ''' Redirects are not followed, so a postback's 302 stays visible and its Location header can be
    ''' checked against the expected page.
    ''' </summary>
    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}) With {.BaseAddress = New Uri("http://127.0.0.1:8080/")}
    Private ReadOnly Photo As Byte() = {255, 216, 255, 224, 1, 2, 3}
    ''' <summary>
    ''' These cells must appear next to each other in this order in the list row, which is not the
    ''' order AddCar posts them in: fuel comes before year here.
    ''' </summary>
    Private Const CarFields = "<td>Hatch</td><td>Red</td><td>Diesel</td><td>2019</td><td>2.0</td><td>Automatic</td><td>17</td>"

    Private Function GetPage(path As String) As String
        ' Blocks on the task; a non-success status surfaces as an exception.
        Return Client.GetStringAsync(path).Result
    End Function

    ' Posts the page's form back with its hidden state, the given fields and an optional photo.
    Private Function PostBack(path As String, fields As Dictionary(Of String, String), Optional file As Byte() = Nothing) As HttpResponseMessage
        ' Copies every hidden field whose name starts with two underscores from a fresh GET of the
        ' page, so the server accepts the postback.
        For Each m As Match In Regex.Matches(GetPage(path), "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            ' Fields the caller set win, so a test can replace the page's own __EVENTTARGET or
            ' __EVENTARGUMENT.
            If Not fields.ContainsKey(m.Groups(1).Value) Then fields(m.Groups(1).Value) = m.Groups(2).Value
        Next
        Dim form As New MultipartFormDataContent
        For Each f In fields
            form.Add(New StringContent(f.Value), f.Key)
        Next
        ' The photo goes up as a file part named after the upload control.
        If file IsNot Nothing Then form.Add(New ByteArrayContent(file), "txtImage", "car.jpg")
        Return Client.PostAsync(path, form).Result
    End Function

    ' Adds a car with a new model name through AddCar.aspx and returns its row in list.aspx.
    Private Function AddCar(file As Byte()) As String
        ' The "N" format gives 32 hex characters with no hyphens, so the model matches \w+ later
        ' and picks out only this car's row.
        Dim model = Guid.NewGuid().ToString("N")
        Dim response = PostBack("AddCar.aspx", New Dictionary(Of String, String) From {
            {"txtCarModel", model}, {"txtType", "Hatch"}, {"txtColour", "Red"}, {"txtYear", "2019"}, {"dropdownFuel", "Diesel"},
            {"txtEngine", "2.0"}, {"rbTransmission", "Automatic"}, {"txtWheelSize", "17"}, {"chkBoxBluetooth", "on"}, {"btnAddCar", "Add Car"}}, file)
        Assert.Equal("/list.aspx", response.Headers.Location.OriginalString)
        ' Singleline lets .*? cross line breaks, and being lazy it stops at this row's first
        ' </tr>; with no match the result is an empty string.
        Return Regex.Match(GetPage("list.aspx"), "<td>\d+</td><td>" & model & "</td>.*?</tr>", RegexOptions.Singleline).Value
    End Function

    Private Function Picture(html As String) As String
        ' Returns an empty string when no picture path is present.
        Return Regex.Match(html, "<td>(Images/[\w-]+\.jpg)</td>").Groups(1).Value
    End Function

    Private Function CheckedFlags(html As String) As String
        ' Joins the title of each checked input with commas, so "CarBluetooth" means that was the
        ' only ticked box.
        Return String.Join(",", Regex.Matches(html, "title=""(\w+)""><input[^>]*checked").Select(Function(m) m.Groups(1).Value))
    End Function

    <Fact>
    Public Sub HomePageLinksToTheCarPages()
        Dim page = GetPage("")
        For Each link In {"list.aspx", "AddCar.aspx", "Details.aspx"}
            Assert.Contains("href=""" & link & """", page)
        Next
    End Sub

    <Fact>
    Public Sub AddedCarIsListedWithItsPhoto()
        Dim row = AddCar(Photo)
        Assert.Contains(CarFields, row)
        Assert.Equal("CarBluetooth", CheckedFlags(row))
        Assert.Equal(Photo, Client.GetByteArrayAsync(Picture(row)).Result)
    End Sub

    <Fact>
    Public Sub CarWithoutPhotoIsListedWithNoPicturePath()
        Dim row = AddCar(Nothing)
        Assert.Contains(CarFields, row)
        Assert.Empty(Picture(row))
    End Sub

    <Fact>
    Public Sub AddCarButtonLeadsToAddCarPage()
        Dim response = PostBack("list.aspx", New Dictionary(Of String, String) From {{"Button1", "Add Car"}})
        Assert.Equal("/AddCar.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub SelectedCarShowsItsDetailsAndPhoto()
        Dim row = AddCar(Photo)
        Dim model = Regex.Match(row, "<td>\d+</td><td>(\w+)</td>").Groups(1).Value
        Dim list = GetPage("Details.aspx")
        ' The last Select$n link before the model's first occurrence belongs to the model's grid
        ' row.
        Dim index = Regex.Matches(list.Substring(0, list.IndexOf(model)), "Select\$(\d+)").Last().Groups(1).Value
        ' Posting these two fields replays the grid's select postback for that row.
        Dim page = PostBack("Details.aspx", New Dictionary(Of String, String) From {
            {"__EVENTTARGET", "GridView1"}, {"__EVENTARGUMENT", "Select$" & index}}).Content.ReadAsStringAsync().Result
        Dim details = Regex.Match(page, "id=""DetailsView1"".*?</table>", RegexOptions.Singleline).Value
        For Each field In {model, "Hatch", "Red", "Diesel", "2019", "2.0", "Automatic", "17", Picture(row)}
            Assert.Contains("</td><td>" & field & "</td>", details)
        Next
        Assert.Equal("CarBluetooth", CheckedFlags(details))
        Assert.Contains("<img src=""" & Picture(row) & """", details)
    End Sub
End Class
