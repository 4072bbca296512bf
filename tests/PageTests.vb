Imports Xunit

' Needs the site of start.sh and the rows that .ci/run inserts.
Public Class PageTests
    <Theory>
    <InlineData("ASP/CompanyTermsDictionary_grid.aspx", "Net 30", "&lt;b&gt;A &amp; B&lt;/b&gt;")>
    <InlineData("FlightCompany_Dictionary_grid.aspx", "Air One", "&lt;i&gt;Sky &amp; Co&lt;/i&gt;")>
    Public Sub ListsEveryRowEncoded(Page As String, First As String, Second As String)
        ' Blocks on Result until the page's HTML arrives; a failed request throws and fails the
        ' test.
        Dim Html = New Net.Http.HttpClient().GetStringAsync("http://127.0.0.1:8080/" & Page).Result
        Assert.Contains("<td>" & First & "</td>", Html)
        ' Second is given in encoded form, so the stored markup must show up as cell text rather
        ' than as tags.
        Assert.Contains("<td>" & Second & "</td>", Html)
    End Sub
End Class
