' Grid page object: lists every record of one table of Travel.db in a grid on the page's form.
Public Class cGrid
    Implements IDisposable

    Dim Page As System.Web.UI.Page
    Dim TableName As String
    Dim Conn As SqliteConnection

    Public Sub New(ByVal APage As System.Web.UI.Page, ByVal ATableName As String)
        Page = APage
        TableName = ATableName
    End Sub

    Public Sub Page_Init()
        ' Page_Main reads through this connection, so Page_Init must run first; Dispose closes it.
        Conn = New SqliteConnection("Data Source=|DataDirectory|Travel.db")
        Conn.Open()
    End Sub

    Public Sub Page_Main()
        Dim Data As New DataTable
        ' Reads every row and column of the table named at construction into Data in one query.
        Call New SqliteDataAdapter("SELECT * FROM " & TableName, Conn).Fill(Data)
        Dim Grid As New GridView
        Grid.DataSource = Data
        ' Binding autogenerates one grid column per column of Data and HTML-encodes the cell text.
        Grid.DataBind()
        Page.Form.Controls.Add(Grid)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Conn stays Nothing when Page_Init never ran, so there is nothing to close.
        If Conn IsNot Nothing Then Conn.Close()
    End Sub
End Class

Public Class cCompanyTermsDictionary_grid
    Inherits cGrid

    Public Sub New(ByVal APage As System.Web.UI.Page)
        MyBase.New(APage, "CompanyTermsDictionary")
    End Sub
End Class

Public Class cFlightCompanyDictionary_grid
    Inherits cGrid

    Public Sub New(ByVal APage As System.Web.UI.Page)
        MyBase.New(APage, "FlightCompanyDictionary")
    End Sub
End Class
